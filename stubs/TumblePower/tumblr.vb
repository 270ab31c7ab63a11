' Stand-in for TumblePower, the Tumblr library TumbleDeck calls; no registry serves it. It holds
' only the members TumbleDeck uses and sends posts to Tumblr's write API as a form POST. The API's
' address is the environment variable TUMBLR_API, by default the write API stand-in in
' stubs/TumblrApi on this machine.
Imports System.Net
Imports System.IO
Imports System.Text

Public Class tumblr

    Public Class Account
        Public Property Email As String
        Public Property Password As String
    End Class

    Public Delegate Function apostText(ByVal account As Account, ByVal title As String, ByVal body As String, ByVal tags As String, ByVal isPrivate As Boolean) As Status
    Public Delegate Function apostAudio(ByVal account As Account, ByVal url As String, ByVal caption As String, ByVal tags As String, ByVal isPrivate As Boolean) As Status

    Public Function postText(ByVal account As Account, ByVal title As String, ByVal body As String, ByVal tags As String, ByVal isPrivate As Boolean) As Status
        Return Write(account, tags, isPrivate, "type", "regular", "title", title, "body", body)
    End Function

    Public Function postAudio(ByVal account As Account, ByVal url As String, ByVal caption As String, ByVal tags As String, ByVal isPrivate As Boolean) As Status
        Return Write(account, tags, isPrivate, "type", "audio", "externally-hosted-url", url, "caption", caption)
    End Function

    ''' <summary>
    ''' POSTs the account, the post's own fields (name, value, name, value...), tags and private to
    ''' api/write and returns the HTTP status code with the text of the reply.
    ''' </summary>
    Private Function Write(ByVal account As Account, ByVal tags As String, ByVal isPrivate As Boolean, ByVal ParamArray fields() As String) As Status
        Dim pairs As New List(Of String) From {
            "email=" & Uri.EscapeDataString(account.Email),
            "password=" & Uri.EscapeDataString(account.Password),
            "tags=" & Uri.EscapeDataString(tags),
            "private=" & If(isPrivate, "1", "0")}
        For i As Integer = 0 To fields.Length - 1 Step 2
            pairs.Add(fields(i) & "=" & Uri.EscapeDataString(fields(i + 1)))
        Next
        Dim api As String = If(Environment.GetEnvironmentVariable("TUMBLR_API"), "http://127.0.0.1:8650/")
        Dim request As HttpWebRequest = CType(WebRequest.Create(api & "api/write"), HttpWebRequest)
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        Dim data As Byte() = Encoding.UTF8.GetBytes(String.Join("&", pairs))
        Dim response As HttpWebResponse
        Try
            Using stream As Stream = request.GetRequestStream()
                stream.Write(data, 0, data.Length)
            End Using
            response = CType(request.GetResponse(), HttpWebResponse)
        Catch ex As WebException
            ' An error status still carries the API's reply; no reply at all (the API can't be
            ' reached) is code 0 with the reason.
            If ex.Response Is Nothing Then Return New Status With {.Code = 0, .Msg = ex.Message}
            response = CType(ex.Response, HttpWebResponse)
        End Try
        Using reader As New StreamReader(response.GetResponseStream())
            Return New Status With {.Code = CInt(response.StatusCode), .Msg = reader.ReadToEnd()}
        End Using
    End Function
End Class

Public Class Status
    Public Property Code As Integer
    Public Property Msg As String
End Class
