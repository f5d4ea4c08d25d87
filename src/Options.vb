' Shows and saves the application's options: a list of unsupported email servers kept in the
' SQLite badservers table, plus export, column, result filter, check mode, day and thread
' settings. LoadSettings fills the controls from module-level values, and lSave_Click writes each
' one back through ov.SetAppSetting and then calls SelfService.ReadSettings. Server list entries
' carry a " (Predefined)" or " (User-defined)" suffix, and the selection and delete handlers rely
' on it. Adding or deleting a server writes to the database at once, so Cancel does not undo those
' changes.
Imports TSSIFL.Net.Mail

Public Class Options

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' When startPath ends in "Debug", errors propagate. Otherwise On Error Resume Next skips
        ' each failing statement and the handler runs on. Every handler in this form repeats this
        ' guard.
        If Declarer.startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        LoadSettings()

    End Sub

    Private Sub LoadSettings()

        If Declarer.startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        Dim cols() As String
        Dim dr As SQLite.SQLiteDataReader
        Dim s As String
        Dim lvi As ListViewItem
        Dim col As String, i As Integer, j As Integer, jj As Integer

        lbBS.Items.Clear()

        ' Column 1 equal to "Y" marks a predefined server. Any other value, including an empty
        ' one, is listed as user-defined, and only those entries can later be deleted.
        dr = Declarer.ss.RetrieveSet("SELECT servers, predefined FROM badservers")
        With dr
            If .HasRows Then
                Do While .Read
                    If .GetValue(1).ToString = "Y" Then
                        lbBS.Items.Add(.GetValue(0).ToString & " (Predefined)")
                    Else
                        lbBS.Items.Add(.GetValue(0).ToString & " (User-defined)")
                    End If
                Loop
            End If
            ' The reader is closed even when the query returned no rows.
            .Close()
        End With

        If lbBS.Items.Count > 0 Then
            lbBS.SelectedIndex = 0
        End If

        cbImport.Checked = Declarer.screen

        ' exResults is the pipe-joined list that lSave_Click stores. Each name checks the first of
        ' the five lvResults items with the same text, and unknown names are ignored. For example,
        ' "A|C" checks the items titled A and C.
        cols = Split(exResults, "|")
        For Each lvi In lvResults.Items
            lvi.Checked = False
        Next
        For Each s In cols
            For i = 0 To 4
                If s = lvResults.Items(i).Text Then
                    lvResults.Items(i).Checked = True
                    Exit For
                End If
            Next
        Next

        ' exCols is matched the same way against the six clbCols items, after all of them are
        ' cleared.
        cols = Split(exCols, "|")
        For j = 0 To 5
            clbCols.SetItemChecked(j, False)
        Next

        For Each col In cols
            For jj = 0 To 5
                If col = clbCols.Items(jj).ToString Then
                    clbCols.SetItemChecked(jj, True)
                    Exit For
                End If
            Next
        Next

        cbDel.Checked = exDel
        cbWizard.Checked = exWizard

        ' Any other checkWay value leaves the radio buttons as they were.
        Select Case checkWay
            Case "NOT_OK"
                rbNotOK.Checked = True
            Case "USE_OLD"
                rbOld.Checked = True
            Case "RECHECK"
                rbRecheck.Checked = True
            Case "DAYS"
                rbDays.Checked = True
            Case "ONLY_RECHECK"
                rbOnlyRecheck.Checked = True
        End Select

        ' NumericUpDown.Value throws if the stored number is outside the control's Minimum and
        ' Maximum. Outside Debug, that value is then skipped.
        nudAgo.Value = pastDays
        nudThreads.Value = maxThreads

    End Sub

    Private Sub lSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lSave.Click

        If Declarer.startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        Dim str As String
        Dim lvi As ListViewItem
        Dim i As Integer

        ' Flags are stored as "Y" or "N". IIf returns Object, so ToString is needed to pass a
        ' string.
        ov.SetAppSetting("DISPLAY_SCREEN", IIf(cbImport.Checked, "Y", "N").ToString)
        ov.SetAppSetting("EX_DEL", IIf(cbDel.Checked, "Y", "N").ToString)
        ov.SetAppSetting("EX_WIZARD", IIf(cbWizard.Checked, "Y", "N").ToString)

        str = String.Empty

        ' Checked column names are joined in list order with a trailing "|" that is then cut off.
        ' If items 0 and 1 are checked with texts A and B, the result is "A|B". If none are
        ' checked, it stays empty.
        For i = 0 To 5
            If clbCols.GetItemChecked(i) Then
                str &= clbCols.Items(i).ToString & "|"
            End If
        Next
        If Microsoft.VisualBasic.Right(str, 1) = "|" Then
            str = str.Substring(0, str.Length - 1)
        End If
        ov.SetAppSetting("EX_COLS", str)

        str = ""
        For Each lvi In lvResults.Items
            If lvi.Checked Then
                str &= lvi.Text & "|"
            End If
        Next
        If Microsoft.VisualBasic.Right(str, 1) = "|" Then
            str = str.Substring(0, str.Length - 1)
        End If
        ov.SetAppSetting("EX_RESULTS", str)

        ov.SetAppSetting("PAST_DAYS", nudAgo.Value.ToString)
        ov.SetAppSetting("MAX_THREADS", nudThreads.Value.ToString)

        ' Select Case True stores the first checked option. If none is checked, CHECK_WAY is not
        ' written.
        Select Case True
            Case rbDays.Checked
                ov.SetAppSetting("CHECK_WAY", "DAYS")

            Case rbNotOK.Checked
                ov.SetAppSetting("CHECK_WAY", "NOT_OK")

            Case rbOld.Checked
                ov.SetAppSetting("CHECK_WAY", "USE_OLD")

            Case rbRecheck.Checked
                ov.SetAppSetting("CHECK_WAY", "RECHECK")

            Case rbOnlyRecheck.Checked
                ov.SetAppSetting("CHECK_WAY", "ONLY_RECHECK")
        End Select

        ' Re-reads the stored settings right after writing them.
        SelfService.ReadSettings()

        MsgBox("Your settings were saved successfully.", MsgBoxStyle.Information)

        Me.Close()

    End Sub

    Private Sub lReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lReset.Click

        If Declarer.startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        ' Only sets the controls to default values. Nothing is stored until Save is pressed, and
        ' the server list is left alone.
        rbNotOK.Checked = True
        nudAgo.Value = 60
        nudThreads.Value = 19
        cbImport.Checked = True
        lvResults.Items(0).Checked = False
        lvResults.Items(1).Checked = True
        lvResults.Items(2).Checked = False
        lvResults.Items(3).Checked = False
        lvResults.Items(4).Checked = False
        clbCols.SetItemChecked(0, True)
        clbCols.SetItemChecked(1, True)
        clbCols.SetItemChecked(2, False)
        clbCols.SetItemChecked(3, False)
        clbCols.SetItemChecked(4, False)
        clbCols.SetItemChecked(5, False)
        cbDel.Checked = False
        cbWizard.Checked = True

    End Sub

    Private Sub lAddBS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lAddBS.Click

        If Declarer.startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        Dim server As String = String.Empty

        Do
ReInput:
            ' The previous input is the default, so on a retry the user edits what they typed
            ' before. Cancel or a blank entry gives an empty string and leaves the method.
            server = InputBox("Please input a new unsupported email server (* is the wildcard):", , server).ToLower.Trim
            If server.Length < 1 Then
                Exit Sub
            ElseIf Not TMailMessage.CheckEmailAddress("test@" & server.Replace("*", "com")) Then
                MsgBox(server & " is an invalid email server, please input another (do not include the @ character).", MsgBoxStyle.Information)
                ' Jumps back to the prompt. The loop exits only through Exit Do, once the server
                ' is valid and new.
                GoTo ReInput
            ElseIf Declarer.ss.Count("badservers", "LOWER(servers) = '" & server.Replace("'", "''") & "'") > 0 Then
                MsgBox(server & " already exists, please input another.", MsgBoxStyle.Information)
                GoTo ReInput
            Else
                Exit Do
            End If
        Loop

        ' Stored with predefined 'N'. The list box and the servers collection are updated
        ' directly, so they match the table without a reload.
        Declarer.ss.Modify("INSERT INTO badservers(servers, predefined) SELECT '" & server.Replace("'", "''") & "', 'N'")
        lbBS.Items.Add(server & " (User-defined)")
        servers.Add(server)

    End Sub

    Private Sub lbBS_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbBS.KeyUp

        If Declarer.startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        ' Delete is forwarded only while lDelBS is enabled, which means a user-defined entry is
        ' selected.
        If e.KeyCode = Keys.Delete Then
            If lDelBS.Enabled Then
                lDelBS_Click(lDelBS, New EventArgs)
            End If
        End If

    End Sub

    Private Sub lbBS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbBS.SelectedIndexChanged

        If Declarer.startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        ' Like is case-sensitive here, so it needs the exact " (User-defined)" suffix that
        ' LoadSettings and lAddBS_Click add.
        lDelBS.Enabled = (lbBS.SelectedItem IsNot Nothing AndAlso lbBS.SelectedItem.ToString Like "* (User-defined)")

    End Sub

    Private Sub lDelBS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lDelBS.Click

        If Declarer.startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        If lbBS.SelectedItem Is Nothing Then Exit Sub

        ' The entry is lowercased so the suffix tests and the split below can use lowercase forms.
        Dim entry As String = lbBS.SelectedItem.ToString.ToLower

        If entry Like "* (predefined)" Then
            MsgBox("Cannot delete the predefined server.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Only Yes goes on. No and Cancel both leave the entry untouched.
        If MsgBox("Are you sure you want to permanently delete " & lbBS.SelectedItem.ToString & "?", _
            MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then
            Exit Sub
        Else
            ' The name is the text before " (user-defined)". For example, "mail.example
            ' (user-defined)" gives "mail.example". Quotes are doubled only for the SQL, and
            ' servers.Remove uses the plain name.
            Declarer.ss.Modify("DELETE FROM badservers WHERE LOWER(servers) = '" & Split(entry.Replace("'", "''"), " (user-defined)")(0).Trim & "'")
            lbBS.Items.RemoveAt(lbBS.SelectedIndex)
            servers.Remove(Split(entry, " (user-defined)")(0).Trim)

            ' Selects the first remaining entry so lDelBS is enabled again to match the new
            ' selection.
            If lbBS.Items.Count > 0 Then
                lbBS.SelectedIndex = 0
            End If
        End If

    End Sub

    Private Sub rb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbDays.CheckedChanged, _
        rbNotOK.CheckedChanged, rbRecheck.CheckedChanged, rbOld.CheckedChanged

        If Declarer.startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        ' The day count is editable only in DAYS mode, and it gets focus so the user can type a
        ' value right away.
        nudAgo.Enabled = rbDays.Checked
        If rbDays.Checked Then
            nudAgo.Focus()
        End If

    End Sub

    Private Sub Buttons_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lSave.MouseEnter, _
        lReset.MouseEnter, lCancel.MouseEnter, lAddBS.MouseEnter, lDelBS.MouseEnter

        If Declarer.startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        ' Highlight color while the pointer is over one of the label buttons.
        DirectCast(sender, Control).BackColor = Color.FromArgb(58, 98, 143)

    End Sub

    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lSave.MouseLeave, _
        lReset.MouseLeave, lCancel.MouseLeave, lAddBS.MouseLeave, lDelBS.MouseLeave

        If Declarer.startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        ' Restores the normal green background when the pointer leaves.
        DirectCast(sender, Control).BackColor = Color.FromArgb(0, 153, 0)

    End Sub

    Private Sub lCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lCancel.Click

        If Declarer.startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        ' Closes without saving any control values.
        Me.Close()

    End Sub
End Class
