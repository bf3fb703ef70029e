<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InputImgPercent
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblOriginal = New System.Windows.Forms.Label()
        Me.lblPercent = New System.Windows.Forms.Label()
        Me.numPercent = New System.Windows.Forms.NumericUpDown()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.numPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblOriginal
        '
        Me.lblOriginal.Location = New System.Drawing.Point(12, 12)
        Me.lblOriginal.Name = "lblOriginal"
        Me.lblOriginal.Size = New System.Drawing.Size(276, 20)
        '
        'lblPercent
        '
        Me.lblPercent.Location = New System.Drawing.Point(12, 42)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(150, 20)
        Me.lblPercent.Text = "Resize to (percent):"
        '
        'numPercent
        '
        Me.numPercent.Location = New System.Drawing.Point(168, 40)
        Me.numPercent.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numPercent.Name = "numPercent"
        Me.numPercent.Size = New System.Drawing.Size(60, 23)
        Me.numPercent.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblResult
        '
        Me.lblResult.Location = New System.Drawing.Point(12, 72)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(276, 20)
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(132, 102)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 26)
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(213, 102)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.Text = "Cancel"
        '
        'InputImgPercent
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(300, 140)
        Me.Controls.Add(Me.lblOriginal)
        Me.Controls.Add(Me.lblPercent)
        Me.Controls.Add(Me.numPercent)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InputImgPercent"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zaltaren™ - Resize image"
        CType(Me.numPercent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblOriginal As System.Windows.Forms.Label
    Friend WithEvents lblPercent As System.Windows.Forms.Label
    Friend WithEvents numPercent As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
