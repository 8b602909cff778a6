''' <summary>
''' The client's jobs through Form1, with the stand-in chat server listening on port 8080.
''' </summary>
Public Class ChatTests
    Implements IDisposable

    ''' <summary>
    ''' Keeps each client made by Connect, so Dispose can release all of them before it stops the
    ''' server.
    ''' </summary>
    Private ReadOnly forms As New List(Of _13_Client.Form1)

    Public Sub New()
        ' The server is started anew for each test, so each test begins with an empty client list.
        ChatServer.ChatServer.Start(8080)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In forms
            form.Dispose()
        Next
        ' Stop sends "1" to any remaining client, closes it and clears the list.
        ChatServer.ChatServer.Stop()
    End Sub

    ''' <summary>Runs the form's messages until the condition holds, five seconds at most.</summary>
    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(5)
        Do Until condition() OrElse DateTime.Now > deadline
            ' Received lines are posted to the form thread's context, so DoEvents must pump them
            ' here.
            Application.DoEvents()
            ' The 20 ms sleep keeps the loop from spinning while it waits.
            Threading.Thread.Sleep(20)
        Loop
        ' Checked again after the loop, so a timeout fails the test instead of returning silently.
        Assert.True(condition())
    End Sub

    ''' <summary>A client started as the program starts it, connected as the nickname.</summary>
    Private Function Connect(ByVal nickname As String) As _13_Client.Form1
        Dim form As New _13_Client.Form1()
        forms.Add(form)
        form.Show()
        form.TextBox1.Text = "127.0.0.1"
        form.TextBox2.Text = nickname
        form.Button1.PerformClick()
        ' Waits for the connect notice, so the connection is up before the caller goes on.
        WaitFor(Function() form.TextBox3.Text.Contains("(System) 서버 (127.0.0.1) 에 접속되었습니다."))
        Return form
    End Function

    Private Sub Send(ByVal form As _13_Client.Form1, ByVal text As String)
        form.TextBox4.Text = text
        form.Button3.PerformClick()
    End Sub

    ''' <summary>Whether the controls are those for connected (True) or disconnected (False).</summary>
    Private Shared Sub AssertControls(ByVal form As _13_Client.Form1, ByVal connected As Boolean)
        ' For example, connected = True expects Button1, TextBox1 and TextBox2 disabled, and
        ' Button2, Button3 and TextBox4 enabled.
        Assert.Equal({Not connected, connected, connected, Not connected, Not connected, connected},
                     {form.Button1.Enabled, form.Button2.Enabled, form.Button3.Enabled,
                      form.TextBox1.Enabled, form.TextBox2.Enabled, form.TextBox4.Enabled})
        Assert.Equal(If(connected, "서버 (127.0.0.1)", "연결된 서버 없음"), form.Label1.Text)
    End Sub

    <Fact>
    Public Sub ConnectShowsTheNoticeAndSwitchesTheControls()
        AssertControls(Connect("민수"), True)
    End Sub

    <Fact>
    Public Sub SendShowsTheLineInBothClients()
        Dim minsu = Connect("민수")
        Dim jieun = Connect("지은")
        Send(minsu, "안녕")
        ' The sender's own line shows at once, but the other client gets it only through the
        ' server, so that side uses WaitFor.
        Assert.Contains("(민수) 안녕", minsu.TextBox3.Text)
        Assert.Equal("", minsu.TextBox4.Text)
        WaitFor(Function() jieun.TextBox3.Text.Contains("(민수) 안녕"))
    End Sub

    <Fact>
    Public Sub EmptySendSendsNothing()
        Dim minsu = Connect("민수")
        Dim jieun = Connect("지은")
        ' Had the empty send gone out, the server would relay "(민수) " to jieun, and the count
        ' below would be 2.
        Send(minsu, "")
        Send(minsu, "다음")
        WaitFor(Function() jieun.TextBox3.Text.Contains("(민수) 다음"))
        Assert.Equal(1, jieun.TextBox3.Lines.Count(Function(l) l.StartsWith("(민수)")))
    End Sub

    <Fact>
    Public Sub DisconnectSwitchesBackAndTheServerForgetsTheClient()
        Dim minsu = Connect("민수")
        minsu.Button2.PerformClick()
        AssertControls(minsu, False)
        ' The server drops the client on its own thread once it reads "1" or the stream ends, so
        ' the count falls to 0 only after a delay.
        WaitFor(Function() ChatServer.ChatServer.Clients.Count = 0)
    End Sub

    <Fact>
    Public Sub ServerStopShowsTheNoticeAndClosingAfterwardsIsQuiet()
        Dim minsu = Connect("민수")
        ' Stop sends "1" to every client before closing it, and the client shows that as the end
        ' notice.
        ChatServer.ChatServer.Stop()
        WaitFor(Function() minsu.TextBox3.Text.Contains("(System) 서버와의 연결이 종료되었습니다."))
        AssertControls(minsu, False)
        ' Closing the form after the server is gone must not raise an error.
        minsu.Close()
        ChatServer.ChatServer.Start(8080)
    End Sub

    <Fact>
    Public Sub ConnectServerWhereNothingListensIsFalse()
        ' Nothing listens on 8081, so the connect fails and ConnectServer returns False instead of
        ' throwing.
        Assert.False(New _13_Client.ClientSock().ConnectServer("127.0.0.1", 8081))
    End Sub
End Class
