<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A product site on 127.0.0.1 for the tests: a page a path, 404 for the rest, the robot check
''' for every path while Blocked, and no answer at all while Gate is reset.
''' </summary>
Friend Class TestSite
    Implements IDisposable

    Private ReadOnly listener As New System.Net.HttpListener()
    Public ReadOnly Pages As New Collections.Generic.Dictionary(Of String, Byte())
    Public ReadOnly Gate As New Threading.ManualResetEvent(True)
    Public Blocked As Boolean
    Public ReadOnly Url As String = "http://127.0.0.1:" & FreePort() & "/"

    Sub New()
        listener.Prefixes.Add(Url)
        listener.Start()
        listener.BeginGetContext(AddressOf Answer, Nothing)
    End Sub

    Shared Function FreePort() As Integer
        Dim probe As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, System.Net.IPEndPoint).Port
        probe.Stop()
    End Function

    Private Sub Answer(ByVal result As IAsyncResult)
        Dim context As System.Net.HttpListenerContext
        Try
            context = listener.EndGetContext(result)
            listener.BeginGetContext(AddressOf Answer, Nothing)
        Catch ex As ObjectDisposedException
            Return
        End Try
        Gate.WaitOne()
        Dim page As Byte() = Nothing
        If Blocked Then
            page = Text.Encoding.UTF8.GetBytes("<html><form action=""/errors/validateCaptcha""></form></html>")
        ElseIf Not Pages.TryGetValue(context.Request.Url.AbsolutePath, page) Then
            context.Response.StatusCode = 404
            page = Text.Encoding.UTF8.GetBytes("<html>Page Not Found</html>")
        End If
        context.Response.OutputStream.Write(page, 0, page.Length)
        context.Response.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Gate.Set()
        listener.Close()
    End Sub
End Class

''' <summary>
''' Shows a Form3 and pumps its messages, closing every message box it opens so that none hangs a
''' test; Boxes counts them.
''' </summary>
Friend Class FormDriver
    Implements IDisposable

    Public ReadOnly Form As 一米亚马逊数据采集软件.Form3
    Public Boxes As Integer
    Private WithEvents closer As New Timer With {.Interval = 50}

    Sub New(ByVal form As 一米亚马逊数据采集软件.Form3)
        Me.Form = form
        form.Show()
        closer.Start()
    End Sub

    Private Sub closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles closer.Tick
        For Each box As Form In Application.OpenForms
            If box IsNot Form Then
                Boxes += 1
                box.Close()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Pumps messages until the condition holds, for 30 seconds at the most.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Now.AddSeconds(30)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        Form.Dispose()
    End Sub
End Class
