Namespace TSSIFL.Utility

    ''' <summary>
    ''' The application settings, kept as name and value rows in the appsettings table of a Db.
    ''' </summary>
    Public Class OV

        Private db As Db
        Private prefix As String

        ''' <param name="db">The database that holds the appsettings table.</param>
        ''' <param name="owner">Nothing: the application's settings, the only ones the program keeps.</param>
        ''' <param name="prefix">Put before every name, so that several owners can share the table.</param>
        Public Sub New(ByVal db As Db, ByVal owner As Object, ByVal prefix As String)
            Me.db = db
            Me.prefix = prefix
        End Sub

        ''' <summary>The stored value, or an empty string when the name has none.</summary>
        Public Function GetAppSetting(ByVal name As String) As String
            Using dr As SQLite.SQLiteDataReader = db.RetrieveSet("SELECT value FROM appsettings WHERE name = ?", prefix & name)
                If dr.Read Then Return dr.GetValue(0).ToString
            End Using
            Return ""
        End Function

        Public Sub SetAppSetting(ByVal name As String, ByVal value As String)
            db.Modify("INSERT OR REPLACE INTO appsettings(name, value) VALUES (?, ?)", prefix & name, value)
        End Sub

    End Class

    Public Class General

        ''' <summary>True when s equals one of the strings.</summary>
        Public Shared Function InStrings(ByVal s As String, ByVal strings() As String) As Boolean
            Return Array.IndexOf(strings, s) >= 0
        End Function

    End Class

End Namespace
