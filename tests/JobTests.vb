Imports TSSIFL

''' <summary>One test a job, through the program's own forms and handlers.</summary>
Public Class JobTests

    ''' <summary>
    ''' Returns the program's default Main instance, showing it only when hidden, so every test
    ''' drives the same window, and state left by an earlier test (files in the list, Declarer's
    ''' values) carries over unless a test clears it.
    ''' </summary>
    Private Shared Function MainForm() As Main
        Dim m As Main = My.MyProject.Forms.Main
        If Not m.Visible Then m.Show()
        Return m
    End Function

    ''' <summary>Types names into an open-file or save-file dialog and presses its Open or Save button.</summary>
    Private Shared Function FileDialog(ByVal names As String) As Func(Of Form, String, Boolean)
        ' The returned handler answers False for any form of the program's own assembly, so it
        ' acts only on a system file dialog; there it types names into the file-name box, presses
        ' the button whose caption ends in Open or Save, and answers True.
        Return Function(f As Form, s As String) As Boolean
                   If f.GetType.Assembly Is GetType(Main).Assembly Then Return False
                   ' Walked once into an array because the two searches below run over the same
                   ' controls.
                   Dim all As Control() = Descendants(f).ToArray
                   Dim box As ComboBox = all.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   box.Text = names
                   ' Like "*Open" matches any caption ending in Open, so an access-key prefix such
                   ' as "&Open" still matches.
                   all.OfType(Of Button).First(Function(b) b.Text Like "*Open" OrElse b.Text Like "*Save").PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>Clicks the named button of the program's next dialog.</summary>
    Private Shared Function Click(ByVal name As String) As Func(Of Form, String, Boolean)
        ' Only the form's direct controls are searched and a hidden button is passed over: in
        ' ImportExamples' view mode bCancel is invisible, so Click("bCancel") would answer False
        ' there. The Boolean reports whether a click happened.
        Return Function(f As Form, s As String) As Boolean
                   Dim b As Button = f.Controls.OfType(Of Button).FirstOrDefault(Function(c) c.Name = name AndAlso c.Visible)
                   If b IsNot Nothing Then b.PerformClick()
                   Return b IsNot Nothing
               End Function
    End Function

    ''' <summary>
    ''' Depth-first, each control before its children: a form holding a panel that holds a combo box
    ''' yields the panel, then the combo box.
    ''' </summary>
    Private Shared Iterator Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each d As Control In Descendants(child)
                Yield d
            Next
        Next
    End Function

    <Fact>
    Public Sub StartConnectsReadsSettingsAndOpensTheFreeMainWindow()
        Ui.Run(Sub()
                   Ui.Startup()
                   ' ReadSettings fills servers from the badservers table in lower case, which is
                   ' why the predefined entry is found as "yahoo.com".
                   Assert.False(startPath.EndsWith("/"))
                   Assert.Contains("yahoo.com", servers)
                   ' Val turns a missing MAX_THREADS setting into 0, so this range fails if the
                   ' setting was never stored.
                   Assert.InRange(maxThreads, 1, 99)
                   ' An empty licence type is the free licence, which ImportFiles caps at 20
                   ' addresses per run.
                   Assert.Equal("", licenseType)
                   Dim m As Main = MainForm()
                   Assert.Equal("Dr Email Verifier", m.Text)
                   Assert.Equal("Free License" & vbCrLf & "Buy Now!", m.lLicType.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub VerifyOneShowsResultDescriptionSuggestionAndInteraction()
        Ui.Run(Sub()
                   Dim m As Main = MainForm()
                   ' Spaces only: the form stays enabled, so no check was started for a blank
                   ' address.
                   m.tbEA.Text = "  "
                   Ui.Raise(m, "lSingle_Click", m.lSingle)
                   Assert.True(m.Enabled)
                   m.tbEA.Text = "alice@good.test"
                   ' The prompt is shown and hidden on the form's own thread, not on the check's.
                   Dim threads As New List(Of Integer), record As EventHandler = Sub() threads.Add(Threading.Thread.CurrentThread.ManagedThreadId)
                   AddHandler m.lProgress.VisibleChanged, record
                   Ui.Expect(DialogResult.OK)
                   Ui.Raise(m, "tbEA_KeyUp", m.tbEA, New KeyEventArgs(Keys.Enter))
                   Assert.Equal("Verifying alice@good.test...", m.lProgress.Text)
                   Assert.True(Ui.WaitFor(Function() Ui.Said.Count = 1))
                   ' CheckOne gives OK for a RCPT TO reply starting with 2 and leaves the
                   ' suggestion empty, so only its label is checked.
                   Assert.Contains("Result: OK", Ui.Said(0))
                   Assert.Contains("Suggestion: ", Ui.Said(0))
                   ' Talk logs each sent line with "> " and each reply line with "< ", and that
                   ' log is CheckOne's fourth value, so the whole conversation reaches the
                   ' message.
                   Assert.Contains("> RCPT TO:<alice@good.test>", Ui.Said(0))
                   Assert.Contains("< 250 Recipient OK", Ui.Said(0))
                   ' The window is usable again only once the check has ended and the progress
                   ' label is hidden.
                   Assert.True(Ui.WaitFor(Function() m.Enabled AndAlso Not m.lProgress.Visible))
                   RemoveHandler m.lProgress.VisibleChanged, record
                   Assert.Equal({Threading.Thread.CurrentThread.ManagedThreadId}, threads.Distinct)
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectFilesSkipsPicturesAndRepeatsThenRemoveAndClear()
        ' The three files share one address and differ only in extension; the .PNG one is the
        ' picture the selection must leave out.
        Dim dir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "dr-files")).FullName
        For Each f As String In {"a.csv", "b.txt", "c.PNG"}
            IO.File.WriteAllText(IO.Path.Combine(dir, f), "x@good.test")
        Next
        Ui.Run(Sub()
                   Dim m As Main = MainForm()
                   m.lbFiles.Items.Clear()
                   ' screen is Options' display choice; when set, the layout window comes before
                   ' the file dialog, and its Cancel stops the selection with no file added.
                   screen = True
                   Ui.Expect(Click("bCancel"))
                   Ui.Raise(m, "List_Click", m.lSelFiles)
                   Assert.Equal(1, Ui.Said.Count)
                   Assert.Equal(0, m.lbFiles.Items.Count)
                   Ui.Expect(Click("bOK"))
                   Ui.Expect(FileDialog("""" & dir & "/a.csv"" """ & dir & "/c.PNG"""))
                   Ui.Raise(m, "List_Click", m.lSelFiles)
                   screen = False
                   Ui.Expect(FileDialog("""" & dir & "/a.csv"" """ & dir & "/b.txt"""))
                   Ui.Raise(m, "List_Click", m.lSelFiles)
                   Assert.Equal({dir & "/a.csv", dir & "/b.txt"}, m.lbFiles.Items.Cast(Of String).ToArray)
                   m.lbFiles.SetSelected(0, True)
                   ' Delete removes only the selected entry, the first one here.
                   Ui.Raise(m, "lbFiles_KeyUp", m.lbFiles, New KeyEventArgs(Keys.Delete))
                   Assert.Equal({dir & "/b.txt"}, m.lbFiles.Items.Cast(Of String).ToArray)
                   Ui.Raise(m, "List_Click", m.lClear)
                   Assert.Equal(0, m.lbFiles.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub VerifyAllImportsChecksShowsAndExportsTheFiles()
        Dim dir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "dr-all")).FullName
        Dim csv As String = IO.Path.Combine(dir, "list.csv"), txt As String = IO.Path.Combine(dir, "list.txt"), out As String = IO.Path.Combine(dir, "out.csv")
        ' Each row tests ImportFiles: the header has no @ and is skipped, the quoted name keeps
        ' its comma through HasFieldsEnclosedInQuotes, the row without an address is skipped, and
        ' the one-field row gives an empty name.
        IO.File.WriteAllLines(csv, {"Name,Email", "Alice,alice@good.test", """Doe, Carol"",carol@good.test", "Nobody,", "bob@good.test"})
        ' Twenty more addresses, more than the free licence has room for after the other two
        ' files.
        IO.File.WriteAllLines(txt, Enumerable.Range(1, 20).Select(Function(i) "Tab " & i & vbTab & "t" & i & "@good.test"))
        IO.File.Delete(out)
        Ui.Run(Sub()
                   Dim m As Main = MainForm()
                   m.lbFiles.Items.Clear()
                   Ui.Expect(DialogResult.OK)
                   ' F9 with an empty file list only gives the message below.
                   Ui.Raise(m, "Me_KeyDown", m, New KeyEventArgs(Keys.F9))
                   Assert.Equal("Please select some email files first.", Ui.Said(0))
                   m.lbFiles.Items.AddRange({csv, IO.Path.GetFullPath("../../../data/addresses.xlsx"), txt})
                   ' exCols lists Email Address before Name, but Export follows the list's own
                   ' column order, so the header written is Name,Email Address,Result. BAD is not
                   ' in exResults, so BAD rows stay out of the file and, with exDel, in the list.
                   exWizard = True : exDel = True : exCols = "Email Address|Name|Result" : exResults = "OK|Server Not Found"
                   ' RECHECK is none of NeedCheck's cases, so Case Else checks every address again
                   ' instead of reusing the history table.
                   checkWay = "RECHECK"
                   Dim r As Result = My.MyProject.Forms.Result
                   Ui.Expect(DialogResult.OK)
                   ' Passes over every dialog until the Result status says Finished, which
                   ' ShowResult sets when the last check thread posts Nothing; the export click is
                   ' then posted to the form's thread instead of running inside this handler.
                   Ui.Expect(Function(f As Form, s As String) As Boolean
                                 If Not r.lStatus.Text.StartsWith("Finished") Then Return False
                                 r.BeginInvoke(New Action(Sub() Ui.Raise(r, "lExport_Click", r.lExport)))
                                 Return True
                             End Function)
                   ' exWizard is on, so lExport_Click first shows Options modally; closing it lets
                   ' the save dialog follow.
                   Ui.Expect(Function(f As Form, s As String) As Boolean
                                 If TypeOf f IsNot Options Then Return False
                                 f.Close()
                                 Return True
                             End Function)
                   Ui.Expect(FileDialog(out))
                   Ui.Expect(DialogResult.OK)
                   ' Closes whatever form comes next and answers True only for the Result form.
                   Ui.Expect(Function(f As Form, s As String) As Boolean
                                 f.Close()
                                 Return f Is r
                             End Function)
                   Ui.Raise(m, "Buttons_Click", m.lVirtual)
                   ' Said(1) is ImportFiles' message at the 21st address, after the F9 message.
                   Assert.Contains("up to 20 email addresses", Ui.Said(1))
                   Assert.Equal(20, r.tlv.Items.Count + 3)
                   ' The one-field row has an empty name, so its line starts with a comma; the
                   ' Server Not Found row comes from the workbook, a domain for which MailServers
                   ' found no host.
                   Assert.Equal({"Name,Email Address,Result", "Alice,alice@good.test,OK", ",bob@good.test,OK", "Xl Two,xl2@nomx.test,Server Not Found"}, IO.File.ReadAllLines(out))
                   ' The refused address stays first because Export neither wrote nor deleted it;
                   ' subitem 4 is the suggestion, Remove for a reply starting with 5.
                   Assert.Equal({"carol@good.test", "BAD", "Remove"}, {r.tlv.Items(0).SubItems(1).Text, r.tlv.Items(0).SubItems(2).Text, r.tlv.Items(0).SubItems(4).Text})
                   Assert.Equal("Doe, Carol", r.tlv.Items(0).Text)
                   Assert.Equal("t15@good.test", r.tlv.Items(16).SubItems(1).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionsSavesReloadsAndKeepsTheUnsupportedServers()
        Ui.Run(Sub()
                   Dim o As Options = My.MyProject.Forms.Options
                   o.Show()
                   Assert.Contains("yahoo.com (Predefined)", o.lbBS.Items.Cast(Of String))
                   Assert.True(o.rbNotOK.Checked)
                   ' Per the assertion below: cbImport off clears screen, rbDays with 90 gives
                   ' DAYS and pastDays, the unchecked first and checked sixth column give Email
                   ' Address|Last Check, and the fifth result row adds Checking Failed.
                   o.cbImport.Checked = False : o.rbDays.Checked = True : o.nudAgo.Value = 90 : o.nudThreads.Value = 4
                   o.clbCols.SetItemChecked(0, False) : o.clbCols.SetItemChecked(5, True)
                   o.lvResults.Items(4).Checked = True : o.cbDel.Checked = True : o.cbWizard.Checked = False
                   Ui.Expect(DialogResult.OK)
                   Ui.Raise(o, "lSave_Click", o.lSave)
                   Assert.Equal("False DAYS 90 4 Email Address|Last Check OK|Checking Failed True False",
                                String.Join(" ", screen, checkWay, pastDays, maxThreads, exCols, exResults, exDel, exWizard))
                   Assert.Equal("Your settings were saved successfully.", Ui.Said(0))
                   o = My.MyProject.Forms.Options
                   o.Show()
                   ' NumericUpDown.Value is Decimal, hence 90D and 4D; the form shown again reads
                   ' back the saved values.
                   Assert.Equal({False, True, 90D, 4D, True}, {o.cbImport.Checked, o.rbDays.Checked, o.nudAgo.Value, o.nudThreads.Value, o.clbCols.GetItemChecked(5)})

                   ' Answers for lAddBS_Click in order: an invalid name, a differently cased copy
                   ' of the predefined server, then a wildcard pattern that is accepted.
                   Ui.Expect(DialogResult.OK, "mail server!")
                   Ui.Expect(DialogResult.OK)
                   Ui.Expect(DialogResult.OK, "Yahoo.com")
                   Ui.Expect(DialogResult.OK)
                   Ui.Expect(DialogResult.OK, "*.mail.test")
                   Ui.Raise(o, "lAddBS_Click", o.lAddBS)
                   Assert.Contains("mail server! is an invalid email server", Ui.Said(2))
                   ' The duplicate is reported in lower case, so entries are compared without
                   ' regard to case.
                   Assert.Equal("yahoo.com already exists, please input another.", Ui.Said(4))
                   Assert.Contains("*.mail.test", servers)
                   ' The domain box.mail.test matches the pattern with Like, so CheckOne returns
                   ' OK before any DNS look-up.
                   Assert.Equal("OK", SelfService.CheckOne("x@box.mail.test")(0))
                   o.lbBS.SelectedItem = "yahoo.com (Predefined)"
                   Ui.Expect(DialogResult.OK)
                   Ui.Raise(o, "lDelBS_Click", o.lDelBS)
                   Assert.Equal("Cannot delete the predefined server.", Ui.Said(6))
                   o.lbBS.SelectedItem = "*.mail.test (User-defined)"
                   Ui.Expect(DialogResult.Yes)
                   Ui.Raise(o, "lbBS_KeyUp", o.lbBS, New KeyEventArgs(Keys.Delete))
                   Assert.DoesNotContain("*.mail.test", servers)
                   ' Count puts its WHERE text into the SQL as given, so the pattern is quoted
                   ' here.
                   Assert.Equal(0, ss.Count("badservers", "servers = '*.mail.test'"))
                   Assert.DoesNotContain("*.mail.test (User-defined)", o.lbBS.Items.Cast(Of String))

                   ' The save below stores the defaults: screen on, NOT_OK, 60 days, 19 threads,
                   ' Name and Email Address, only OK exported, no deletion, wizard on.
                   Ui.Raise(o, "lReset_Click", o.lReset)
                   Ui.Expect(DialogResult.OK)
                   Ui.Raise(o, "lSave_Click", o.lSave)
                   Assert.Equal("True NOT_OK 60 19 Name|Email Address OK False True",
                                String.Join(" ", screen, checkWay, pastDays, maxThreads, exCols, exResults, exDel, exWizard))
               End Sub)
    End Sub

    <Fact>
    Public Sub LicenceMenuPurchasesRefusesAMadeUpKeyAndRetrieves()
        Ui.Run(Sub()
                   Dim m As Main = MainForm()
                   ' Answers in order: the made-up key, the refusal message, then an empty key
                   ' that ends the prompting; three messages in all.
                   Ui.Expect(DialogResult.OK, "MADE-UP-KEY-1234")
                   Ui.Expect(DialogResult.OK)
                   Ui.Expect(DialogResult.OK, "")
                   Ui.Raise(m, "cmsLicense_ItemClicked", m.cmsLicense, New ToolStripItemClickedEventArgs(m.tsmiLInput))
                   Assert.Equal("Please input the correct license key.", Ui.Said(1))
                   Assert.Equal(3, Ui.Said.Count)
                   ' VerifyKey sets licenseType only on a YES answer, so a refused key leaves it
                   ' and the saved key empty.
                   Assert.Equal("", licenseType)
                   Assert.Equal("", My.MySettings.Default.key)
                   Ui.Raise(m, "cmsLicense_ItemClicked", m.cmsLicense, New ToolStripItemClickedEventArgs(m.tsmiLBuy))
                   Ui.Raise(m, "Buttons_Click", m.lLicType)
                   Ui.Raise(m, "cmsLicense_ItemClicked", m.cmsLicense, New ToolStripItemClickedEventArgs(m.tsmiLRetrieve))
                   ' Buy and the licence label both open the purchase page and Retrieve opens the
                   ' support page's key section, so three lines are expected, compared after
                   ' sorting.
                   Assert.True(Ui.WaitFor(Function() IO.File.ReadAllLines(Ui.Explorer).Length = 3))
                   Assert.Equal({"http://www.obvinex.example/purchase.html", "http://www.obvinex.example/purchase.html", "http://www.obvinex.example/support.html#key"}, IO.File.ReadAllLines(Ui.Explorer).OrderBy(Function(l) l))
               End Sub)
    End Sub

    <Fact>
    Public Sub MoreMenuSupportSamplesReportAndLatestVersion()
        Ui.Run(Sub()
                   Dim m As Main = MainForm()
                   Dim more = Sub(item As ToolStripItem) Ui.Raise(m, "cmsMore_ItemClicked", m.cmsMore, New ToolStripItemClickedEventArgs(item))
                   Ui.Expect(Function(f As Form, s As String) As Boolean
                                 Dim ie As ImportExamples = TryCast(f, ImportExamples)
                                 ' In view mode the layout window shows only its OK button,
                                 ' captioned Close; the handler presses it.
                                 If ie IsNot Nothing AndAlso Not ie.bCancel.Visible AndAlso ie.bOK.Text = "Close" Then ie.bOK.PerformClick()
                                 Return ie IsNot Nothing
                             End Function)
                   more(m.tsmiView)
                   ' Both Tags are empty again afterwards, so the next selection shows the window
                   ' with OK and Cancel.
                   Assert.Equal("", m.tsmiView.Owner.Tag & My.MyProject.Forms.ImportExamples.Tag)
                   Assert.False(My.MyProject.Forms.ImportExamples.Visible)
                   Ui.Expect(DialogResult.OK)
                   more(m.tsmiReport)
                   Assert.Contains("unsupported email server", Ui.Said(1))
                   Assert.Equal("support@obvinex.example", Clipboard.GetText)
                   Ui.Expect(DialogResult.OK)
                   more(m.tsmiLatest)
                   Assert.Equal("Checking the latest version, please wait...", m.lProgress.Text)
                   ' Version.ToString(2) gives 4.2 and Build formatted "000" gives 074 for build
                   ' 74; the revision is left out of the comparison with the service's version.
                   Assert.Equal("Dr Email Verifier 4.2 (Build 074) is the latest version.", Ui.Said(2))
                   more(m.tsmiSupport)
                   Assert.True(Ui.WaitFor(Function() IO.File.ReadAllText(Ui.Explorer).Length > 0))
                   Assert.Equal("http://www.obvinex.example/support.html", IO.File.ReadAllText(Ui.Explorer).Trim)
               End Sub)
    End Sub

    <Fact>
    Public Sub WebLinksOpenTheirAddressesThroughExplorer()
        Ui.Run(Sub()
                   Dim m As Main = MainForm()
                   ' Eight links plus F1 help give nine pages: the home page three times, the
                   ' tutorial twice.
                   For Each link As Control In {m.lLogo, m.lEFN, m.lHome, m.lHelp, m.lRecomm, m.lFB, m.lTwitter, m.lGP}
                       Ui.Raise(m, "Buttons_Click", link)
                   Next
                   Ui.Raise(m, "Me_HelpRequested", m, New HelpEventArgs(Drawing.Point.Empty))
                   Assert.True(Ui.WaitFor(Function() IO.File.ReadAllLines(Ui.Explorer).Length = 9))
                   ' An ordinal sort compares by character code, so the expected order does not
                   ' depend on the culture.
                   Assert.Equal({"http://www.obvinex.example/", "http://www.obvinex.example/", "http://www.obvinex.example/", "http://www.obvinex.example/#recommend",
                                 "http://www.obvinex.example/tutorial.html", "http://www.obvinex.example/tutorial.html", "https://plus.google.com/100000000000000000000",
                                 "https://twitter.com/obvinex", "https://www.facebook.com/obvinex"},
                                IO.File.ReadAllLines(Ui.Explorer).OrderBy(Function(l) l, StringComparer.Ordinal))
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsVersionCopyrightFreeLicenceAndItsLogoOpensTheHomePage()
        Ui.Run(Sub()
                   Dim a As About = My.MyProject.Forms.About
                   a.Show()
                   ' The free-licence line repeats ImportFiles' cap of 20 addresses.
                   Assert.Equal({"Version 4.2 (Build 074)", "Copyright " & ChrW(&HA9) & " 2010-2013 PRODUCT-HOME.EXAMPLE. All rights reserved.", "Free License", "You can only import up to 20 email addresses per time."},
                                {a.lVer.Text, a.lCopyright.Text, a.lLicenseType.Text, a.lCUName.Text})
                   Ui.Raise(a, "Pictures_Click", a.pbProdLogo)
                   a.Close()
                   Assert.True(Ui.WaitFor(Function() IO.File.ReadAllText(Ui.Explorer).Length > 0))
                   Assert.Equal("http://www.product-home.example/", IO.File.ReadAllText(Ui.Explorer).Trim)
               End Sub)
    End Sub

End Class
