<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Result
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
        Me.tlv = New System.Windows.Forms.ListView
        Me.chName = New System.Windows.Forms.ColumnHeader
        Me.chEmail = New System.Windows.Forms.ColumnHeader
        Me.chResult = New System.Windows.Forms.ColumnHeader
        Me.chDescription = New System.Windows.Forms.ColumnHeader
        Me.chSuggestion = New System.Windows.Forms.ColumnHeader
        Me.chLastCheck = New System.Windows.Forms.ColumnHeader
        Me.t = New System.Windows.Forms.Timer(Me.components)
        Me.lStatus = New System.Windows.Forms.Label
        Me.lExport = New System.Windows.Forms.Label
        Me.lClose = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'tlv
        '
        Me.tlv.BackColor = System.Drawing.Color.White
        Me.tlv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chName, Me.chEmail, Me.chResult, Me.chDescription, Me.chSuggestion, Me.chLastCheck})
        Me.tlv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.tlv.FullRowSelect = True
        Me.tlv.HideSelection = False
        Me.tlv.Location = New System.Drawing.Point(2, 2)
        Me.tlv.Name = "tlv"
        Me.tlv.Size = New System.Drawing.Size(780, 380)
        Me.tlv.TabIndex = 0
        Me.tlv.UseCompatibleStateImageBehavior = False
        Me.tlv.View = System.Windows.Forms.View.Details
        '
        'chName
        '
        Me.chName.Text = "Name"
        Me.chName.Width = 120
        '
        'chEmail
        '
        Me.chEmail.Text = "Email Address"
        Me.chEmail.Width = 180
        '
        'chResult
        '
        Me.chResult.Text = "Result"
        Me.chResult.Width = 110
        '
        'chDescription
        '
        Me.chDescription.Text = "Description"
        Me.chDescription.Width = 200
        '
        'chSuggestion
        '
        Me.chSuggestion.Text = "Suggestion"
        Me.chSuggestion.Width = 75
        '
        'chLastCheck
        '
        Me.chLastCheck.Text = "Last Check"
        Me.chLastCheck.Width = 130
        '
        't
        '
        Me.t.Interval = 100
        '
        'lStatus
        '
        Me.lStatus.Location = New System.Drawing.Point(2, 392)
        Me.lStatus.Name = "lStatus"
        Me.lStatus.Size = New System.Drawing.Size(520, 32)
        Me.lStatus.TabIndex = 1
        Me.lStatus.Text = "Importing, please wait..."
        Me.lStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lExport
        '
        Me.lExport.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lExport.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lExport.ForeColor = System.Drawing.Color.White
        Me.lExport.Image = Global.My.Resources.Resources.save32
        Me.lExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lExport.Location = New System.Drawing.Point(546, 386)
        Me.lExport.Name = "lExport"
        Me.lExport.Size = New System.Drawing.Size(118, 44)
        Me.lExport.TabIndex = 2
        Me.lExport.Text = "Export..."
        Me.lExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lClose
        '
        Me.lClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lClose.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lClose.ForeColor = System.Drawing.Color.White
        Me.lClose.Image = Global.My.Resources.Resources.del32
        Me.lClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lClose.Location = New System.Drawing.Point(666, 386)
        Me.lClose.Name = "lClose"
        Me.lClose.Size = New System.Drawing.Size(116, 44)
        Me.lClose.TabIndex = 3
        Me.lClose.Text = "Close"
        Me.lClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Result
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(784, 432)
        Me.Controls.Add(Me.lClose)
        Me.Controls.Add(Me.lExport)
        Me.Controls.Add(Me.lStatus)
        Me.Controls.Add(Me.tlv)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Result"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Verify All"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlv As System.Windows.Forms.ListView
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chEmail As System.Windows.Forms.ColumnHeader
    Friend WithEvents chResult As System.Windows.Forms.ColumnHeader
    Friend WithEvents chDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents chSuggestion As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLastCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents t As System.Windows.Forms.Timer
    Friend WithEvents lStatus As System.Windows.Forms.Label
    Friend WithEvents lExport As System.Windows.Forms.Label
    Friend WithEvents lClose As System.Windows.Forms.Label
End Class
