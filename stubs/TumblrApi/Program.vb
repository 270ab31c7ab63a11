' Stand-in for Tumblr's write API, which can't be reached here: a small server for trying and
' testing TumbleDeck. Started as "TumblrApi.exe ADDRESS EMAIL PASSWORD" (say http://127.0.0.1:8650/),
' it answers POST ADDRESS/api/write for that one account as Tumblr did: 403 for a wrong email or
' password, 400 with the error, else it keeps the post, writes its fields on one line and
' answers 201 with the new post's id.
Imports System.Collections.Specialized
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Web

Public Module Program
    ''' <summary>The posts kept so far, each with the fields it was sent with.</summary>
    Public ReadOnly Posts As New List(Of NameValueCollection)

    Public Sub Main(ByVal args() As String)
        Dim listener As New HttpListener()
        listener.Prefixes.Add(args(0))
        listener.Start()
        Console.WriteLine("Tumblr write API stand-in listening on " & args(0))
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim code As Integer = 404
            Dim reply As String = "Not found."
            If context.Request.HttpMethod = "POST" AndAlso context.Request.Url.AbsolutePath.EndsWith("/api/write") Then
                Using reader As New StreamReader(context.Request.InputStream)
                    code = Write(HttpUtility.ParseQueryString(reader.ReadToEnd()), args(1), args(2), reply)
                End Using
            End If
            Dim data As Byte() = Encoding.UTF8.GetBytes(reply)
            context.Response.StatusCode = code
            context.Response.ContentType = "text/plain; charset=utf-8"
            context.Response.OutputStream.Write(data, 0, data.Length)
            context.Response.Close()
        Loop
    End Sub

    Private Function Write(ByVal post As NameValueCollection, ByVal email As String, ByVal password As String, ByRef reply As String) As Integer
        If post("email") <> email OrElse post("password") <> password Then
            reply = "Invalid credentials."
            Return 403
        End If
        If post("type") = "regular" AndAlso String.IsNullOrEmpty(post("title")) AndAlso String.IsNullOrEmpty(post("body")) Then
            reply = "Post cannot be empty: a title or a body is required."
            Return 400
        End If
        Dim url As Uri = Nothing
        If post("type") = "audio" AndAlso Not (Uri.TryCreate(post("externally-hosted-url"), UriKind.Absolute, url) AndAlso
                url.Scheme.StartsWith("http") AndAlso url.AbsolutePath.EndsWith(".mp3", StringComparison.OrdinalIgnoreCase)) Then
            reply = "Externally-hosted-url must be the URL of an MP3 file."
            Return 400
        End If
        Posts.Add(post)
        reply = CStr(Posts.Count)
        Console.WriteLine("Post " & reply & ": " & String.Join(", ", post.AllKeys.Where(Function(key) key <> "email" AndAlso key <> "password").Select(Function(key) key & "=" & post(key))))
        Return 201
    End Function
End Module
