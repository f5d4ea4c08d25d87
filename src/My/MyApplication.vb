' Handles application startup and shutdown. Startup finds the install folder, copies the SQLite
' assembly that matches the OS bitness, opens the database through ss, builds ov over it, reads
' settings and checks the key, then starts a background version check. Shutdown disconnects ss.
Imports My
Imports TSSIFL.Db


Namespace My

    Partial Class MyApplication

        Private Sub Me_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown

            ' Errors are suppressed unless the folder path ends in "Debug", so they still surface
            ' in debug builds.
            If Not startPath Like "*Debug" Then
                On Error Resume Next
            End If


            ss.Disconnect()

        End Sub

        Private Sub Me_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            On Error Resume Next
           

            startPath = AppDomain.CurrentDomain.BaseDirectory

            ' Drops the trailing separator so later "\name" joins give one backslash, e.g.
            ' "C:\App\" becomes "C:\App".
            startPath = startPath.Substring(0, startPath.Length - 1)


            Dim p As String = Nothing


            ' This variable is defined only on 64-bit Windows, so a null or empty value selects
            ' the 32-bit DLL.
            p = Environment.GetEnvironmentVariable("ProgramFiles(x86)")

            If p Is Nothing Then
                FileIO.FileSystem.CopyFile(startPath + "\System.Data.SQLite.32.dll", startPath + "\System.Data.SQLite.dll", True)

            ElseIf p.Length > 0 Then
                FileIO.FileSystem.CopyFile(startPath + "\System.Data.SQLite.64.dll", startPath + "\System.Data.SQLite.dll", True)
            Else
                FileIO.FileSystem.CopyFile(startPath + "\System.Data.SQLite.32.dll", startPath + "\System.Data.SQLite.dll", True)

            End If


            ' The thread is created here but started only after settings and the key are loaded.
            Dim t As New Threading.Thread(AddressOf CheckLatestVerOnStartup)


            With ss
                .DbFile = startPath + "\drev.db"
                .DbPwd = "<db-password>"

                ' A failed connect shows a message and ends the process.
                If Not .Connect() Then

                    MsgBox("Application database file was lost or broken, please check the following file:" + vbCrLf + .DbFile + vbCrLf + "Dr Email Verifier will stop execution immediately!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground)
                    End
                End If
            End With


            ov = New TSSIFL.Utility.OV(ss, Nothing, "")

            ReadSettings()

            VerifyKey(My.Settings.key, licenseType)


            t.Start()


        End Sub


        Private Sub CheckLatestVerOnStartup()


            If Not startPath Like "*Debug" Then
                On Error Resume Next
            End If

            CheckLatestVer(True)


        End Sub


    End Class

End Namespace
