Public Class About

    Private Sub LoadLicense()
        ' Unless startPath ends with "Debug", runtime errors are skipped and execution resumes at
        ' the next statement.
        If Not startPath Like "*Debug" Then On Error Resume Next
        If licenseType.Length > 0 Then
            ' Any non-empty code other than "SG" or "TM" becomes "Enterprise"; for example "TM"
            ' gives "Team License".
            lLicenseType.Text = IIf(licenseType = "SG", "Single", IIf(licenseType = "TM", "Team", "Enterprise")).ToString & " License"
            lLicensed.Text = "This product is licensed to"
            lCUName.Text = My.Settings.user
            lCUName.ForeColor = System.Drawing.Color.Blue
        Else
            ' An empty licenseType shows the free-tier limit in red instead of a user name.
            lLicenseType.Text = "Free License"
            lLicensed.Text = "Free License"
            lCUName.Text = "You can only import up to 20 email addresses per time."
            lCUName.ForeColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub Pictures_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbProdLogo.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Passes the quoted address to explorer, which hands it to the system's default handler.
        Shell("explorer ""http://www.product-home.example/""", vbNormalFocus)
    End Sub


    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not startPath Like "*Debug" Then On Error Resume Next

        lVer.Text = "Version 4.2 (Build 074)"
        lCopyright.Text = "Copyright " & Chr(&HA9) & " 2010-2013 PRODUCT-HOME.EXAMPLE. All rights reserved."
        LoadLicense()
    End Sub

End Class
