Imports TSSIFL
Imports TSSIFL.Net.Mail

''' <summary>The rules, branches and error paths that the jobs rest on.</summary>
Public Class RuleTests

    ''' <summary>
    ''' Connect is tried three times on one Db object. The right settings succeed, then a wrong
    ''' password fails, then a missing file fails with the right password put back, so each false
    ''' result has a single cause.
    ''' </summary>
    <Fact>
    Public Sub ConnectRefusesAMissingFileAndAWrongPassword()
        Ui.Run(Sub()
                   Dim db As New Db With {.DbFile = ss.DbFile, .DbPwd = ss.DbPwd}
                   Assert.True(db.Connect())
                   db.Disconnect()
                   db.DbPwd = "not the password"
                   Assert.False(db.Connect())
                   db.DbFile = ss.DbFile & ".missing"
                   ' The password is restored so that only the missing file can make this Connect
                   ' fail.
                   db.DbPwd = ss.DbPwd
                   Assert.False(db.Connect())
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckEmailAddressTakesOnlyWellFormedAddresses()
        ' Each address is also the assertion message, so a failure names the address that was
        ' judged wrongly.
        For Each good As String In {"a@b.co", "first.last+tag@mail.example.com", "o'neil@x-y.org"}
            Assert.True(TMailMessage.CheckEmailAddress(good), good)
        Next
        ' The bad list covers an empty string, a domain without a dot, an empty local part, a
        ' doubled @, doubled and leading dots, a space, a domain starting with a hyphen and a
        ' one-letter top-level domain.
        For Each bad As String In {"", "a@b", "@b.com", "a@@b.com", "a..b@c.com", ".a@b.com", "a b@c.com", "a@-b.com", "a@b.c"}
            Assert.False(TMailMessage.CheckEmailAddress(bad), bad)
        Next
    End Sub

    <Fact>
    Public Sub CheckOneTellsRefusedMissingAndSilentServersAndMalformedAddresses()
        Ui.Run(Sub()
                   ' CheckOne returns a string array. These tests read the verdict at index 0, the
                   ' suggestion at 2 and the server's reply or name at 3; a refusing server's 550
                   ' reply shows at index 3.
                   Dim r() As String = SelfService.CheckOne("carol@good.test")
                   Assert.Equal({"BAD", "Remove"}, {r(0), r(2)})
                   Assert.Contains("< 550", r(3))
                   r = SelfService.CheckOne("x@nomx.test")
                   Assert.Equal({"Server Not Found", ""}, {r(0), r(3)})
                   r = SelfService.CheckOne("x@silent.test")
                   Assert.Equal({"Checking Failed", "Recheck"}, {r(0), r(2)})
                   Assert.Contains("mx.silent.test", r(3))
                   ' A malformed address gets BAD with an empty index 3, as an address whose
                   ' domain has no server gets an empty index 3 too.
                   r = SelfService.CheckOne("x@@good.test")
                   Assert.Equal({"BAD", ""}, {r(0), r(3)})
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckWayDecidesWhichHistoryIsCheckedAgain()
        Ui.Run(Sub()
                   Dim r As Result = My.MyProject.Forms.Result
                   Dim recent As Date = Date.Now.AddDays(-3), old As Date = Date.Now.AddDays(-61)
                   ' need sets the shared checkWay before each call, so one Result form is asked
                   ' under every way with a stored result, suggestion and last check date.
                   Dim need = Function(way As String, result As String, suggestion As String, last As Date)
                                  checkWay = way
                                  Return r.NeedCheck(result, suggestion, last)
                              End Function
                   ' USE_OLD skips even an old Recheck row, while RECHECK takes even a recent OK
                   ' row.
                   Assert.False(need("USE_OLD", "BAD", "Recheck", old))
                   Assert.True(need("RECHECK", "OK", "", recent))
                   Assert.False(need("NOT_OK", "OK", "", old))
                   Assert.True(need("NOT_OK", "Checking Failed", "Recheck", recent))
                   ' With pastDays at 60, an OK row last checked 61 days ago is checked again, but
                   ' a BAD row checked 3 days ago is not.
                   pastDays = 60
                   Assert.False(need("DAYS", "BAD", "Remove", recent))
                   Assert.True(need("DAYS", "OK", "", old))
                   ' ONLY_RECHECK takes a recent Recheck row and skips an old Remove row.
                   Assert.True(need("ONLY_RECHECK", "Checking Failed", "Recheck", recent))
                   Assert.False(need("ONLY_RECHECK", "BAD", "Remove", old))
               End Sub)
    End Sub

    <Fact>
    Public Sub ReadRowsSplitsEachKindOfFile()
        Dim dir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "dr-rows")).FullName
        Dim other As String = IO.Path.Combine(dir, "list.dat")
        IO.File.WriteAllLines(other, {"Ann;ann@good.test", "bob@good.test"})
        Ui.Run(Sub()
                   Dim r As Result = My.MyProject.Forms.Result
                   ' list.dat gets an input box for its separator. Typing ";" splits the first
                   ' line into two fields and leaves the line without one as a single field.
                   Ui.Expect(DialogResult.OK, ";")
                   Assert.Equal({"Ann|ann@good.test", "bob@good.test"}, r.ReadRows(other).Select(Function(f) String.Join("|", f)))
                   Assert.Contains("list.dat", Ui.Said(0))
                   ' Cancelling the separator prompt gives no rows.
                   Ui.Expect(DialogResult.Cancel)
                   Assert.Empty(r.ReadRows(other))
                   ' The workbook's header row comes back as a row, and a row with an empty
                   ' address cell ends in an empty field.
                   Assert.Equal({"Name|Email", "Xl One|xl1@good.test", "Xl Two|xl2@nomx.test", "No address here|"},
                                r.ReadRows(IO.Path.GetFullPath("../../../data/addresses.xlsx")).Select(Function(f) String.Join("|", f)))
               End Sub)
    End Sub

    <Fact>
    Public Sub LatestVersionOffersTheDownloadOrSaysItCouldNotCheck()
        Dim dir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "dr-web")).FullName
        ' The trailing line feed must not reach the message, which expects "4.3.1 is available" in
        ' one piece.
        IO.File.WriteAllText(IO.Path.Combine(dir, "latest.txt"), "4.3.1" & vbLf)
        Ui.Run(Sub()
                   Try
                       My.MySettings.Default.Item("webService") = "file://" & dir & "/"
                       Ui.Expect(DialogResult.Yes)
                       SelfService.CheckLatestVer(True)
                       Assert.Contains("A new version 4.3.1 is available", Ui.Said(0))
                       ' Pressing Yes opens the download page, whose address the explorer on PATH
                       ' writes to the Explorer file. The test polls because the write may land
                       ' later.
                       Assert.True(Ui.WaitFor(Function() IO.File.ReadAllText(Ui.Explorer).Length > 0))
                       Assert.Equal("http://www.obvinex.example/download.html", IO.File.ReadAllText(Ui.Explorer).Trim)
                       ' Nothing answers on loopback port 9. With True the failure stays silent,
                       ' so Said keeps one entry; with False it is reported in an OK box.
                       My.MySettings.Default.Item("webService") = "http://127.0.0.1:9/"
                       SelfService.CheckLatestVer(True)
                       Assert.Equal(1, Ui.Said.Count)
                       Ui.Expect(DialogResult.OK)
                       SelfService.CheckLatestVer(False)
                       Assert.Contains("Could not check the latest version", Ui.Said(1))
                   Finally
                       ' The address that Ui.Startup sets is put back, since the settings outlive
                       ' this test.
                       My.MySettings.Default.Item("webService") = "http://127.0.0.1:8765/"
                   End Try
               End Sub)
    End Sub

End Class
