Imports System.Data.SQLite

Namespace TSSIFL

    ''' <summary>
    ''' The program's encrypted SQLite database: one connection from Connect to Disconnect.
    ''' Values are passed to RetrieveSet and Modify as ? parameters, in order.
    ''' </summary>
    Public Class Db

        Public DbFile As String
        Public DbPwd As String
        Private cn As SQLiteConnection

        ''' <summary>
        ''' Opens DbFile with DbPwd and reads its schema, so that a missing file, a wrong password
        ''' or a broken file all give False.
        ''' </summary>
        Public Function Connect() As Boolean
            Dim file As String = DbFile.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If Not IO.File.Exists(file) Then Return False
            Try
                Dim csb As New SQLiteConnectionStringBuilder
                csb.DataSource = file
                csb.Password = DbPwd
                cn = New SQLiteConnection(csb.ToString)
                cn.Open()
                Using cmd As New SQLiteCommand("SELECT COUNT(*) FROM sqlite_master", cn)
                    cmd.ExecuteScalar()
                End Using
                Return True
            Catch ex As Exception
                Disconnect()
                Return False
            End Try
        End Function

        Public Sub Disconnect()
            If cn IsNot Nothing Then cn.Close() : cn = Nothing
        End Sub

        Private Function Command(ByVal sql As String, ByVal values() As Object) As SQLiteCommand
            Dim cmd As New SQLiteCommand(sql, cn)
            For Each v As Object In values
                cmd.Parameters.Add(New SQLiteParameter With {.Value = v})
            Next
            Return cmd
        End Function

        Public Function RetrieveSet(ByVal sql As String, ByVal ParamArray values() As Object) As SQLiteDataReader
            Return Command(sql, values).ExecuteReader()
        End Function

        Public Function Count(ByVal table As String, ByVal where As String) As Integer
            Return CInt(Command("SELECT COUNT(*) FROM " & table & " WHERE " & where, New Object() {}).ExecuteScalar())
        End Function

        Public Function Modify(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            Return Command(sql, values).ExecuteNonQuery()
        End Function

    End Class

End Namespace
