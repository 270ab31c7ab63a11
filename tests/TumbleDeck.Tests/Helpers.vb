Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

' The forms share My.Settings and one message loop: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Helpers
    Public Const Email As String = "me@example.com"
    Public Const Password As String = "secret"
    Private apiStarted As Boolean

    Friend ReadOnly Property Settings As Global.TumbleDeck.My.MySettings
        Get
            Return Global.TumbleDeck.My.MySettings.Default
        End Get
    End Property

    ''' <summary>
    ''' Starts the write API stand-in once, on a free loopback port, for the account above, and
    ''' points TumblePower at it.
    ''' </summary>
    Public Sub StartApi()
        If apiStarted Then Return
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim address As String = "http://127.0.0.1:" & port & "/"
        Dim server As New Thread(Sub() TumblrApi.Program.Main({address, Email, Password})) With {.IsBackground = True}
        server.Start()
        Environment.SetEnvironmentVariable("TUMBLR_API", address)
        WaitFor(Function()
                    Try
                        Using client As New TcpClient("127.0.0.1", port)
                            Return True
                        End Using
                    Catch ex As SocketException
                        Return False
                    End Try
                End Function)
        apiStarted = True
    End Sub

    ''' <summary>Pumps the message loop until the condition holds, for ten seconds at most.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(10)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Runs the action and answers the message boxes it opens, in order, with the answers given;
    ''' returns the texts they showed.
    ''' </summary>
    Public Function AnswerMessageBoxes(ByVal action As Action, ByVal ParamArray answers() As DialogResult) As List(Of String)
        Dim texts As New List(Of String)
        Dim answered As New List(Of Form)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms
                                       If box.Modal AndAlso Not answered.Contains(box) AndAlso texts.Count < answers.Length Then
                                           answered.Add(box)
                                           texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                                           box.DialogResult = answers(texts.Count - 1)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
            WaitFor(Function() texts.Count = answers.Length)
        Finally
            timer.Stop()
        End Try
        Return texts
    End Function

    Public Sub CloseAll()
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Close()
        Next
    End Sub
End Module
