' Stand-in for the Windows COM component Msxml2.ServerXMLHTTP, which has no COM to live in here.
' CreateObject("Msxml2.ServerXMLHTTP") finds it by its ProgId. It holds only the members that
' Module1.gethtml calls and does the request with System.Net.HttpWebRequest.

Namespace Msxml2

    <System.Runtime.InteropServices.ProgId("Msxml2.ServerXMLHTTP")>
    Public Class ServerXMLHTTP

        Private request As System.Net.HttpWebRequest

        Public Property ReadyState As Integer

        Public Property responseBody As Byte()

        ''' <summary>
        ''' Prepares the request; send always runs it synchronously.
        ''' </summary>
        Public Sub Open(ByVal method As String, ByVal url As String, ByVal async As Boolean)
            request = CType(System.Net.WebRequest.Create(url), System.Net.HttpWebRequest)
            request.Method = method
            ReadyState = 1
        End Sub

        ''' <summary>
        ''' HttpWebRequest takes User-Agent only through its own property.
        ''' </summary>
        Public Sub setRequestHeader(ByVal name As String, ByVal value As String)
            If String.Equals(name, "User-Agent", System.StringComparison.OrdinalIgnoreCase) Then
                request.UserAgent = value
            Else
                request.Headers(name) = value
            End If
        End Sub

        ''' <summary>
        ''' Keeps the whole body as bytes. An HTTP error status still gives its body; a request that
        ''' cannot connect raises its error to the caller.
        ''' </summary>
        Public Sub send()
            Dim response As System.Net.WebResponse
            Try
                response = request.GetResponse()
            Catch ex As System.Net.WebException When ex.Response IsNot Nothing
                response = ex.Response
            End Try
            Using response
                Dim body As New System.IO.MemoryStream()
                response.GetResponseStream().CopyTo(body)
                responseBody = body.ToArray()
            End Using
            ReadyState = 4
        End Sub
    End Class
End Namespace
