''' <summary>
''' A TCP connection to the chat server. On the wire each message is one line of UTF-8 text;
''' each line received is raised as ReceiveProc on the thread that made this object.
''' </summary>
Public Class ClientSock
    Public Event ReceiveProc(ByVal sender As ClientSock, ByVal data As String)

    Private ReadOnly context As Threading.SynchronizationContext =
        If(Threading.SynchronizationContext.Current, New Threading.SynchronizationContext())
    Private tcp As Net.Sockets.TcpClient
    Private reader As IO.StreamReader
    Private writer As IO.StreamWriter

    ''' <summary>True when the connection is made, False when nothing answers there.</summary>
    Public Function ConnectServer(ByVal address As String, ByVal port As Integer) As Boolean
        tcp = New Net.Sockets.TcpClient()
        Try
            tcp.Connect(address, port)
        Catch ex As Exception
            Return False
        End Try
        Dim utf8 As New Text.UTF8Encoding(False)
        reader = New IO.StreamReader(tcp.GetStream(), utf8)
        writer = New IO.StreamWriter(tcp.GetStream(), utf8) With {.AutoFlush = True, .NewLine = vbLf}
        Return True
    End Function

    ''' <summary>Starts receiving in the background.</summary>
    Public Sub Initiate()
        Dim receiver As New Threading.Thread(AddressOf Receive) With {.IsBackground = True}
        receiver.Start()
    End Sub

    Private Sub Receive()
        Try
            Dim line = reader.ReadLine()
            Do While line IsNot Nothing
                Dim data = line
                context.Post(Sub() RaiseEvent ReceiveProc(Me, data), Nothing)
                line = reader.ReadLine()
            Loop
        Catch ex As IO.IOException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    ''' <summary>Sends one message; once the connection is gone, nothing is sent.</summary>
    Public Sub SendData(ByVal data As String)
        Try
            writer.WriteLine(data)
        Catch ex As IO.IOException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Public Sub Close()
        tcp.Close()
    End Sub

    ''' <summary>Releases what ConnectServer made.</summary>
    Public Sub Del()
        tcp.Dispose()
    End Sub
End Class
