''' <summary>
''' An SMTP server on loopback port 25 that takes every message and keeps its recipients and
''' its text.
''' </summary>
Friend Class SmtpSink
    Implements IDisposable

    ''' <summary>
    ''' One Received is created per DATA command. It holds the RCPT TO addresses sent since the
    ''' previous DATA and the data lines up to the lone dot.
    ''' </summary>
    Public Class Received
        Public Recipients As New List(Of String)
        Public Text As String
    End Class

    ''' <summary>
    ''' The queue is concurrent because the Accept thread adds to it while a test thread reads it.
    ''' </summary>
    Public ReadOnly Messages As New Concurrent.ConcurrentQueue(Of Received)
    ''' <summary>
    ''' Binding port 25 fails if another listener already holds it. Tests run one at a time, so only
    ''' one sink exists at once.
    ''' </summary>
    Private ReadOnly m_Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 25)

    Public Sub New()
        m_Listener.Start()
        ' A background thread does not keep the test process alive after Dispose.
        Dim Serve As New Threading.Thread(AddressOf Accept) With {.IsBackground = True}
        Serve.Start()
    End Sub

    Private Sub Accept()
        Try
            Do
                ' Clients are served one at a time. The next client is accepted only after QUIT or
                ' a closed connection.
                Using Client As Net.Sockets.TcpClient = m_Listener.AcceptTcpClient(), Stream As Net.Sockets.NetworkStream = Client.GetStream()
                    Dim Reader As New StreamReader(Stream)
                    Dim Writer As New StreamWriter(Stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                    Dim Message As New Received
                    Writer.WriteLine("220 sink ready")
                    Do
                        Dim Line As String = Reader.ReadLine()
                        If Line Is Nothing Then Exit Do
                        If Line.StartsWith("RCPT TO:", StringComparison.OrdinalIgnoreCase) Then Message.Recipients.Add(Line.Substring(8).Trim(" "c, "<"c, ">"c))
                        If Line.Equals("DATA", StringComparison.OrdinalIgnoreCase) Then
                            Writer.WriteLine("354 go on")
                            Dim Text As New Text.StringBuilder
                            Line = Reader.ReadLine()
                            Do Until Line = "."
                                Text.AppendLine(Line)
                                Line = Reader.ReadLine()
                            Loop
                            Message.Text = Text.ToString()
                            Messages.Enqueue(Message)
                            Message = New Received
                        End If
                        ' After DATA, Line holds ".", so this check is skipped and the 250 below
                        ' acknowledges the message.
                        If Line.Equals("QUIT", StringComparison.OrdinalIgnoreCase) Then
                            Writer.WriteLine("221 bye")
                            Exit Do
                        End If
                        ' Every other command gets 250 OK, including EHLO and MAIL FROM.
                        Writer.WriteLine("250 OK")
                    Loop
                End Using
            Loop
        Catch ex As Net.Sockets.SocketException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopping the listener makes the blocked AcceptTcpClient throw. Accept catches that and
        ' ends the serving thread.
        m_Listener.Stop()
    End Sub
End Class
