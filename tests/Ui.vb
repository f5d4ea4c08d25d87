Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one UI thread behind the program's own startup, and answers the dialogs the
''' code opens: each answer takes the next dialog and says what it read and pressed.
''' </summary>
Module Ui

    Private ctl As Control
    Private answers As New List(Of Func(Of Form, String, Boolean))
    Public Said As New List(Of String)
    Private unexpected As Form, since As Date
    Public ReadOnly Explorer As String = IO.Path.GetTempFileName
    Public ReadOnly Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>
    ''' Runs My.Application's Startup, as the program starts, with the stand-ins' settings. The
    ''' test domain's base folder gets the closing separator that the program's own has.
    ''' </summary>
    Public Sub Startup()
        Dim setup As AppDomainSetup = CType(GetType(AppDomain).GetProperty("SetupInformationNoCopy", Flags).GetValue(AppDomain.CurrentDomain), AppDomainSetup)
        If Not setup.ApplicationBase.EndsWith("/") Then setup.ApplicationBase &= "/"
        My.MySettings.Default.Item("webService") = "http://127.0.0.1:8765/"
        My.MySettings.Default.Item("dnsServer") = "127.0.0.1:5300"
        GetType(My.MyApplication).GetMethod("Me_Startup", Flags).Invoke(My.MyProject.Application, New Object() {Nothing, Nothing})
    End Sub

    Public Sub Run(ByVal action As Action)
        If ctl Is Nothing Then
            Environment.SetEnvironmentVariable("PATH", IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs")) & ":" & Environment.GetEnvironmentVariable("PATH"))
            Environment.SetEnvironmentVariable("EXPLORER_LOG", Explorer)
            Dim ready As New ManualResetEvent(False)
            Dim th As New Thread(Sub()
                                     ctl = New Control
                                     ctl.CreateControl()
                                     Dim timer As New Windows.Forms.Timer With {.Interval = 100}
                                     AddHandler timer.Tick, AddressOf Answer
                                     timer.Start()
                                     ready.Set()
                                     Application.Run()
                                 End Sub)
            th.SetApartmentState(ApartmentState.STA)
            th.IsBackground = True
            th.Start()
            ready.WaitOne()
            ctl.Invoke(New Action(AddressOf Startup))
        End If
        Said.Clear()
        answers.Clear()
        ctl.Invoke(New Action(AddressOf SelfService.ReadSettings))
        IO.File.WriteAllText(Explorer, "")
        Dim err As Exception = Nothing
        ctl.Invoke(New Action(Sub()
                                  Try
                                      action()
                                  Catch ex As Exception
                                      err = ex
                                  End Try
                              End Sub))
        If err IsNot Nothing Then Throw New TargetInvocationException(err)
    End Sub

    ''' <summary>Answers the next dialog with handler, which gets the dialog and its text.</summary>
    Public Sub Expect(ByVal handler As Func(Of Form, String, Boolean))
        SyncLock answers
            answers.Add(handler)
        End SyncLock
    End Sub

    ''' <summary>Closes the next message or input box with result, after typing text into its text box.</summary>
    Public Sub Expect(ByVal result As DialogResult, Optional ByVal text As String = Nothing)
        Expect(Function(f, s)
                   If f.GetType.Assembly Is GetType(Main).Assembly Then Return False
                   If text IsNot Nothing Then f.Controls.OfType(Of TextBox).First.Text = text
                   f.DialogResult = result
                   Return True
               End Function)
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        Dim dialogs As Form() = Application.OpenForms.Cast(Of Form).Where(Function(d) d.Visible AndAlso d.Modal).ToArray
        If dialogs.Length = 0 Then Return
        Dim f As Form = dialogs.Last
        Dim text As String = CStr(If(f.GetType.GetField("msgbox_text", Flags)?.GetValue(f), String.Join(vbLf, f.Controls.OfType(Of Label).Select(Function(l) l.Text))))
        ' A dialog that no answer takes in fifteen seconds is closed: its test fails instead of hanging.
        If f IsNot unexpected Then unexpected = f : since = Date.Now
        If Date.Now.Subtract(since).TotalSeconds > 15 Then
            Said.Add("UNEXPECTED: " & text)
            f.Invoke(New Action(Sub() f.DialogResult = DialogResult.Cancel))
            Return
        End If
        SyncLock answers
            If answers.Count = 0 Then Return
            ' The handler leaves the queue while it runs, so that the dialogs it opens get the next ones.
            Dim handler As Func(Of Form, String, Boolean) = answers(0)
            answers.RemoveAt(0)
            f.Invoke(New Action(Sub()
                                    If handler(f, text) Then
                                        Said.Add(text)
                                    Else
                                        answers.Insert(0, handler)
                                    End If
                                End Sub))
        End SyncLock
    End Sub

    ''' <summary>Waits, letting the UI work, until done is true or the time runs out.</summary>
    Public Function WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 30) As Boolean
        Dim t As Date = Date.Now.AddSeconds(seconds)
        Do Until done() OrElse Date.Now > t
            Application.DoEvents()
            Thread.Sleep(50)
        Loop
        Return done()
    End Function

    ''' <summary>Calls a private handler of a form, as its control's event would.</summary>
    Public Sub Raise(ByVal form As Form, ByVal handler As String, ByVal sender As Object, Optional ByVal e As EventArgs = Nothing)
        form.GetType.GetMethod(handler, Flags).Invoke(form, New Object() {sender, If(e, EventArgs.Empty)})
    End Sub

End Module
