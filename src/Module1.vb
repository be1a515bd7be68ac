Option Explicit On
Imports System.IO
Imports System
Imports System.Text
Imports System.Threading
Imports System.Net
Imports System.Windows.Forms
Imports System.Security.Cryptography

Module Module1
    Public UserId As Object ''帐号id
    Public logintime As Object
    Public maccode As String
    Public uname As String
    Public isworking As Boolean  ' false nologin   true  haslogin
    Public ticket As String
    Public RandomSeed As Object
    ''' <summary>
    ''' Returns digitCount characters, each a digit from 1 to 8, never 0 or 9. Int(8 * Rnd()) gives
    ''' 0 to 7 as an index into sj. A digitCount of 0 gives an empty string. ff is a Byte, so
    ''' digitCount must not exceed 255.
    ''' </summary>
    Function GetRandomDigits(ByVal digitCount As Object) As Object
        Dim ff As Byte
        '=========================随机生成编号必须与采集站点编号一致
        Dim sj() As String
        sj = Split("1,2,3,4,5,6,7,8", ",")
        Dim s As String = ""
        For ff = 1 To digitCount
            Randomize()
            s = s & sj(Int(8 * Rnd()))
        Next ff
        Return s
    End Function

    Function senddata(ByVal data As Object, ByVal url As Object, ByVal refer As Object) As Object
        ' Any failure skips to the next line, so the caller can get an empty result instead of an
        ' error.
        On Error Resume Next
        Dim strreturn As String
        Dim bytesToPost() As Byte
        Dim myrequest As System.Net.HttpWebRequest '请求对象
        Dim mystream As System.IO.Stream '流对象
        Dim myresponse As System.Net.HttpWebResponse '响应对象
        Dim myreader As System.IO.StreamReader '流读取器
        ' The body is encoded as ASCII, so the data must already be URL-encoded.
        bytesToPost = System.Text.Encoding.ASCII.GetBytes(data)
        myrequest = HttpWebRequest.Create(New Uri(url)) '实例化请求对象
        myrequest.Referer = refer
        ' 300000 ms is a five-minute timeout.
        myrequest.Timeout = 300000 '为请求服务器时间,即请求延时的说明
        myrequest.UserAgent = "Mozilla/5.0 (compatible; MSIE 9.0; Windows NT 6.1; WOW64; Trident/5.0)" '设置代理的操作系统及浏览器版本信息
        myrequest.Method = "POST"
        myrequest.ContentType = "application/x-www-form-urlencoded"
        myrequest.Accept = "*/*"
        myrequest.KeepAlive = True
        ' Redirects are not followed, so a 3xx response body is returned as is.
        myrequest.AllowAutoRedirect = False
        myrequest.ContentLength = bytesToPost.Length
        mystream = myrequest.GetRequestStream()
        mystream.Write(bytesToPost, 0, bytesToPost.Length)
        mystream.Flush()
        mystream.Close()
        myresponse = myrequest.GetResponse() '响应,获取服务器回传的数据
        mystream = myresponse.GetResponseStream() '将服务器回传的数据写入流对象
        myreader = New System.IO.StreamReader(mystream, System.Text.Encoding.GetEncoding("utf-8")) '实例化流读取器来读取数据
        strreturn = myreader.ReadToEnd '读取服务器返回数据,读取完后释放掉流读取器、流资源、请求对象、响应对象的所拥有的资源实例
        myrequest.Abort()
        myreader.Close()
        mystream.Close()
        myresponse.Close()
        senddata = strreturn
    End Function


    ''' <summary>
    ''' A byte array with a BOM is UTF-8. Fewer than 3 bytes, pure ASCII, or any 4-byte sequence
    ''' gives False. For example, E4 B8 AD gives True, but "abc" gives False.
    ''' </summary>
    Public Function IsUTF8(ByVal Bytes) As Boolean
        Dim i, Length, Start As Long
        Length = UBound(Bytes) + 1
        If (Length < 3) Then
            IsUTF8 = False
            Exit Function
        ElseIf (Bytes(0) = &HEF And Bytes(1) = &HBB And Bytes(2) = &HBF) Then
            IsUTF8 = True
            Exit Function
        End If
        Start = 0
        i = Start
        While (i <= Length - 1)
            If (Bytes(i) < &H80) Then
                ' 0XXX XXXX
                i = i + 1
                Start = Start + 1
            ElseIf i + 1 < Length AndAlso (Bytes(i) And &HE0) = &HC0 AndAlso (Bytes(i + 1) And &HC0) = &H80 Then
                ' 110X XXXX  10XX XXXX
                i = i + 2
            Else
                If i + 2 < Length Then
                    If (Bytes(i) And &HF0) = &HE0 And (Bytes(i + 1) And &HC0) = &H80 And (Bytes(i + 2) And &HC0) = &H80 Then
                        i = i + 3
                    Else
                        IsUTF8 = False
                        Exit Function
                    End If
                Else
                    IsUTF8 = False
                    Exit Function
                End If
            End If
        End While

        ' Start counts only ASCII bytes, so Start = Length means no multibyte sequence was seen.
        If (Start = Length) Then
            IsUTF8 = False
            Exit Function
        Else
            IsUTF8 = True
            Exit Function
        End If
    End Function


    ''' <summary>
    ''' Removes CR, LF and tab anywhere in the string, then trims the outer spaces, so "a" &amp;
    ''' vbTab &amp; "b " becomes "ab".
    ''' </summary>
    Public Function Trimd(ByVal str)
        Dim t
        t = Replace(str, vbCr, "") '回车   
        t = Replace(t, vbLf, "") '换行
        t = Replace(t, vbTab, "") 'tab
        t = Trim(t)
        Trimd = t
    End Function
    Function BytesToBstr(ByVal Bytes)
        Dim objStream
        Dim strReturn
        Dim sCodeType As String
        If IsUTF8(Bytes) Then
            sCodeType = "UTF-8"
        Else
            sCodeType = "GB2312"
        End If
        objStream = CreateObject("ADODB.Stream")
        With objStream
            .Type = 1
            .Mode = 3
            .Open()
            .Write(Bytes)
            ' ADODB.Stream can change Type only at Position 0, so rewinding must come before the
            ' switch to text and the charset.
            .Position = 0
            .Type = 2
            .Charset = sCodeType
            strReturn = .readtext
            .Close()
        End With
        BytesToBstr = strReturn
    End Function


    Function gethtml(ByVal url As String) As Object
        On Error GoTo revh
        Dim ns, ne
        Dim www As Object
        www = CreateObject("Msxml2.ServerXMLHTTP")
        'open参数说明:(方法[post或get],目标地址[绝对地址或相对地址],是否异步[True异步,false同步])
        www.Open("GET", url, False)
        www.setRequestHeader("User-Agent", "Mozilla/5.0 (compatible; MSIE 9.0; Windows NT 6.1; WOW64; Trident/5.0)")
        www.send() 'www.responseText 返回html内容
        ns = DateAndTime.Now
        ' The open call is synchronous, so this loop only waits up to about 5 seconds. When it
        ' times out, the function returns nothing instead of an empty string.
        Do While Not www.ReadyState = 4
            ne = DateAndTime.Now
            If DateDiff("s", ns, ne) > 5 Then
                Exit Function
            Else
                Application.DoEvents()
            End If
        Loop
        gethtml = Module1.BytesToBstr(www.responseBody) ''firefox响应头显示为无编码
revh:

        If Err.Number <> 0 Then
            gethtml = ""
        End If
    End Function


End Module
