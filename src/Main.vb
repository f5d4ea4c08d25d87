' Drives the main window of an email verifier, turning label clicks, context-menu picks and keys
' into calls on SelfService and into the Options, About, ImportExamples and Result dialogs. A
' single address is checked on a worker thread: WaitPrompt disables the form and shows a centred
' notice, and the thread has AfterPrompt run on the UI thread once the result is back. Batch
' checking works from the file paths gathered in lbFiles, which Verify_Click hands to the Result
' dialog. The license label and hover colours follow licenseType, and every handler starts by
' choosing error handling from the startPath pattern.
Imports TSSIFL.Utility

Public Class Main

    Private Sub lbFiles_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbFiles.KeyUp
        ' When startPath does not end in "Debug", runtime errors in this handler are skipped and
        ' execution goes on at the next statement; otherwise they are raised as usual.
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Delete acts like the remove label, dropping every selected file from the list.
        If e.KeyCode = Keys.Delete Then Call List_Click(lRemove, New EventArgs)
    End Sub

    Private Sub Me_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        If Not startPath Like "*Debug" Then On Error Resume Next
        Call Buttons_Click(lHelp, New EventArgs)
    End Sub

    Private Sub Buttons_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lOpt.MouseEnter, lLicense.MouseEnter, lVerify.MouseEnter, lVirtual.MouseEnter, _
    lSingle.MouseEnter, lHelp.MouseEnter, lHome.MouseEnter, lFB.MouseEnter, lTwitter.MouseEnter, lGP.MouseEnter, lRecomm.MouseEnter, lAbout.MouseEnter, lMore.MouseEnter, _
    lLicType.MouseEnter, lSelFiles.MouseEnter, lRemove.MouseEnter, lClear.MouseEnter
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Hover turns a label blue, but lVerify and lVirtual are repainted together so the pair
        ' reads as one button; a free lLicType turns green instead.
        With CType(sender, Control)
            .BackColor = Color.FromArgb(58, 98, 143)
            If .Name = "lVerify" Or .Name = "lVirtual" Then
                lVirtual.BackColor = Color.FromArgb(58, 98, 143)
                lVerify.BackColor = Color.FromArgb(58, 98, 143)
            ElseIf .Name = "lLicType" Then
                If .Text Like "Free*" Then
                    .BackColor = Color.FromArgb(0, 153, 0)
                Else
                    .BackColor = Color.FromArgb(58, 98, 143)
                End If
            End If
        End With
    End Sub

    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lVerify.MouseLeave, lVirtual.MouseLeave, _
    lSingle.MouseLeave, lHelp.MouseLeave, lHome.MouseLeave, lFB.MouseLeave, lTwitter.MouseLeave, lGP.MouseLeave, lRecomm.MouseLeave, lAbout.MouseLeave, lMore.MouseLeave, _
    lLicType.MouseLeave, lSelFiles.MouseLeave, lRemove.MouseLeave, lClear.MouseLeave
        If Not startPath Like "*Debug" Then On Error Resume Next
        With CType(sender, Control)
            ' Leaving turns the label back to green, except lLicType, which goes back to blue on
            ' both of its branches.
            .BackColor = Color.FromArgb(0, 153, 0)
            If .Name = "lVerify" Or .Name = "lVirtual" Then
                lVirtual.BackColor = Color.FromArgb(0, 153, 0)
                lVerify.BackColor = Color.FromArgb(0, 153, 0)
            ElseIf .Name = "lLicType" Then
                If .Text Like "Free*" Then
                    .BackColor = Color.FromArgb(58, 98, 143)
                Else
                    .BackColor = Color.FromArgb(58, 98, 143)
                End If
            End If
        End With
    End Sub

    Private Sub License_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lLicense.MouseLeave, lOpt.MouseLeave
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' lLicense and lOpt have their own leave handler, so they go back to light blue rather
        ' than the green used by Buttons_MouseLeave.
        CType(sender, Control).BackColor = Color.FromArgb(0, 148, 217)
    End Sub

    ''' <summary>
    ''' Must be paired with AfterPrompt, because the whole form stays disabled until AfterPrompt
    ''' runs.
    ''' </summary>
    Private Sub WaitPrompt(ByVal prompt As String)
        If Not startPath Like "*Debug" Then On Error Resume Next
        With Me
            .Enabled = False
            .lProgress.Visible = True
            .lProgress.Text = prompt
            ' Centres the notice in the client area, so an 800x600 client with a 200x40 label puts
            ' it at (300, 280).
            .lProgress.Location = New Point(CInt((.ClientSize.Width - .lProgress.Width) / 2), CInt((.ClientSize.Height - .lProgress.Height) / 2))
            .lProgress.BringToFront()
            ' Refresh paints the notice at once, so it shows even when the caller goes on to block
            ' the UI thread.
            .Refresh()
        End With
    End Sub

    Private Sub AfterPrompt()
        If Not startPath Like "*Debug" Then On Error Resume Next
        With Me
            .Enabled = True
            .lProgress.Visible = False
        End With
    End Sub

    Private Sub cmsLicense_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsLicense.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The menu is hidden first so it does not stay open behind the input boxes and browser
        ' windows that follow.
        cmsLicense.Visible = False
        Select Case e.ClickedItem.Name
            Case "tsmiLBuy"
                Call SelfService.Purchase()
            Case "tsmiLInput"
                Dim key As String
                Do
                    key = InputBox("If you have purchased a license, please input or paste the license key EXACTLY as shown in the license email.").Trim
                    ' An empty or cancelled entry leaves the handler and saves nothing; a key that
                    ' VerifyKey rejects prompts again.
                    If key.Length < 1 Then Return
                    If Not SelfService.VerifyKey(key, licenseType) Then
                        MsgBox("Please input the correct license key.", MsgBoxStyle.Exclamation)
                    Else
                        Exit Do
                    End If
                Loop
                My.Settings.key = key
                ' The owner prompt depends on licenseType: SG asks for a person's name, TM for a
                ' team name, and anything else for an enterprise name. Empty answers and failed
                ' confirmations both ask again.
                Do
                    If licenseType = "SG" Then
                        My.Settings.user = InputBox("Please input your name:").Trim
                    ElseIf licenseType = "TM" Then
                        My.Settings.user = InputBox("Please input your team name:").Trim
                    Else
                        My.Settings.user = InputBox("Please input your enterprise name:").Trim
                    End If
                    If My.Settings.user.Length < 1 Then Continue Do
                    If My.Settings.user = InputBox("Please input the name again (for confirmation):").Trim Then
                        Exit Do
                    Else
                        MsgBox("Names do not match.", MsgBoxStyle.Information)
                    End If
                Loop
                ' Key and user are stored together only after both loops end, and the label then
                ' shows the tier, for example "TM" gives "Team License".
                My.Settings.Save() : lLicType.Text = IIf(licenseType = "SG", "Single", IIf(licenseType = "TM", "Team", "Enterprise")).ToString + " License"
                MsgBox("Congratulation! Registered license successfully, thank you for your support!", MsgBoxStyle.Information)
            Case "tsmiLRetrieve"
                Call Shell("explorer ""http://www.obvinex.example/support.html#key""", AppWinStyle.NormalFocus)
        End Select
    End Sub

    Private Sub cmsMore_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsMore.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        cmsMore.Visible = False
        Select Case e.ClickedItem.Name
            Case "tsmiSupport"
                Call Shell("explorer ""http://www.obvinex.example/support.html""", AppWinStyle.NormalFocus)
            Case "tsmiLatest"
                WaitPrompt("Checking the latest version, please wait...")
                ' The version check runs on the UI thread between WaitPrompt and AfterPrompt, so
                ' the form stays disabled until it returns.
                SelfService.CheckLatestVer(False) : AfterPrompt()
            Case "tsmiReport"
                MsgBox("If you encounter an unsupported email server," + vbCrLf + _
                "please let us know, we will test it and add it to the known unsupported email servers list." + vbCrLf + vbCrLf + _
                "Note: the unsupported email server means that checking any email address on it will always get 'OK' or 'BAD' result." + vbCrLf + vbCrLf + _
                "Now, please click <OK> to copy our email address and report it by email.", MsgBoxStyle.Information)
                ' The clipboard is cleared before the support address is placed on it.
                Clipboard.Clear() : Clipboard.SetText("support@obvinex.example")
            Case "tsmiView"
                ' Tag is "VIEW" only while this dialog is open and is reset afterwards, so the
                ' dialog opened from file selection sees an empty Tag.
                ImportExamples.Tag = "VIEW" : ImportExamples.ShowDialog() : ImportExamples.Tag = ""
        End Select
    End Sub

    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Not startPath Like "*Debug" Then On Error Resume Next
        Select Case e.KeyCode
            ' F9 starts the batch check in the same way as the verify label.
            Case Keys.F9 : Call Verify_Click(lVerify, New EventArgs)
            Case Else
        End Select
    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Without a license type the label offers a purchase on two lines; otherwise SG, TM and
        ' other codes map to the Single, Team and Enterprise label text.
        If licenseType.Length < 1 Then lLicType.Text = "Free License" + vbCrLf + "Buy Now!" Else lLicType.Text = IIf(licenseType = "SG", "Single", IIf(licenseType = "TM", "Team", "Enterprise")).ToString + " License"
        Text = "Dr Email Verifier"
        lEFN.Text = "Dr Email Verifier v4.2"
    End Sub

    Private Sub Buttons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lGP.Click, lOpt.Click, lLicense.Click, lVirtual.Click, _
    lLogo.Click, lEFN.Click, lHelp.Click, lRecomm.Click, lAbout.Click, lMore.Click, lLicType.Click, lFB.Click, lTwitter.Click, lHome.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Select Case CType(sender, Control).Name
            Case "lOpt"
                Options.ShowDialog()
            Case "lLicense"
                ' The menu opens at the label's left edge, just below it.
                cmsLicense.Show(lLicense, 0, lLicense.Height)
            Case "lLicType"
                ' The license-type label starts a purchase only on a free license; on a paid one a
                ' click does nothing.
                If licenseType.Length < 1 Then Call SelfService.Purchase()
            Case "lVirtual"
                ' lVirtual shares its action with lVerify, just as the two share their hover
                ' colours.
                Call Verify_Click(lVerify, New EventArgs)
            Case "lLogo", "lEFN", "lHome"
                Call Shell("explorer ""http://www.obvinex.example/""", AppWinStyle.NormalFocus)
            Case "lHelp"
                Call Shell("explorer ""http://www.obvinex.example/tutorial.html""", AppWinStyle.NormalFocus)
            Case "lRecomm"
                Call Shell("explorer ""http://www.obvinex.example/#recommend""", AppWinStyle.NormalFocus)
            Case "lAbout"
                About.ShowDialog()
            Case "lMore"
                cmsMore.Show(lMore, 0, lMore.Height)
            Case "lFB"
                Call Shell("explorer ""https://www.facebook.com/obvinex""", AppWinStyle.NormalFocus)
            Case "lTwitter"
                Call Shell("explorer ""https://twitter.com/obvinex""", AppWinStyle.NormalFocus)
            Case "lGP"
                Call Shell("explorer ""https://plus.google.com/100000000000000000000""", AppWinStyle.NormalFocus)
        End Select
    End Sub

    Private Sub lSingle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lSingle.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim ea As String = tbEA.Text.Trim
        ' A blank or whitespace-only address does nothing, and the form is not disabled.
        If ea.Length < 1 Then Return
        WaitPrompt("Verifying " + ea + "...")
        ' The check runs off the UI thread; the form stays disabled from WaitPrompt until this
        ' thread has AfterPrompt run on the UI thread.
        Dim t As New Threading.Thread(AddressOf SingleCheckThread)
        t.Start(ea)
    End Sub

    Private Sub tbEA_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbEA.KeyUp
        If Not startPath Like "*Debug" Then On Error Resume Next
        If e.KeyCode = Keys.Enter Then Call lSingle_Click(lSingle, New EventArgs)
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, taking the address as Object because it is started through
    ''' Thread.Start.
    ''' </summary>
    Private Sub SingleCheckThread(ByVal ea As Object)
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim style As MsgBoxStyle
        ' AfterPrompt is marshalled through Invoke because form controls must be changed on the UI
        ' thread, so the form is enabled again before the result box shows.
        Dim res() As String = SelfService.CheckOne(ea) : Invoke(New MethodInvoker(AddressOf AfterPrompt))
        ' res holds the result, description, suggestion and interaction log at indexes 0 to 3. A
        ' result outside the four listed leaves style at its default of zero, so the box has no
        ' icon.
        Select Case res(0)
            Case "OK"
                style = MsgBoxStyle.Information
            Case "BAD"
                style = MsgBoxStyle.Critical
            Case "Checking Failed", "Server Not Found"
                style = MsgBoxStyle.Exclamation
        End Select
        MsgBox("Check Detail for '" + ea + "':" + vbCrLf + vbCrLf + _
                    "Result: " + res(0) + vbCrLf + vbCrLf + _
                    "Description: " + res(1) + vbCrLf + vbCrLf + _
                    "Suggestion: " + res(2) + vbCrLf + vbCrLf + _
                    "Interaction: " + vbCrLf + res(3) + vbCrLf + vbCrLf + _
                    vbCrLf + "Press <Ctrl+C> to copy all above information to system clipboard." + vbCrLf + "Press <Esc> to close this information box.", style)
    End Sub

    Private Sub List_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lSelFiles.Click, lRemove.Click, lClear.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Select Case CType(sender, Control).Name
            Case "lSelFiles"
                Dim dlg As New OpenFileDialog, dr As DialogResult
                ' When screen is set, the ImportExamples dialog must close with OK before the file
                ' dialog opens; any other result leaves the list unchanged.
                If screen Then
                    dr = ImportExamples.ShowDialog()
                    If dr <> Windows.Forms.DialogResult.OK Then Exit Sub
                End If
                dlg.Filter = "Comma Separated Values (*.csv)|*.csv|Text Files (*.txt, Tab Separated)|*.txt|Excel Workbooks (*.xlsx;*.xls)|*.xlsx; *.xls|Other Files (*.*, Specify Separator)|*.*"
                dlg.Multiselect = True : dlg.ShowDialog()
                For Each file As String In dlg.FileNames
                    ' Image files are skipped by the last four characters of the path, lowercased,
                    ' so "photo.JPG" is dropped. Paths already listed are skipped too, which keeps
                    ' lbFiles free of duplicates.
                    If General.InStrings(Strings.Right(file, 4).ToLower, New String() {".jpg", ".png", ".gif", ".bmp", ".psd"}) Then
                    ElseIf lbFiles.FindStringExact(file) = ListBox.NoMatches Then
                        lbFiles.Items.Add(file)
                    End If
                Next
            Case "lRemove"
                ' Removal walks from the end, so each RemoveAt shifts only items that were already
                ' checked and none are skipped.
                For i As Integer = lbFiles.Items.Count - 1 To 0 Step -1
                    If lbFiles.GetSelected(i) = True Then lbFiles.Items.RemoveAt(i)
                Next
            Case "lClear"
                lbFiles.Items.Clear()
        End Select
    End Sub

    Private Sub Verify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lVerify.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' An empty file list stops here with a notice before the Result dialog is touched.
        If lbFiles.Items.Count < 1 Then MsgBox("Please select some email files first.", MsgBoxStyle.Information) : Exit Sub
        ' Result's list is cleared and its t is started before ShowDialog, because the modal call
        ' does not return until that dialog closes.
        Result.tlv.Items.Clear() : Result.t.Start()
        Result.ShowDialog(Me)
    End Sub
End Class
