Imports 一米亚马逊数据采集软件

''' <summary>
''' Whole runs of Form3 against a TestSite, clicked as a user clicks them; Timer3_Tick's message
''' boxes are closed by the FormDriver.
''' </summary>
Public Class RunTests
    Implements IDisposable

    Private ReadOnly site As New TestSite()
    Private ReadOnly driver As New FormDriver(New Form3())
    Private ReadOnly list As String = IO.Path.GetTempFileName()

    Public Sub New()
        site.Pages("/dp/A1") = Text.Encoding.UTF8.GetBytes("<span id=""productTitle"" class=""t"">" & vbCrLf & "  水壶 One  </span>")
        site.Pages("/dp/A2") = Text.Encoding.GetEncoding("GB2312").GetBytes("<span id=""productTitle"">保温杯</span>")
        Global.一米亚马逊数据采集软件.My.MySettings.Default("ProductUrl") = site.Url & "dp/"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        driver.Dispose()
        site.Dispose()
        IO.File.Delete(list)
    End Sub

    Private Function Log() As String
        Return driver.Form.TextBox4.Text
    End Function

    Private Sub Start(ByVal ParamArray asins() As String)
        IO.File.WriteAllText(list, String.Join(vbCrLf, asins) & vbCrLf)
        driver.Form.ListFileBox.Text = list
        driver.Form.Button8.PerformClick()
    End Sub

    ''' <summary>
    ''' Starts a run on a blocked site with 使用VPN ticked once the workers are under way, and waits
    ''' for the pause that comes when every live worker waits for an IP switch.
    ''' </summary>
    Private Sub StartBlockedRunUntilPaused()
        site.Blocked = True
        site.Gate.Reset()
        Start("A1", "A2")
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(driver.Form.CheckBox3, {EventArgs.Empty})
        site.Gate.Set()
        Assert.True(driver.WaitFor(Function() Log().Contains("已暂停")))
        Assert.True(driver.Form.Button10.Enabled)
        Assert.Contains("A1" & vbTab & "等待切换IP", Log())
        Assert.Contains("A2" & vbTab & "等待切换IP", Log())
    End Sub

    <Fact>
    Public Sub RunLogsEachTitleOrNotFoundAndStops()
        Start("A1", "", "A2", "A3")
        Assert.True(driver.WaitFor(Function() Log().Contains("已停止")))
        Assert.Contains("A1" & vbTab & "水壶 One" & vbCrLf, Log())
        Assert.Contains("A2" & vbTab & "保温杯" & vbCrLf, Log())
        Assert.Contains("A3" & vbTab & "未找到产品页", Log())
        Assert.EndsWith("：2", driver.Form.GroupBox2.Text)
        Assert.True(driver.Form.ActiveWorkerCount <= 0)
        Assert.True(driver.Form.Button8.Enabled)
        Assert.False(driver.Form.Button9.Enabled)
    End Sub

    <Fact>
    Public Sub BlockWithoutVpnIsLoggedAndTheRunGoesOn()
        site.Blocked = True
        Start("A1", "A2")
        Assert.True(driver.WaitFor(Function() Log().Contains("已停止")))
        Assert.Contains("A1" & vbTab & "被拦截", Log())
        Assert.Contains("A2" & vbTab & "被拦截", Log())
        Assert.DoesNotContain("已暂停", Log())
    End Sub

    <Fact>
    Public Sub BlockWithVpnPausesAndContinueFinishesEveryItemOnce()
        StartBlockedRunUntilPaused()
        site.Blocked = False
        driver.Form.Button10.PerformClick()
        Assert.True(driver.WaitFor(Function() Log().Contains("已停止")))
        Assert.Equal(2, Split(Log(), "A1" & vbTab & "水壶 One").Length)
        Assert.Equal(2, Split(Log(), "A2" & vbTab & "保温杯").Length)
        Assert.EndsWith("：2", driver.Form.GroupBox2.Text)
    End Sub

    <Fact>
    Public Sub StopEndsTheWaitingWorkersWhateverTheBoxNowSays()
        StartBlockedRunUntilPaused()
        Dim workers() As Threading.Thread = CType(GetType(Form3).GetField("WorkerThreads", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(driver.Form), Threading.Thread())
        ' Closing the form instead of stopping must not leave them holding the program open.
        Assert.True(workers(1).IsBackground And workers(2).IsBackground)
        driver.Form.ThreadCountBox.Value = 1
        driver.Form.Button9.PerformClick()
        Assert.True(driver.WaitFor(Function() Log().Contains("已停止")))
        Assert.True(driver.WaitFor(Function() Not workers(1).IsAlive And Not workers(2).IsAlive))
        Assert.True(driver.Form.ActiveWorkerCount <= 0)
        Assert.True(driver.Form.Button8.Enabled)
    End Sub
End Class
