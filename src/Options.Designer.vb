<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
        Me.components = New System.ComponentModel.Container
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Wait", "0"}, 3, System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer)), System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New System.Windows.Forms.ListViewItem.ListViewSubItem() {New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "OK", System.Drawing.Color.ForestGreen, System.Drawing.Color.White, New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "0", System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))}, 1)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"BAD", "0"}, 0, System.Drawing.Color.Crimson, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Server Not Found", "0"}, 2, System.Drawing.Color.Chocolate, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Checking Failed", "0"}, 2, System.Drawing.Color.Gray, System.Drawing.Color.Empty, Nothing)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options))
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.cbDel = New System.Windows.Forms.CheckBox
        Me.cbWizard = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cbImport = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.clbCols = New System.Windows.Forms.CheckedListBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lvResults = New System.Windows.Forms.ListView
        Me.chCategory = New System.Windows.Forms.ColumnHeader
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lDelBS = New System.Windows.Forms.Label
        Me.lAddBS = New System.Windows.Forms.Label
        Me.lbBS = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.nudThreads = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.rbOnlyRecheck = New System.Windows.Forms.RadioButton
        Me.nudAgo = New System.Windows.Forms.NumericUpDown
        Me.rbDays = New System.Windows.Forms.RadioButton
        Me.rbNotOK = New System.Windows.Forms.RadioButton
        Me.rbRecheck = New System.Windows.Forms.RadioButton
        Me.rbOld = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lCancel = New System.Windows.Forms.Label
        Me.lReset = New System.Windows.Forms.Label
        Me.lSave = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.nudThreads, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAgo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'il
        '
        Me.il.ImageStream = CType(resources.GetObject("il.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        Me.il.Images.SetKeyName(0, "bad16.ico")
        Me.il.Images.SetKeyName(1, "ok16.ico")
        Me.il.Images.SetKeyName(2, "recheck16.ico")
        Me.il.Images.SetKeyName(3, "wait16.ico")
        '
        'cbDel
        '
        Me.cbDel.AutoSize = True
        Me.cbDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbDel.Location = New System.Drawing.Point(2, 172)
        Me.cbDel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbDel.Name = "cbDel"
        Me.cbDel.Size = New System.Drawing.Size(236, 20)
        Me.cbDel.TabIndex = 17
        Me.cbDel.Text = "Remove the &Exported Items from List"
        Me.cbDel.UseVisualStyleBackColor = True
        '
        'cbWizard
        '
        Me.cbWizard.AutoSize = True
        Me.cbWizard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbWizard.Location = New System.Drawing.Point(2, 194)
        Me.cbWizard.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbWizard.Name = "cbWizard"
        Me.cbWizard.Size = New System.Drawing.Size(259, 20)
        Me.cbWizard.TabIndex = 18
        Me.cbWizard.Text = "Always Display &Wizard When Export Data"
        Me.cbWizard.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cbImport)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(368, 2)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(368, 82)
        Me.Panel1.TabIndex = 10
        '
        'cbImport
        '
        Me.cbImport.Location = New System.Drawing.Point(2, 40)
        Me.cbImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbImport.Name = "cbImport"
        Me.cbImport.Size = New System.Drawing.Size(364, 40)
        Me.cbImport.TabIndex = 11
        Me.cbImport.Text = "Always Display Screenshots of Sample &Files When Select Email Addresses File(s)"
        Me.cbImport.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Image = Global.My.Resources.Resources.import48
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(0, -1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(368, 39)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "Import"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.clbCols)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.lvResults)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.cbDel)
        Me.Panel2.Controls.Add(Me.cbWizard)
        Me.Panel2.Location = New System.Drawing.Point(368, 83)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(368, 216)
        Me.Panel2.TabIndex = 12
        '
        'clbCols
        '
        Me.clbCols.BackColor = System.Drawing.Color.White
        Me.clbCols.CheckOnClick = True
        Me.clbCols.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbCols.ForeColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.clbCols.FormattingEnabled = True
        Me.clbCols.Items.AddRange(New Object() {"Name", "Email Address", "Result", "Description", "Suggestion", "Last Check"})
        Me.clbCols.Location = New System.Drawing.Point(183, 58)
        Me.clbCols.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clbCols.Name = "clbCols"
        Me.clbCols.Size = New System.Drawing.Size(181, 112)
        Me.clbCols.TabIndex = 55
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(183, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 16)
        Me.Label9.TabIndex = 54
        Me.Label9.Text = "Columns"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(2, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 16)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "Results"
        '
        'lvResults
        '
        Me.lvResults.BackColor = System.Drawing.Color.White
        Me.lvResults.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvResults.CheckBoxes = True
        Me.lvResults.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chCategory})
        Me.lvResults.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvResults.FullRowSelect = True
        Me.lvResults.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvResults.HideSelection = False
        ListViewItem1.StateImageIndex = 0
        ListViewItem2.StateImageIndex = 0
        ListViewItem3.StateImageIndex = 0
        ListViewItem4.StateImageIndex = 0
        ListViewItem5.StateImageIndex = 0
        Me.lvResults.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5})
        Me.lvResults.Location = New System.Drawing.Point(2, 58)
        Me.lvResults.Margin = New System.Windows.Forms.Padding(2)
        Me.lvResults.MultiSelect = False
        Me.lvResults.Name = "lvResults"
        Me.lvResults.Size = New System.Drawing.Size(179, 112)
        Me.lvResults.SmallImageList = Me.il
        Me.lvResults.TabIndex = 53
        Me.lvResults.UseCompatibleStateImageBehavior = False
        Me.lvResults.View = System.Windows.Forms.View.Details
        '
        'chCategory
        '
        Me.chCategory.Tag = ""
        Me.chCategory.Text = "Category"
        Me.chCategory.Width = 150
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Image = Global.My.Resources.Resources.export48
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(0, -1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(368, 39)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "Export"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lDelBS)
        Me.Panel3.Controls.Add(Me.lAddBS)
        Me.Panel3.Controls.Add(Me.lbBS)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(2, 215)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(364, 130)
        Me.Panel3.TabIndex = 6
        '
        'lDelBS
        '
        Me.lDelBS.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lDelBS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lDelBS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDelBS.ForeColor = System.Drawing.Color.White
        Me.lDelBS.Image = Global.My.Resources.Resources.del32
        Me.lDelBS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lDelBS.Location = New System.Drawing.Point(328, 93)
        Me.lDelBS.Name = "lDelBS"
        Me.lDelBS.Size = New System.Drawing.Size(32, 33)
        Me.lDelBS.TabIndex = 172
        Me.lDelBS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lDelBS, "Delete")
        '
        'lAddBS
        '
        Me.lAddBS.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lAddBS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lAddBS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lAddBS.ForeColor = System.Drawing.Color.White
        Me.lAddBS.Image = Global.My.Resources.Resources.add32
        Me.lAddBS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lAddBS.Location = New System.Drawing.Point(328, 58)
        Me.lAddBS.Name = "lAddBS"
        Me.lAddBS.Size = New System.Drawing.Size(32, 33)
        Me.lAddBS.TabIndex = 171
        Me.lAddBS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lAddBS, "Add")
        '
        'lbBS
        '
        Me.lbBS.BackColor = System.Drawing.Color.White
        Me.lbBS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lbBS.FormattingEnabled = True
        Me.lbBS.ItemHeight = 16
        Me.lbBS.Location = New System.Drawing.Point(2, 58)
        Me.lbBS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lbBS.Name = "lbBS"
        Me.lbBS.Size = New System.Drawing.Size(323, 68)
        Me.lbBS.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(347, 16)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "All email addresses on these servers will be marked as OK."
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Image = Global.My.Resources.Resources.badserver48
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(0, -1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(364, 39)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "Unsupported Email Servers"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.nudThreads)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.rbOnlyRecheck)
        Me.Panel4.Controls.Add(Me.nudAgo)
        Me.Panel4.Controls.Add(Me.rbDays)
        Me.Panel4.Controls.Add(Me.rbNotOK)
        Me.Panel4.Controls.Add(Me.rbRecheck)
        Me.Panel4.Controls.Add(Me.rbOld)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Location = New System.Drawing.Point(2, 2)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(364, 214)
        Me.Panel4.TabIndex = 0
        '
        'nudThreads
        '
        Me.nudThreads.BackColor = System.Drawing.Color.White
        Me.nudThreads.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThreads.ForeColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.nudThreads.Location = New System.Drawing.Point(244, 187)
        Me.nudThreads.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudThreads.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudThreads.Name = "nudThreads"
        Me.nudThreads.Size = New System.Drawing.Size(47, 23)
        Me.nudThreads.TabIndex = 8
        Me.nudThreads.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(2, 190)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(233, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "&Maximum Number of Checking Threads"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbOnlyRecheck
        '
        Me.rbOnlyRecheck.AutoSize = True
        Me.rbOnlyRecheck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbOnlyRecheck.Location = New System.Drawing.Point(2, 140)
        Me.rbOnlyRecheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbOnlyRecheck.Name = "rbOnlyRecheck"
        Me.rbOnlyRecheck.Size = New System.Drawing.Size(308, 20)
        Me.rbOnlyRecheck.TabIndex = 4
        Me.rbOnlyRecheck.Text = "Re&check Only if the Old [Suggestion] is ""Recheck"""
        Me.rbOnlyRecheck.UseVisualStyleBackColor = True
        '
        'nudAgo
        '
        Me.nudAgo.BackColor = System.Drawing.Color.White
        Me.nudAgo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudAgo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.nudAgo.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudAgo.Location = New System.Drawing.Point(244, 162)
        Me.nudAgo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudAgo.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.nudAgo.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudAgo.Name = "nudAgo"
        Me.nudAgo.Size = New System.Drawing.Size(47, 23)
        Me.nudAgo.TabIndex = 6
        Me.nudAgo.Value = New Decimal(New Integer() {117, 0, 0, 0})
        '
        'rbDays
        '
        Me.rbDays.AutoSize = True
        Me.rbDays.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbDays.Location = New System.Drawing.Point(2, 163)
        Me.rbDays.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbDays.Name = "rbDays"
        Me.rbDays.Size = New System.Drawing.Size(359, 20)
        Me.rbDays.TabIndex = 5
        Me.rbDays.Text = "Recheck Only if the Last Check Date is                &Days Ago"
        Me.rbDays.UseVisualStyleBackColor = True
        '
        'rbNotOK
        '
        Me.rbNotOK.AutoSize = True
        Me.rbNotOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbNotOK.Location = New System.Drawing.Point(2, 118)
        Me.rbNotOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbNotOK.Name = "rbNotOK"
        Me.rbNotOK.Size = New System.Drawing.Size(278, 20)
        Me.rbNotOK.TabIndex = 3
        Me.rbNotOK.Text = "Recheck Only if the Old [Result] is &NOT ""OK"""
        Me.rbNotOK.UseVisualStyleBackColor = True
        '
        'rbRecheck
        '
        Me.rbRecheck.AutoSize = True
        Me.rbRecheck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbRecheck.Location = New System.Drawing.Point(2, 96)
        Me.rbRecheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbRecheck.Name = "rbRecheck"
        Me.rbRecheck.Size = New System.Drawing.Size(192, 20)
        Me.rbRecheck.TabIndex = 2
        Me.rbRecheck.Text = "&In Any Case, Always Recheck"
        Me.rbRecheck.UseVisualStyleBackColor = True
        '
        'rbOld
        '
        Me.rbOld.AutoSize = True
        Me.rbOld.Checked = True
        Me.rbOld.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbOld.Location = New System.Drawing.Point(2, 74)
        Me.rbOld.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbOld.Name = "rbOld"
        Me.rbOld.Size = New System.Drawing.Size(182, 20)
        Me.rbOld.TabIndex = 1
        Me.rbOld.TabStop = True
        Me.rbOld.Text = "&Use the Old Results Directly"
        Me.rbOld.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(2, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(360, 32)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "It records the verified history automatically. How do you want to deal with the v" & _
            "erified email addresses when verifying?"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Image = Global.My.Resources.Resources.logo32
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(0, -1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(364, 39)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "Check"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lCancel
        '
        Me.lCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lCancel.ForeColor = System.Drawing.Color.White
        Me.lCancel.Image = Global.My.Resources.Resources.del32
        Me.lCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lCancel.Location = New System.Drawing.Point(660, 301)
        Me.lCancel.Name = "lCancel"
        Me.lCancel.Size = New System.Drawing.Size(76, 44)
        Me.lCancel.TabIndex = 172
        Me.lCancel.Text = "Cancel"
        Me.lCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lReset
        '
        Me.lReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lReset.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lReset.ForeColor = System.Drawing.Color.White
        Me.lReset.Image = Global.My.Resources.Resources.reset32
        Me.lReset.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lReset.Location = New System.Drawing.Point(492, 301)
        Me.lReset.Name = "lReset"
        Me.lReset.Size = New System.Drawing.Size(166, 44)
        Me.lReset.TabIndex = 171
        Me.lReset.Text = "Reset without Save"
        Me.lReset.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lSave
        '
        Me.lSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lSave.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lSave.ForeColor = System.Drawing.Color.White
        Me.lSave.Image = Global.My.Resources.Resources.save32
        Me.lSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lSave.Location = New System.Drawing.Point(368, 301)
        Me.lSave.Name = "lSave"
        Me.lSave.Size = New System.Drawing.Size(122, 44)
        Me.lSave.TabIndex = 170
        Me.lSave.Text = "Save && Close"
        Me.lSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(359, 1000)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 173
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(739, 348)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lCancel)
        Me.Controls.Add(Me.lReset)
        Me.Controls.Add(Me.lSave)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.nudThreads, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAgo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents il As System.Windows.Forms.ImageList
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbDel As System.Windows.Forms.CheckBox
    Friend WithEvents cbWizard As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbImport As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lbBS As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents rbOld As System.Windows.Forms.RadioButton
    Friend WithEvents rbRecheck As System.Windows.Forms.RadioButton
    Friend WithEvents rbNotOK As System.Windows.Forms.RadioButton
    Friend WithEvents rbDays As System.Windows.Forms.RadioButton
    Friend WithEvents nudAgo As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbOnlyRecheck As System.Windows.Forms.RadioButton
    Friend WithEvents nudThreads As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lvResults As System.Windows.Forms.ListView
    Friend WithEvents chCategory As System.Windows.Forms.ColumnHeader
    Friend WithEvents clbCols As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lSave As System.Windows.Forms.Label
    Friend WithEvents lReset As System.Windows.Forms.Label
    Friend WithEvents lCancel As System.Windows.Forms.Label
    Friend WithEvents lAddBS As System.Windows.Forms.Label
    Friend WithEvents lDelBS As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
