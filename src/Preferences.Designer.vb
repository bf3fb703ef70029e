<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Preferences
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Preferences))
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblPatriot = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.picGear = New System.Windows.Forms.PictureBox()
        Me.lblMSH = New System.Windows.Forms.Label()
        Me.cbxHeadSelector = New System.Windows.Forms.ComboBox()
        Me.lblDF = New System.Windows.Forms.Label()
        Me.cbxDefaultFont = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BGC = New System.Windows.Forms.PictureBox()
        Me.Separator1 = New System.Windows.Forms.Label()
        Me.FGC = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMaxWidth = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMaxHeight = New System.Windows.Forms.MaskedTextBox()
        CType(Me.picGear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FGC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(66, 20)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(176, 33)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Preferences"
        '
        'lblPatriot
        '
        Me.lblPatriot.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblPatriot.AutoSize = True
        Me.lblPatriot.Location = New System.Drawing.Point(14, 70)
        Me.lblPatriot.Name = "lblPatriot"
        Me.lblPatriot.Size = New System.Drawing.Size(386, 16)
        Me.lblPatriot.TabIndex = 3
        Me.lblPatriot.Text = "Here, you can tune Zaltaren with your own flavour of preferences."
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.DarkRed
        Me.btnCancel.Location = New System.Drawing.Point(12, 237)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(192, 26)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSave.AutoSize = True
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Green
        Me.btnSave.Location = New System.Drawing.Point(210, 237)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(192, 26)
        Me.btnSave.TabIndex = 13
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'picGear
        '
        Me.picGear.Image = My.Resources.Resources.Preferences48
        Me.picGear.Location = New System.Drawing.Point(12, 12)
        Me.picGear.Name = "picGear"
        Me.picGear.Size = New System.Drawing.Size(48, 48)
        Me.picGear.TabIndex = 16
        Me.picGear.TabStop = False
        '
        'lblMSH
        '
        Me.lblMSH.AutoSize = True
        Me.lblMSH.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSH.Location = New System.Drawing.Point(15, 114)
        Me.lblMSH.Name = "lblMSH"
        Me.lblMSH.Size = New System.Drawing.Size(148, 16)
        Me.lblMSH.TabIndex = 17
        Me.lblMSH.Text = "Main Screen Heading:"
        '
        'cbxHeadSelector
        '
        Me.cbxHeadSelector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxHeadSelector.FormattingEnabled = True
        Me.cbxHeadSelector.Items.AddRange(New Object() {"English version", "Tamil version"})
        Me.cbxHeadSelector.Location = New System.Drawing.Point(171, 111)
        Me.cbxHeadSelector.Name = "cbxHeadSelector"
        Me.cbxHeadSelector.Size = New System.Drawing.Size(162, 24)
        Me.cbxHeadSelector.TabIndex = 18
        '
        'lblDF
        '
        Me.lblDF.AutoSize = True
        Me.lblDF.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDF.Location = New System.Drawing.Point(15, 144)
        Me.lblDF.Name = "lblDF"
        Me.lblDF.Size = New System.Drawing.Size(128, 16)
        Me.lblDF.TabIndex = 19
        Me.lblDF.Text = "Default Tamil Font:"
        '
        'cbxDefaultFont
        '
        Me.cbxDefaultFont.FormattingEnabled = True
        Me.cbxDefaultFont.Items.AddRange(New Object() {"Latha", "Vijaya"})
        Me.cbxDefaultFont.Location = New System.Drawing.Point(171, 141)
        Me.cbxDefaultFont.Name = "cbxDefaultFont"
        Me.cbxDefaultFont.Size = New System.Drawing.Size(162, 24)
        Me.cbxDefaultFont.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 16)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Default Colours (B/F):"
        '
        'BGC
        '
        Me.BGC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BGC.Location = New System.Drawing.Point(171, 175)
        Me.BGC.Name = "BGC"
        Me.BGC.Size = New System.Drawing.Size(20, 20)
        Me.BGC.TabIndex = 22
        Me.BGC.TabStop = False
        '
        'Separator1
        '
        Me.Separator1.AutoSize = True
        Me.Separator1.Location = New System.Drawing.Point(197, 176)
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Size = New System.Drawing.Size(13, 16)
        Me.Separator1.TabIndex = 23
        Me.Separator1.Text = "/"
        '
        'FGC
        '
        Me.FGC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FGC.Location = New System.Drawing.Point(211, 175)
        Me.FGC.Name = "FGC"
        Me.FGC.Size = New System.Drawing.Size(20, 20)
        Me.FGC.TabIndex = 24
        Me.FGC.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 204)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(162, 16)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Image Resize Maximum:"
        '
        'txtMaxWidth
        '
        Me.txtMaxWidth.Location = New System.Drawing.Point(183, 201)
        Me.txtMaxWidth.Mask = "00000"
        Me.txtMaxWidth.Name = "txtMaxWidth"
        Me.txtMaxWidth.PromptChar = Global.Microsoft.VisualBasic.ChrW(45)
        Me.txtMaxWidth.Size = New System.Drawing.Size(50, 23)
        Me.txtMaxWidth.TabIndex = 26
        Me.txtMaxWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(239, 204)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 16)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "x"
        '
        'txtMaxHeight
        '
        Me.txtMaxHeight.Location = New System.Drawing.Point(259, 201)
        Me.txtMaxHeight.Mask = "00000"
        Me.txtMaxHeight.Name = "txtMaxHeight"
        Me.txtMaxHeight.PromptChar = Global.Microsoft.VisualBasic.ChrW(45)
        Me.txtMaxHeight.Size = New System.Drawing.Size(50, 23)
        Me.txtMaxHeight.TabIndex = 28
        Me.txtMaxHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Preferences
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(414, 275)
        Me.Controls.Add(Me.txtMaxHeight)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtMaxWidth)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.FGC)
        Me.Controls.Add(Me.Separator1)
        Me.Controls.Add(Me.BGC)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbxDefaultFont)
        Me.Controls.Add(Me.lblDF)
        Me.Controls.Add(Me.cbxHeadSelector)
        Me.Controls.Add(Me.lblMSH)
        Me.Controls.Add(Me.picGear)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblPatriot)
        Me.Controls.Add(Me.lblTitle)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Preferences"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zaltaren™ - Preferences"
        CType(Me.picGear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FGC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblPatriot As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents picGear As System.Windows.Forms.PictureBox
    Friend WithEvents lblMSH As System.Windows.Forms.Label
    Friend WithEvents cbxHeadSelector As System.Windows.Forms.ComboBox
    Friend WithEvents lblDF As System.Windows.Forms.Label
    Friend WithEvents cbxDefaultFont As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BGC As System.Windows.Forms.PictureBox
    Friend WithEvents Separator1 As System.Windows.Forms.Label
    Friend WithEvents FGC As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMaxWidth As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMaxHeight As System.Windows.Forms.MaskedTextBox
End Class
