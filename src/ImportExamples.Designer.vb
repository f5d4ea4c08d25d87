<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportExamples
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
        Me.pbCsv = New System.Windows.Forms.PictureBox
        Me.pbTxt = New System.Windows.Forms.PictureBox
        Me.pbXls = New System.Windows.Forms.PictureBox
        Me.lLayout = New System.Windows.Forms.Label
        Me.bOK = New System.Windows.Forms.Button
        Me.bCancel = New System.Windows.Forms.Button
        CType(Me.pbCsv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbTxt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbXls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbCsv
        '
        Me.pbCsv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCsv.Image = Global.My.Resources.Resources.sample
        Me.pbCsv.Location = New System.Drawing.Point(2, 2)
        Me.pbCsv.Name = "pbCsv"
        Me.pbCsv.Size = New System.Drawing.Size(202, 122)
        Me.pbCsv.TabIndex = 0
        Me.pbCsv.TabStop = False
        '
        'pbTxt
        '
        Me.pbTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbTxt.Image = Global.My.Resources.Resources.sample
        Me.pbTxt.Location = New System.Drawing.Point(208, 2)
        Me.pbTxt.Name = "pbTxt"
        Me.pbTxt.Size = New System.Drawing.Size(202, 122)
        Me.pbTxt.TabIndex = 1
        Me.pbTxt.TabStop = False
        '
        'pbXls
        '
        Me.pbXls.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbXls.Image = Global.My.Resources.Resources.sample
        Me.pbXls.Location = New System.Drawing.Point(414, 2)
        Me.pbXls.Name = "pbXls"
        Me.pbXls.Size = New System.Drawing.Size(202, 122)
        Me.pbXls.TabIndex = 2
        Me.pbXls.TabStop = False
        '
        'lLayout
        '
        Me.lLayout.Location = New System.Drawing.Point(2, 130)
        Me.lLayout.Name = "lLayout"
        Me.lLayout.Size = New System.Drawing.Size(614, 100)
        Me.lLayout.TabIndex = 3
        Me.lLayout.Text = "Each line (or sheet row) holds a name and an email address, or just an email address; lines without one are skipped." & vbCrLf & _
            "Comma Separated Values (*.csv): the columns are separated by commas." & vbCrLf & _
            "Text Files (*.txt): the columns are separated by tabs." & vbCrLf & _
            "Excel Workbooks (*.xls, *.xlsx): the first sheet is read." & vbCrLf & _
            "Other Files: you will be asked for the separator."
        '
        'bOK
        '
        Me.bOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bOK.Location = New System.Drawing.Point(470, 236)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(70, 27)
        Me.bOK.TabIndex = 4
        Me.bOK.Text = "OK"
        Me.bOK.UseVisualStyleBackColor = True
        '
        'bCancel
        '
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.Location = New System.Drawing.Point(546, 236)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(70, 27)
        Me.bCancel.TabIndex = 5
        Me.bCancel.Text = "Cancel"
        Me.bCancel.UseVisualStyleBackColor = True
        '
        'ImportExamples
        '
        Me.AcceptButton = Me.bOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(618, 268)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.bOK)
        Me.Controls.Add(Me.lLayout)
        Me.Controls.Add(Me.pbXls)
        Me.Controls.Add(Me.pbTxt)
        Me.Controls.Add(Me.pbCsv)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ImportExamples"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sample Files & Screenshots"
        CType(Me.pbCsv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbTxt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbXls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbCsv As System.Windows.Forms.PictureBox
    Friend WithEvents pbTxt As System.Windows.Forms.PictureBox
    Friend WithEvents pbXls As System.Windows.Forms.PictureBox
    Friend WithEvents lLayout As System.Windows.Forms.Label
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents bCancel As System.Windows.Forms.Button
End Class
