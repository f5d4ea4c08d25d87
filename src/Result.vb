Imports ExcelDataReader
Imports TSSIFL.Net.Mail

''' <summary>
''' Verify All: imports the addresses of Main's files, checks them on up to maxThreads threads
''' under Options' check rules, and exports the chosen results. Main starts the timer t, whose
''' first tick does the work.
''' </summary>
Public Class Result

    Private items() As ListViewItem
    Private nextItem, running As Integer
    Private stopping As Boolean

    Private Sub t_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next
        t.Stop()
        stopping = False
        ImportFiles()
        lStatus.Text = "Checking " & tlv.Items.Count & " email addresses..."
        items = tlv.Items.Cast(Of ListViewItem).ToArray
        nextItem = 0
        running = Math.Max(1, Math.Min(maxThreads, items.Length))
        For i As Integer = 1 To running
            Dim th As New Threading.Thread(AddressOf CheckThread)
            th.IsBackground = True
            th.Start()
        Next
    End Sub

    ''' <summary>Adds a "Wait" row for each address of Main's files; a free licence takes the first 20.</summary>
    Private Sub ImportFiles()
        For Each file As String In Main.lbFiles.Items
            For Each fields() As String In ReadRows(file)
                Dim name As String = "", email As String = ""
                For Each f As String In fields
                    If f Is Nothing Then
                    ElseIf f.Contains("@") Then
                        email = f.Trim
                    ElseIf name.Length < 1 Then
                        name = f.Trim
                    End If
                Next
                If email.Length < 1 Then Continue For
                If licenseType.Length < 1 AndAlso tlv.Items.Count >= 20 Then
                    MsgBox("The free license can only import up to 20 email addresses per time, the others were left out." + vbCrLf + "Please purchase a license to verify them all.", MsgBoxStyle.Information)
                    Return
                End If
                tlv.Items.Add(New ListViewItem(New String() {name, email, "Wait", "", "", ""}))
            Next
        Next
    End Sub

    ''' <summary>
    ''' The rows of one file: .csv comma-separated, .txt tab-separated, .xls and .xlsx their first
    ''' sheet, any other file the separator the user gives (none skips the file).
    ''' </summary>
    Friend Function ReadRows(ByVal file As String) As List(Of String())
        Dim rows As New List(Of String()), sep As String
        Select Case IO.Path.GetExtension(file).ToLower
            Case ".xls", ".xlsx"
                Using st As IO.Stream = IO.File.OpenRead(file), xr As IExcelDataReader = ExcelReaderFactory.CreateReader(st)
                    Do While xr.Read
                        Dim fields(xr.FieldCount - 1) As String
                        For i As Integer = 0 To xr.FieldCount - 1
                            fields(i) = Convert.ToString(xr.GetValue(i))
                        Next
                        rows.Add(fields)
                    Loop
                End Using
                Return rows
            Case ".csv"
                sep = ","
            Case ".txt"
                sep = vbTab
            Case Else
                sep = InputBox("Please input the separator of the columns in " & file & ":", , ",")
                If sep.Length < 1 Then Return rows
        End Select
        Using p As New FileIO.TextFieldParser(file)
            p.SetDelimiters(sep)
            p.HasFieldsEnclosedInQuotes = True
            Do Until p.EndOfData
                Dim fields() As String = p.ReadFields
                If fields IsNot Nothing Then rows.Add(fields)
            Loop
        End Using
        Return rows
    End Function

    Private Sub CheckThread()
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim i As Integer = Threading.Interlocked.Increment(nextItem) - 1
        Do While i < items.Length AndAlso Not stopping
            Dim item As ListViewItem = items(i)
            Dim res() As String = CheckAddress(item.SubItems(1).Text)
            BeginInvoke(New Action(Of ListViewItem, String())(AddressOf ShowResult), item, res)
            i = Threading.Interlocked.Increment(nextItem) - 1
        Loop
        If Threading.Interlocked.Decrement(running) = 0 Then BeginInvoke(New Action(Of ListViewItem, String())(AddressOf ShowResult), Nothing, Nothing)
    End Sub

    ''' <summary>Shows the result, description, suggestion and last check of item; no item: the end of the checks.</summary>
    Private Sub ShowResult(ByVal item As ListViewItem, ByVal res() As String)
        If item Is Nothing Then lStatus.Text = "Finished, " & items.Length & " email addresses checked." : Return
        For c As Integer = 0 To 3
            item.SubItems(c + 2).Text = res(c)
        Next
    End Sub

    ''' <summary>
    ''' Result, description, suggestion and last check of email: from the verified history where
    ''' checkWay keeps the old result, else from SelfService.CheckOne, recorded in the history.
    ''' </summary>
    Private Function CheckAddress(ByVal email As String) As String()
        Dim old() As String = Nothing
        SyncLock ss
            Using dr As SQLite.SQLiteDataReader = ss.RetrieveSet("SELECT result, description, suggestion, lastcheck FROM history WHERE email = ?", email.ToLower)
                If dr.Read Then old = New String() {dr.GetString(0), dr.GetString(1), dr.GetString(2), dr.GetString(3)}
            End Using
        End SyncLock
        If old IsNot Nothing AndAlso Not NeedCheck(old(0), old(2), CDate(old(3))) Then Return old
        Dim res() As String = SelfService.CheckOne(email)
        Dim now As String = Date.Now.ToString("yyyy-MM-dd HH:mm:ss")
        SyncLock ss
            ss.Modify("INSERT OR REPLACE INTO history(email, result, description, suggestion, lastcheck) VALUES (?, ?, ?, ?, ?)", email.ToLower, res(0), res(1), res(2), now)
        End SyncLock
        Return New String() {res(0), res(1), res(2), now}
    End Function

    ''' <summary>Whether an address with this history is checked again, by Options' checkWay.</summary>
    Friend Function NeedCheck(ByVal oldResult As String, ByVal oldSuggestion As String, ByVal lastCheck As Date) As Boolean
        Select Case checkWay
            Case "USE_OLD"
                Return False
            Case "NOT_OK"
                Return oldResult <> "OK"
            Case "DAYS"
                Return Date.Now.Subtract(lastCheck).TotalDays > pastDays
            Case "ONLY_RECHECK"
                Return oldSuggestion = "Recheck"
            Case Else
                Return True
        End Select
    End Function

    Private Sub lExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lExport.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        If exWizard Then Options.ShowDialog(Me)
        Dim dlg As New SaveFileDialog
        dlg.Filter = "Comma Separated Values (*.csv)|*.csv"
        If dlg.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
        Export(dlg.FileName)
        MsgBox("The results were exported to " & dlg.FileName & ".", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Writes the rows whose Result is in exResults to a CSV file, with the exCols columns in
    ''' Options' order; exDel removes the written rows from the list.
    ''' </summary>
    Friend Sub Export(ByVal file As String)
        Dim cols() As String = Split(exCols, "|"), results() As String = Split(exResults, "|")
        Dim idx As New List(Of Integer)
        For i As Integer = 0 To tlv.Columns.Count - 1
            If Array.IndexOf(cols, tlv.Columns(i).Text) >= 0 Then idx.Add(i)
        Next
        Dim csv = Function(values As IEnumerable(Of String)) String.Join(",", values.Select(Function(v) If(v.IndexOfAny(New Char() {","c, """"c}) >= 0, """" & v.Replace("""", """""") & """", v)))
        Using w As New IO.StreamWriter(file, False)
            w.WriteLine(csv(idx.Select(Function(i) tlv.Columns(i).Text)))
            For Each item As ListViewItem In tlv.Items.Cast(Of ListViewItem).ToArray
                If Array.IndexOf(results, item.SubItems(2).Text) < 0 Then Continue For
                w.WriteLine(csv(idx.Select(Function(i) item.SubItems(i).Text)))
                If exDel Then tlv.Items.Remove(item)
            Next
        End Using
    End Sub

    Private Sub lClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lClose.Click
        Close()
    End Sub

    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        stopping = True
    End Sub

    Private Sub Buttons_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lExport.MouseEnter, lClose.MouseEnter
        DirectCast(sender, Control).BackColor = Color.FromArgb(58, 98, 143)
    End Sub

    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lExport.MouseLeave, lClose.MouseLeave
        DirectCast(sender, Control).BackColor = Color.FromArgb(0, 153, 0)
    End Sub

End Class
