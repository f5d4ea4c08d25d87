''' <summary>
''' The layout of the files the program reads. Before the file dialog, OK goes on and Cancel
''' stops; with Tag "VIEW" (More menu) it only shows them, with one button that closes it.
''' </summary>
Public Class ImportExamples

    Private Sub Me_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        If Not Visible Then Return
        Dim view As Boolean = CStr(Tag) = "VIEW"
        bCancel.Visible = Not view
        bOK.Text = IIf(view, "Close", "OK").ToString
    End Sub

End Class
