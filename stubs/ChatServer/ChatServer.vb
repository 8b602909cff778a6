' Stand-in for the chat server that 003_13Client talks to, which this project does not hold.
' It speaks the client's protocol: one line of UTF-8 text a message, its first character the
' header (0 connect, 1 disconnect, 2 data) and the rest the payload. "0"+nickname is answered
' with "0"; "2"+text goes to every other client as "2(nickname) text"; "1" ends the client's
' connection. Enter on the console stops the server, which first sends "1" to every client.
Public Module ChatServer
    Private listener As TcpListener
    ''' <summary>The connected clients with their nicknames.</summary>
    Friend ReadOnly Clients As New Dictionary(Of TcpClient, String)

    Sub Main()
        Start(8080)
        Console.WriteLine("Chat server on port 8080; Enter stops it.")
        Console.ReadLine()
        [Stop]()
    End Sub

    ''' <summary>Listens on the port on all local addresses and serves each client on a thread of its own.</summary>
    Public Sub Start(ByVal port As Integer)
        listener = New TcpListener(IPAddress.Any, port)
        listener.Start()
        Dim accepter As New Threading.Thread(AddressOf Accept) With {.IsBackground = True}
        accepter.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
        SyncLock Clients
            For Each client In Clients.Keys
                Send(client, "1")
                client.Close()
            Next
            Clients.Clear()
        End SyncLock
    End Sub

    Private Sub Accept()
        Try
            Do
                Dim client = listener.AcceptTcpClient()
                Dim server As New Threading.Thread(Sub() Serve(client)) With {.IsBackground = True}
                server.Start()
            Loop
        Catch ex As SocketException
            ' The listener was stopped.
        End Try
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Dim reader As New IO.StreamReader(client.GetStream(), New Text.UTF8Encoding(False))
        Try
            Dim line = reader.ReadLine()
            Do While line IsNot Nothing AndAlso Not line.StartsWith("1")
                SyncLock Clients
                    If line.StartsWith("0") Then
                        Clients(client) = line.Substring(1)
                        Send(client, "0")
                    ElseIf line.StartsWith("2") AndAlso Clients.ContainsKey(client) Then
                        Dim message = "2(" & Clients(client) & ") " & line.Substring(1)
                        For Each other In Clients.Keys.Where(Function(c) c IsNot client)
                            Send(other, message)
                        Next
                    End If
                End SyncLock
                line = reader.ReadLine()
            Loop
        Catch ex As IO.IOException
        Catch ex As ObjectDisposedException
        End Try
        SyncLock Clients
            Clients.Remove(client)
        End SyncLock
        client.Close()
    End Sub

    Private Sub Send(ByVal client As TcpClient, ByVal message As String)
        Dim bytes = Text.Encoding.UTF8.GetBytes(message & vbLf)
        Try
            client.GetStream().Write(bytes, 0, bytes.Length)
        Catch ex As IO.IOException
        Catch ex As ObjectDisposedException
        End Try
    End Sub
End Module
