''' <summary>
''' A Windows Forms chat client that talks to a server on port 8080 through ClientSock, using
''' strings whose first character is a Header digit and whose remainder is the payload. Button1
''' connects: ServerConnect opens the socket, registers Receiving for incoming frames and announces
''' the user name. ControlSelector then switches the controls between the connected and disconnected
''' layouts. Sending happens from Button3 or Enter. Button2, a server Disconn frame or closing the
''' form end the session, and IsConn guards each teardown path.
''' </summary>
Public Class Form1
    Dim client As ClientSock
    Dim userName As String
    Dim servAddr As String
    Const port_n As Integer = 8080

    Public IsConn As Boolean = False

    ''' <summary>
    ''' The values 0, 1 and 2 are sent as a single digit, and Receiving reads only the first
    ''' character, so a header must stay below 10.
    ''' </summary>
    Public Enum Header
        Connect
        Disconn
        Data
    End Enum

    Private Sub Output(ByVal msg As String)
        TextBox3.Text = TextBox3.Text & vbCrLf
        TextBox3.AppendText(msg & vbCrLf)
    End Sub

    Private Function ServerConnect() As Boolean
        Try
            client = New ClientSock

            If client.ConnectServer(servAddr, port_n) Then
                client.Initiate()
                AddHandler client.ReceiveProc, AddressOf Receiving

                ' A Connect frame for the name "kim" is "0kim".
                Dim snd = CInt(Header.Connect).ToString & userName
                client.SendData(snd)
            Else
                MsgBox("서버와의 연결에 실패하였습니다", , "에러")
                client.Del()
                Return False
            End If
        Catch ex As Exception
            MsgBox("서버와의 연결에 실패하였습니다", , "에러")
            Return False
        End Try

        ' IsConn becomes True only after the Connect frame was sent without an exception.
        IsConn = True
        Return True
    End Function

    Private Sub Disconnect()
        If IsConn Then
            Dim hdr As Integer = Header.Disconn
            ' Sends "1" before Close so the server hears of the leave while the socket is still
            ' open.
            client.SendData(hdr.ToString)
            IsConn = False
            client.Close()
            client.Del()
        End If
    End Sub

    Private Sub Receiving(ByVal sender As ClientSock, ByVal data As String)
        ' For "2hello", hdr is 2 and data becomes "hello".
        Dim hdr As Integer = CInt(data.Substring(0, 1))
        data = data.Substring(1)

        Select Case hdr
            Case Header.Connect
                Output("(System) 서버 (" & servAddr & ") 에 접속되었습니다.")
            Case Header.Disconn
                Output("(System) 서버와의 연결이 종료되었습니다.")
                ' Clearing the flag here makes Disconnect and FormClosing skip sending to a closed
                ' connection.
                IsConn = False
                client.Close()
                ControlSelector("disconn")
            Case Header.Data
                Output(data)
            Case Else

        End Select
    End Sub

    Private Sub ControlSelector(ByVal mode As String)
        Select Case mode
            Case "conn"
                Button1.Enabled = False
                Button2.Enabled = True
                Button3.Enabled = True
                TextBox1.Enabled = False
                TextBox2.Enabled = False
                TextBox4.Enabled = True

                Label1.Text = "서버 (" & servAddr & ")"
                TextBox4.Focus()
            Case "disconn"
                Button1.Enabled = True
                Button2.Enabled = False
                Button3.Enabled = False
                TextBox1.Enabled = True
                TextBox2.Enabled = True
                TextBox4.Enabled = False

                Label1.Text = "연결된 서버 없음"
                TextBox1.Focus()
            Case Else

        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        servAddr = TextBox1.Text
        userName = TextBox2.Text

        ' The layout changes only when ServerConnect returns True.
        If ServerConnect() Then ControlSelector("conn")
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Disconnect()
        ControlSelector("disconn")
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        If TextBox4.Text = "" Then Exit Sub

        Dim snd As String
        Dim hdr As Integer = Header.Data

        ' The local echo shows the user name, but the frame carries only the header and text, as
        ' in "2hi".
        Output("(" & userName & ") " & TextBox4.Text)
        snd = hdr.ToString & TextBox4.Text
        client.SendData(snd)

        TextBox4.Text = ""
        TextBox4.Focus()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "연결된 서버 없음"
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Sends the same teardown frame as Disconnect, leaving IsConn untouched because the form
        ' is closing.
        If IsConn Then
            Dim hdr As Integer = Header.Disconn
            client.SendData(hdr.ToString)
            client.Close()
            client.Del()
        End If
    End Sub

    Private Sub TextBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown
        ' Enter goes through Button3, so the empty-text check and the sending code are shared.
        If e.KeyCode = Keys.Enter Then Button3.PerformClick()
    End Sub
End Class
