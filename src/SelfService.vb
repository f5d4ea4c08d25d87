Imports System.Net.Sockets
Imports DnsClient
Imports TSSIFL.Net.Mail

''' <summary>
''' The program's own services: its settings, its licence and version checks against the
''' web service (My.Settings.webService), and the check of one email address.
''' </summary>
Module SelfService

    ''' <summary>Loads Options' saved choices and the unsupported email servers into Declarer.</summary>
    Public Sub ReadSettings()
        screen = ov.GetAppSetting("DISPLAY_SCREEN") = "Y"
        exDel = ov.GetAppSetting("EX_DEL") = "Y"
        exWizard = ov.GetAppSetting("EX_WIZARD") = "Y"
        exCols = ov.GetAppSetting("EX_COLS")
        exResults = ov.GetAppSetting("EX_RESULTS")
        pastDays = CInt(Val(ov.GetAppSetting("PAST_DAYS")))
        maxThreads = CInt(Val(ov.GetAppSetting("MAX_THREADS")))
        checkWay = ov.GetAppSetting("CHECK_WAY")
        servers.Clear()
        Using dr As SQLite.SQLiteDataReader = ss.RetrieveSet("SELECT servers FROM badservers")
            Do While dr.Read
                servers.Add(dr.GetValue(0).ToString.ToLower)
            Loop
        End Using
    End Sub

    Private Function Ask(ByVal page As String) As String
        Dim req As Net.WebRequest = Net.WebRequest.Create(My.Settings.webService & page)
        req.Timeout = 15000
        Using res As Net.WebResponse = req.GetResponse, r As New IO.StreamReader(res.GetResponseStream)
            Return r.ReadToEnd.Trim
        End Using
    End Function

    Public Sub Purchase()
        Shell("explorer ""http://www.obvinex.example/purchase.html""", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Asks the licence service about key. Its answer is "YES" and the licence type ("SG",
    ''' "TM" or another for Enterprise), or anything else for a refused key.
    ''' </summary>
    Public Function VerifyKey(ByVal key As String, ByRef licenseType As String) As Boolean
        If key Is Nothing OrElse key.Trim.Length < 1 Then Return False
        Dim answer() As String
        Try
            answer = Split(Ask("license.txt?key=" & Uri.EscapeDataString(key.Trim)))
        Catch ex As Exception
            Return False
        End Try
        If answer(0) <> "YES" OrElse answer.Length < 2 Then Return False
        licenseType = answer(1)
        Return True
    End Function

    ''' <summary>
    ''' Compares the web service's latest version with the running one and offers the download
    ''' when it is newer; silent leaves out the other messages.
    ''' </summary>
    Public Sub CheckLatestVer(ByVal silent As Boolean)
        Dim latest As Version, running As Version = My.Application.Info.Version
        Try
            latest = New Version(Ask("latest.txt"))
        Catch ex As Exception
            If Not silent Then MsgBox("Could not check the latest version, please check your Internet connection and try again later.", MsgBoxStyle.Exclamation)
            Return
        End Try
        If latest > New Version(running.Major, running.Minor, running.Build) Then
            If MsgBox("A new version " & latest.ToString & " is available, would you like to download it now?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Shell("explorer ""http://www.obvinex.example/download.html""", AppWinStyle.NormalFocus)
            End If
        ElseIf Not silent Then
            MsgBox("Dr Email Verifier " & running.ToString(2) & " (Build " & running.Build.ToString("000") & ") is the latest version.", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Checks one address: its form, the unsupported servers, the domain's mail servers (MX) and
    ''' an SMTP conversation with them. Returns result, description, suggestion and interaction.
    ''' </summary>
    Public Function CheckOne(ByVal address As String) As String()
        If Not TMailMessage.CheckEmailAddress(address) Then
            Return New String() {"BAD", "The email address is not well-formed.", "Remove", ""}
        End If
        Dim domain As String = address.Substring(address.LastIndexOf("@") + 1).ToLower
        For Each s As String In servers.ToArray
            If domain Like s Then Return New String() {"OK", domain & " is an unsupported email server, its email addresses can't be verified.", "", ""}
        Next

        Dim hosts As List(Of String) = MailServers(domain)
        If hosts.Count < 1 Then Return New String() {"Server Not Found", "No mail server was found for " & domain & ".", "Remove", ""}

        Dim log As New Text.StringBuilder, reply As String = Nothing
        For Each host As String In hosts
            reply = Talk(host, address, log)
            If reply IsNot Nothing Then Exit For
        Next
        Select Case Left(reply, 1)
            Case "2"
                Return New String() {"OK", "The mail server accepted the email address.", "", log.ToString}
            Case "5"
                Return New String() {"BAD", "The mail server refused the email address: " & reply, "Remove", log.ToString}
            Case Else
                Return New String() {"Checking Failed", "The mail servers of " & domain & " gave no clear answer.", "Recheck", log.ToString}
        End Select
    End Function

    ''' <summary>The DNS client of the look-ups: My.Settings.dnsServer (host or host:port), or the system's resolver when it is empty.</summary>
    Private Function Resolver() As LookupClient
        If My.Settings.dnsServer.Length < 1 Then Return New LookupClient()
        Dim p() As String = My.Settings.dnsServer.Split(":"c)
        Return New LookupClient(Net.IPAddress.Parse(p(0)), If(p.Length > 1, CInt(p(1)), 53))
    End Function

    ''' <summary>The domain's mail servers in preference order.</summary>
    Private Function MailServers(ByVal domain As String) As List(Of String)
        Try
            Return Resolver().Query(domain, QueryType.MX).Answers.MxRecords.OrderBy(Function(mx) mx.Preference).Select(Function(mx) mx.Exchange.Value.TrimEnd("."c)).ToList
        Catch ex As Exception
            Return New List(Of String)
        End Try
    End Function

    ''' <summary>
    ''' Greets host on port 25 and asks it to take a mail for address, writing the conversation to
    ''' log. Returns the server's reply to RCPT TO, or Nothing when it never got that far.
    ''' </summary>
    Private Function Talk(ByVal host As String, ByVal address As String, ByVal log As Text.StringBuilder) As String
        Dim reply As String = Nothing
        Try
            Using c As New TcpClient
                Dim ar As IAsyncResult = c.BeginConnect(Resolver().GetHostEntry(host).AddressList, 25, Nothing, Nothing)
                If Not ar.AsyncWaitHandle.WaitOne(10000) Then Throw New TimeoutException("Connecting to " & host & " timed out.")
                c.EndConnect(ar)
                c.ReceiveTimeout = 20000
                Dim r As New IO.StreamReader(c.GetStream, Text.Encoding.ASCII)
                Dim w As New IO.StreamWriter(c.GetStream, Text.Encoding.ASCII) With {.NewLine = vbCrLf, .AutoFlush = True}
                Dim say = Function(line As String) As String
                              If line IsNot Nothing Then log.AppendLine("> " & line) : w.WriteLine(line)
                              Dim answer As String
                              Do
                                  answer = r.ReadLine
                                  If answer Is Nothing Then Throw New IO.IOException(host & " closed the connection.")
                                  log.AppendLine("< " & answer)
                              Loop While answer.Length > 3 AndAlso answer(3) = "-"c
                              Return answer
                          End Function
                log.AppendLine("Connected to " & host & ":25")
                If say(Nothing).StartsWith("2") AndAlso say("HELO " & Net.Dns.GetHostName).StartsWith("2") AndAlso say("MAIL FROM:<>").StartsWith("2") Then
                    reply = say("RCPT TO:<" & address & ">")
                End If
                say("QUIT")
            End Using
        Catch ex As Exception
            log.AppendLine(host & ": " & ex.Message)
        End Try
        Return reply
    End Function

End Module
