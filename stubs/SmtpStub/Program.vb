' Stand-in for a mail server: a small SMTP server on 127.0.0.1 (port 25 unless a second argument
' gives another) that accepts RCPT TO only for the mailboxes listed, one a line, in the file of
' the first argument, and refuses the others with 550. It delivers no mail.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Module Program

    Private mailboxes As HashSet(Of String)

    Sub Main(ByVal args() As String)
        mailboxes = New HashSet(Of String)(File.ReadAllLines(args(0)).Select(Function(l) l.Trim.ToLower).Where(Function(l) l.Length > 0))
        Dim listener As New TcpListener(IPAddress.Loopback, If(args.Length > 1, CInt(args(1)), 25))
        listener.Start()
        Console.WriteLine("SMTP stand-in listening on " & listener.LocalEndpoint.ToString)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim th As New Threading.Thread(Sub() Serve(client))
            th.IsBackground = True
            th.Start()
        Loop
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Try
            Using client
                Dim r As New StreamReader(client.GetStream)
                Dim w As New StreamWriter(client.GetStream) With {.NewLine = vbCrLf, .AutoFlush = True}
                w.WriteLine("220 localhost SMTP stand-in ready")
                Do
                    Dim line As String = r.ReadLine
                    If line Is Nothing Then Exit Do
                    Dim verb As String = line.Split(" "c)(0).ToUpper
                    Select Case verb
                        Case "HELO", "EHLO", "NOOP", "RSET"
                            w.WriteLine("250 OK")
                        Case "MAIL"
                            w.WriteLine("250 Sender OK")
                        Case "RCPT"
                            Dim box As String = line.Substring(line.IndexOf(":") + 1).Trim.Trim("<"c, ">"c).ToLower
                            w.WriteLine(If(mailboxes.Contains(box), "250 Recipient OK", "550 No such user here"))
                        Case "QUIT"
                            w.WriteLine("221 Bye")
                            Exit Do
                        Case Else
                            w.WriteLine("502 Command not implemented")
                    End Select
                Loop
            End Using
        Catch ex As IOException
        End Try
    End Sub

End Module
