Public Class StartTests

    Private Class StartProbe
        Inherits 一米亚马逊数据采集软件.My.MyApplication

        Function CreatedMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub StartMakesForm3TheMainFormAndItsButtonsReachTheirHandlers()
        Using driver As New FormDriver(CType(New StartProbe().CreatedMainForm(), 一米亚马逊数据采集软件.Form3))
            ' 开始 with no list file only asks for it.
            driver.Form.Button8.PerformClick()
            Assert.True(driver.WaitFor(Function() driver.Boxes = 1))
            Assert.True(driver.Form.Button8.Enabled)
            Assert.False(driver.Form.Button9.Enabled)
            Assert.Equal("", driver.Form.TextBox4.Text)

            ' 选择 opens the list file dialog.
            driver.Form.Button6.PerformClick()
            Assert.Equal(2, driver.Boxes)
        End Using
    End Sub
End Class
