''' <summary>
''' The program-wide values: paths, the database, the settings read by SelfService.ReadSettings
''' and the licence type that VerifyKey sets.
''' </summary>
Module Declarer

    Public startPath As String = ""
    Public ss As New TSSIFL.Db
    Public ov As TSSIFL.Utility.OV
    Public licenseType As String = ""

    ' Options' choices, as SelfService.ReadSettings loads them.
    Public screen As Boolean
    Public exResults As String = ""
    Public exCols As String = ""
    Public exDel As Boolean
    Public exWizard As Boolean
    Public checkWay As String = ""
    Public pastDays As Integer
    Public maxThreads As Integer

    ' The unsupported email servers, in lower case; * is the wildcard.
    Public servers As New List(Of String)

End Module
