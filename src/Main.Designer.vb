<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.cmsMore = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiView = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLatest = New System.Windows.Forms.ToolStripMenuItem()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.lEFN = New System.Windows.Forms.Label()
        Me.lOpt = New System.Windows.Forms.Label()
        Me.lClear = New System.Windows.Forms.Label()
        Me.lRemove = New System.Windows.Forms.Label()
        Me.lSelFiles = New System.Windows.Forms.Label()
        Me.lLicense = New System.Windows.Forms.Label()
        Me.lFB = New System.Windows.Forms.Label()
        Me.lSingle = New System.Windows.Forms.Label()
        Me.lHome = New System.Windows.Forms.Label()
        Me.lTwitter = New System.Windows.Forms.Label()
        Me.lLogo = New System.Windows.Forms.Label()
        Me.lGP = New System.Windows.Forms.Label()
        Me.lHelp = New System.Windows.Forms.Label()
        Me.lMore = New System.Windows.Forms.Label()
        Me.lRecomm = New System.Windows.Forms.Label()
        Me.lAbout = New System.Windows.Forms.Label()
        Me.lVerify = New System.Windows.Forms.Label()
        Me.lProgress = New System.Windows.Forms.Label()
        Me.pBanner = New System.Windows.Forms.Panel()
        Me.lLicType = New System.Windows.Forms.Label()
        Me.ilTV = New System.Windows.Forms.ImageList(Me.components)
        Me.lDrives = New System.Windows.Forms.Label()
        Me.lVirtual = New System.Windows.Forms.Label()
        Me.cmsLicense = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiLBuy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLInput = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLRetrieve = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbEA = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbFiles = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmsMore.SuspendLayout()
        Me.pBanner.SuspendLayout()
        Me.cmsLicense.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmsMore
        '
        Me.cmsMore.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmsMore.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSupport, Me.tsmiView, Me.tsmiReport, Me.tsmiLatest})
        Me.cmsMore.Name = "cms"
        Me.cmsMore.Size = New System.Drawing.Size(269, 92)
        '
        'tsmiSupport
        '
        Me.tsmiSupport.Name = "tsmiSupport"
        Me.tsmiSupport.Size = New System.Drawing.Size(268, 22)
        Me.tsmiSupport.Text = "Request Support"
        '
        'tsmiView
        '
        Me.tsmiView.Name = "tsmiView"
        Me.tsmiView.Size = New System.Drawing.Size(268, 22)
        Me.tsmiView.Text = "View Sample Files && Screenshots"
        '
        'tsmiReport
        '
        Me.tsmiReport.Name = "tsmiReport"
        Me.tsmiReport.Size = New System.Drawing.Size(268, 22)
        Me.tsmiReport.Text = "Report Unsupported Email Server"
        '
        'tsmiLatest
        '
        Me.tsmiLatest.Name = "tsmiLatest"
        Me.tsmiLatest.Size = New System.Drawing.Size(268, 22)
        Me.tsmiLatest.Text = "Check Latest Version"
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'lEFN
        '
        Me.lEFN.AutoSize = True
        Me.lEFN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lEFN.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lEFN.ForeColor = System.Drawing.Color.White
        Me.lEFN.Location = New System.Drawing.Point(73, 18)
        Me.lEFN.Name = "lEFN"
        Me.lEFN.Size = New System.Drawing.Size(252, 27)
        Me.lEFN.TabIndex = 0
        Me.lEFN.Text = "Dr Email Verifier vX.X"
        Me.tt.SetToolTip(Me.lEFN, "Product Homepage")
        '
        'lOpt
        '
        Me.lOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.lOpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lOpt.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lOpt.ForeColor = System.Drawing.Color.White
        Me.lOpt.Image = Global.My.Resources.Resources.opt32
        Me.lOpt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lOpt.Location = New System.Drawing.Point(2, 382)
        Me.lOpt.Name = "lOpt"
        Me.lOpt.Size = New System.Drawing.Size(82, 32)
        Me.lOpt.TabIndex = 169
        Me.lOpt.Text = "Options"
        Me.lOpt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lOpt, "Displays and Sets Your Settings")
        '
        'lClear
        '
        Me.lClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lClear.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lClear.ForeColor = System.Drawing.Color.White
        Me.lClear.Image = Global.My.Resources.Resources.cls32
        Me.lClear.Location = New System.Drawing.Point(305, 166)
        Me.lClear.Name = "lClear"
        Me.lClear.Size = New System.Drawing.Size(32, 32)
        Me.lClear.TabIndex = 168
        Me.lClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lClear, "Clears Current Listing")
        '
        'lRemove
        '
        Me.lRemove.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lRemove.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lRemove.ForeColor = System.Drawing.Color.White
        Me.lRemove.Image = Global.My.Resources.Resources.del32
        Me.lRemove.Location = New System.Drawing.Point(271, 166)
        Me.lRemove.Name = "lRemove"
        Me.lRemove.Size = New System.Drawing.Size(32, 32)
        Me.lRemove.TabIndex = 167
        Me.lRemove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lRemove, "Removes the Selected File(s) <Del>")
        '
        'lSelFiles
        '
        Me.lSelFiles.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lSelFiles.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lSelFiles.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lSelFiles.ForeColor = System.Drawing.Color.White
        Me.lSelFiles.Image = Global.My.Resources.Resources.more32
        Me.lSelFiles.Location = New System.Drawing.Point(237, 166)
        Me.lSelFiles.Name = "lSelFiles"
        Me.lSelFiles.Size = New System.Drawing.Size(32, 32)
        Me.lSelFiles.TabIndex = 166
        Me.lSelFiles.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lSelFiles, "Selects Email Addresses Files (csv/txt/xls/xlsx)")
        '
        'lLicense
        '
        Me.lLicense.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.lLicense.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lLicense.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLicense.ForeColor = System.Drawing.Color.White
        Me.lLicense.Image = Global.My.Resources.Resources.license32
        Me.lLicense.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lLicense.Location = New System.Drawing.Point(86, 382)
        Me.lLicense.Name = "lLicense"
        Me.lLicense.Size = New System.Drawing.Size(81, 32)
        Me.lLicense.TabIndex = 158
        Me.lLicense.Text = "License"
        Me.lLicense.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lLicense, "Gets Your License")
        '
        'lFB
        '
        Me.lFB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lFB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lFB.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lFB.ForeColor = System.Drawing.Color.White
        Me.lFB.Image = Global.My.Resources.Resources.facebook32
        Me.lFB.Location = New System.Drawing.Point(460, 382)
        Me.lFB.Name = "lFB"
        Me.lFB.Size = New System.Drawing.Size(32, 32)
        Me.lFB.TabIndex = 156
        Me.lFB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lFB, "Finds Us on facebook")
        '
        'lSingle
        '
        Me.lSingle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lSingle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lSingle.Font = New System.Drawing.Font("Tahoma", 17.0!, System.Drawing.FontStyle.Bold)
        Me.lSingle.ForeColor = System.Drawing.Color.White
        Me.lSingle.Image = Global.My.Resources.Resources.verify32
        Me.lSingle.Location = New System.Drawing.Point(528, 100)
        Me.lSingle.Name = "lSingle"
        Me.lSingle.Size = New System.Drawing.Size(32, 32)
        Me.lSingle.TabIndex = 163
        Me.lSingle.Tag = "Ready!"
        Me.lSingle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lSingle, "Verifies the Typed Email Address <Enter>")
        '
        'lHome
        '
        Me.lHome.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lHome.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lHome.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lHome.ForeColor = System.Drawing.Color.White
        Me.lHome.Image = Global.My.Resources.Resources.home32
        Me.lHome.Location = New System.Drawing.Point(169, 382)
        Me.lHome.Name = "lHome"
        Me.lHome.Size = New System.Drawing.Size(32, 32)
        Me.lHome.TabIndex = 157
        Me.lHome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lHome, "Product Homepage")
        '
        'lTwitter
        '
        Me.lTwitter.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lTwitter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lTwitter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTwitter.ForeColor = System.Drawing.Color.White
        Me.lTwitter.Image = Global.My.Resources.Resources.twitter32
        Me.lTwitter.Location = New System.Drawing.Point(494, 382)
        Me.lTwitter.Name = "lTwitter"
        Me.lTwitter.Size = New System.Drawing.Size(32, 32)
        Me.lTwitter.TabIndex = 156
        Me.lTwitter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lTwitter, "Finds Us on Twitter")
        '
        'lLogo
        '
        Me.lLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lLogo.Image = Global.My.Resources.Resources.logo64
        Me.lLogo.Location = New System.Drawing.Point(0, 0)
        Me.lLogo.Name = "lLogo"
        Me.lLogo.Size = New System.Drawing.Size(64, 64)
        Me.lLogo.TabIndex = 1
        Me.tt.SetToolTip(Me.lLogo, "Product Homepage")
        '
        'lGP
        '
        Me.lGP.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lGP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lGP.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lGP.ForeColor = System.Drawing.Color.White
        Me.lGP.Image = Global.My.Resources.Resources.g_32
        Me.lGP.Location = New System.Drawing.Point(528, 382)
        Me.lGP.Name = "lGP"
        Me.lGP.Size = New System.Drawing.Size(32, 32)
        Me.lGP.TabIndex = 156
        Me.lGP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lGP, "Finds Us On Google+")
        '
        'lHelp
        '
        Me.lHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lHelp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lHelp.ForeColor = System.Drawing.Color.White
        Me.lHelp.Image = Global.My.Resources.Resources.help32
        Me.lHelp.Location = New System.Drawing.Point(203, 382)
        Me.lHelp.Name = "lHelp"
        Me.lHelp.Size = New System.Drawing.Size(32, 32)
        Me.lHelp.TabIndex = 155
        Me.lHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lHelp, "Online Help <F1>")
        '
        'lMore
        '
        Me.lMore.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lMore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lMore.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lMore.ForeColor = System.Drawing.Color.White
        Me.lMore.Image = Global.My.Resources.Resources.more32
        Me.lMore.Location = New System.Drawing.Point(305, 382)
        Me.lMore.Name = "lMore"
        Me.lMore.Size = New System.Drawing.Size(32, 32)
        Me.lMore.TabIndex = 155
        Me.lMore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lMore, "More...")
        '
        'lRecomm
        '
        Me.lRecomm.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lRecomm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lRecomm.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lRecomm.ForeColor = System.Drawing.Color.White
        Me.lRecomm.Image = Global.My.Resources.Resources.support32
        Me.lRecomm.Location = New System.Drawing.Point(237, 382)
        Me.lRecomm.Name = "lRecomm"
        Me.lRecomm.Size = New System.Drawing.Size(32, 32)
        Me.lRecomm.TabIndex = 155
        Me.lRecomm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lRecomm, "Recommends to Friends")
        '
        'lAbout
        '
        Me.lAbout.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lAbout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lAbout.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lAbout.ForeColor = System.Drawing.Color.White
        Me.lAbout.Image = Global.My.Resources.Resources.info32
        Me.lAbout.Location = New System.Drawing.Point(271, 382)
        Me.lAbout.Name = "lAbout"
        Me.lAbout.Size = New System.Drawing.Size(32, 32)
        Me.lAbout.TabIndex = 155
        Me.lAbout.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lAbout, "Program Information")
        '
        'lVerify
        '
        Me.lVerify.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lVerify.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lVerify.Font = New System.Drawing.Font("Tahoma", 17.0!, System.Drawing.FontStyle.Bold)
        Me.lVerify.ForeColor = System.Drawing.Color.White
        Me.lVerify.Image = Global.My.Resources.Resources.verify128
        Me.lVerify.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lVerify.Location = New System.Drawing.Point(339, 166)
        Me.lVerify.Name = "lVerify"
        Me.lVerify.Size = New System.Drawing.Size(221, 214)
        Me.lVerify.TabIndex = 147
        Me.lVerify.Tag = "Ready!"
        Me.lVerify.Text = "Verify All"
        Me.lVerify.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lVerify, "Verifies the Email Addresses in the Selected File(s) <F9>")
        '
        'lProgress
        '
        Me.lProgress.AutoSize = True
        Me.lProgress.BackColor = System.Drawing.Color.Maroon
        Me.lProgress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lProgress.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lProgress.ForeColor = System.Drawing.Color.Lime
        Me.lProgress.Location = New System.Drawing.Point(609, 593)
        Me.lProgress.Name = "lProgress"
        Me.lProgress.Size = New System.Drawing.Size(311, 35)
        Me.lProgress.TabIndex = 143
        Me.lProgress.Text = "Testing, please wait..."
        Me.lProgress.Visible = False
        '
        'pBanner
        '
        Me.pBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.pBanner.Controls.Add(Me.lLicType)
        Me.pBanner.Controls.Add(Me.lLogo)
        Me.pBanner.Controls.Add(Me.lEFN)
        Me.pBanner.Location = New System.Drawing.Point(2, 2)
        Me.pBanner.Name = "pBanner"
        Me.pBanner.Size = New System.Drawing.Size(558, 64)
        Me.pBanner.TabIndex = 145
        '
        'lLicType
        '
        Me.lLicType.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lLicType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lLicType.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLicType.ForeColor = System.Drawing.Color.Yellow
        Me.lLicType.Location = New System.Drawing.Point(395, 0)
        Me.lLicType.Name = "lLicType"
        Me.lLicType.Size = New System.Drawing.Size(163, 64)
        Me.lLicType.TabIndex = 148
        Me.lLicType.Tag = ""
        Me.lLicType.Text = "Free License"
        Me.lLicType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ilTV
        '
        Me.ilTV.ImageStream = CType(resources.GetObject("ilTV.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTV.TransparentColor = System.Drawing.Color.Transparent
        Me.ilTV.Images.SetKeyName(0, "drive.ico")
        Me.ilTV.Images.SetKeyName(1, "rom-drive.ico")
        Me.ilTV.Images.SetKeyName(2, "network-drive16.png")
        '
        'lDrives
        '
        Me.lDrives.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lDrives.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lDrives.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lDrives.ForeColor = System.Drawing.Color.White
        Me.lDrives.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lDrives.Location = New System.Drawing.Point(2, 68)
        Me.lDrives.Name = "lDrives"
        Me.lDrives.Size = New System.Drawing.Size(558, 30)
        Me.lDrives.TabIndex = 61
        Me.lDrives.Text = "Single Mode"
        Me.lDrives.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lVirtual
        '
        Me.lVirtual.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lVirtual.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lVirtual.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lVirtual.ForeColor = System.Drawing.Color.White
        Me.lVirtual.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lVirtual.Location = New System.Drawing.Point(339, 380)
        Me.lVirtual.Name = "lVirtual"
        Me.lVirtual.Size = New System.Drawing.Size(119, 34)
        Me.lVirtual.TabIndex = 160
        Me.lVirtual.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmsLicense
        '
        Me.cmsLicense.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmsLicense.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiLBuy, Me.tsmiLInput, Me.tsmiLRetrieve})
        Me.cmsLicense.Name = "cms"
        Me.cmsLicense.Size = New System.Drawing.Size(194, 70)
        '
        'tsmiLBuy
        '
        Me.tsmiLBuy.Name = "tsmiLBuy"
        Me.tsmiLBuy.Size = New System.Drawing.Size(193, 22)
        Me.tsmiLBuy.Text = "Purchase License"
        '
        'tsmiLInput
        '
        Me.tsmiLInput.Name = "tsmiLInput"
        Me.tsmiLInput.Size = New System.Drawing.Size(193, 22)
        Me.tsmiLInput.Text = "Input License Key..."
        '
        'tsmiLRetrieve
        '
        Me.tsmiLRetrieve.Name = "tsmiLRetrieve"
        Me.tsmiLRetrieve.Size = New System.Drawing.Size(193, 22)
        Me.tsmiLRetrieve.Text = "Retrieve License Key"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(2, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(237, 16)
        Me.Label1.TabIndex = 161
        Me.Label1.Text = "Input/Paste One Email Address to Verify"
        '
        'tbEA
        '
        Me.tbEA.BackColor = System.Drawing.Color.White
        Me.tbEA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.tbEA.Location = New System.Drawing.Point(241, 105)
        Me.tbEA.Name = "tbEA"
        Me.tbEA.Size = New System.Drawing.Size(285, 23)
        Me.tbEA.TabIndex = 162
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(2, 134)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(558, 30)
        Me.Label3.TabIndex = 164
        Me.Label3.Text = "Batch Mode"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFiles
        '
        Me.lbFiles.BackColor = System.Drawing.Color.White
        Me.lbFiles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lbFiles.FormattingEnabled = True
        Me.lbFiles.HorizontalScrollbar = True
        Me.lbFiles.ItemHeight = 16
        Me.lbFiles.Location = New System.Drawing.Point(2, 200)
        Me.lbFiles.Name = "lbFiles"
        Me.lbFiles.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbFiles.Size = New System.Drawing.Size(335, 180)
        Me.lbFiles.TabIndex = 165
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(2, 174)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(220, 16)
        Me.Label4.TabIndex = 161
        Me.Label4.Text = "Select Email Address File(s) to Verify"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(562, 416)
        Me.Controls.Add(Me.lOpt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbEA)
        Me.Controls.Add(Me.lClear)
        Me.Controls.Add(Me.lRemove)
        Me.Controls.Add(Me.lSelFiles)
        Me.Controls.Add(Me.lbFiles)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lVirtual)
        Me.Controls.Add(Me.lLicense)
        Me.Controls.Add(Me.lFB)
        Me.Controls.Add(Me.lSingle)
        Me.Controls.Add(Me.lHome)
        Me.Controls.Add(Me.lTwitter)
        Me.Controls.Add(Me.pBanner)
        Me.Controls.Add(Me.lGP)
        Me.Controls.Add(Me.lProgress)
        Me.Controls.Add(Me.lHelp)
        Me.Controls.Add(Me.lMore)
        Me.Controls.Add(Me.lRecomm)
        Me.Controls.Add(Me.lDrives)
        Me.Controls.Add(Me.lAbout)
        Me.Controls.Add(Me.lVerify)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(566, 442)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dr Email Verifier"
        Me.cmsMore.ResumeLayout(False)
        Me.pBanner.ResumeLayout(False)
        Me.pBanner.PerformLayout()
        Me.cmsLicense.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmsMore As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiLatest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents lProgress As System.Windows.Forms.Label
    Friend WithEvents pBanner As System.Windows.Forms.Panel
    Friend WithEvents lEFN As System.Windows.Forms.Label
    Friend WithEvents lVerify As System.Windows.Forms.Label
    Friend WithEvents lDrives As System.Windows.Forms.Label
    Friend WithEvents ilTV As System.Windows.Forms.ImageList
    Friend WithEvents tsmiSupport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lLogo As System.Windows.Forms.Label
    Friend WithEvents lHelp As System.Windows.Forms.Label
    Friend WithEvents lRecomm As System.Windows.Forms.Label
    Friend WithEvents lFB As System.Windows.Forms.Label
    Friend WithEvents lTwitter As System.Windows.Forms.Label
    Friend WithEvents lGP As System.Windows.Forms.Label
    Friend WithEvents lAbout As System.Windows.Forms.Label
    Friend WithEvents lMore As System.Windows.Forms.Label
    Friend WithEvents lHome As System.Windows.Forms.Label
    Friend WithEvents lLicense As System.Windows.Forms.Label
    Friend WithEvents lVirtual As System.Windows.Forms.Label
    Friend WithEvents lLicType As System.Windows.Forms.Label
    Friend WithEvents cmsLicense As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiLBuy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLInput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLRetrieve As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbEA As System.Windows.Forms.TextBox
    Friend WithEvents lSingle As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbFiles As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lSelFiles As System.Windows.Forms.Label
    Friend WithEvents lRemove As System.Windows.Forms.Label
    Friend WithEvents lClear As System.Windows.Forms.Label
    Friend WithEvents lOpt As System.Windows.Forms.Label
    Friend WithEvents tsmiReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiView As System.Windows.Forms.ToolStripMenuItem

End Class
