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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblSubtitle = New System.Windows.Forms.Label()
        Me.lblPatriot = New System.Windows.Forms.Label()
        Me.linkAbout = New System.Windows.Forms.LinkLabel()
        Me.Separator1 = New System.Windows.Forms.Label()
        Me.linkAboutDev = New System.Windows.Forms.LinkLabel()
        Me.linkWebsite = New System.Windows.Forms.LinkLabel()
        Me.Separator2 = New System.Windows.Forms.Label()
        Me.linkFeedback = New System.Windows.Forms.LinkLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnOpenEditor = New System.Windows.Forms.Button()
        Me.btnOpenRTF = New System.Windows.Forms.Button()
        Me.btnPreferences = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(87, 63)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(369, 19)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Welcome to Zaltaren™ Tamil Transliterator!"
        '
        'lblSubtitle
        '
        Me.lblSubtitle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblSubtitle.AutoSize = True
        Me.lblSubtitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubtitle.ForeColor = System.Drawing.Color.Maroon
        Me.lblSubtitle.Location = New System.Drawing.Point(144, 82)
        Me.lblSubtitle.Name = "lblSubtitle"
        Me.lblSubtitle.Size = New System.Drawing.Size(255, 16)
        Me.lblSubtitle.TabIndex = 2
        Me.lblSubtitle.Text = "New! Updated version 1.1 (second release)"
        '
        'lblPatriot
        '
        Me.lblPatriot.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblPatriot.AutoSize = True
        Me.lblPatriot.Location = New System.Drawing.Point(36, 107)
        Me.lblPatriot.Name = "lblPatriot"
        Me.lblPatriot.Size = New System.Drawing.Size(471, 16)
        Me.lblPatriot.TabIndex = 3
        Me.lblPatriot.Text = "Zaltaren is a simple Tamil transliteration program that is written in .NET for fr" & _
    "ee."
        '
        'linkAbout
        '
        Me.linkAbout.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.linkAbout.AutoSize = True
        Me.linkAbout.Location = New System.Drawing.Point(25, 131)
        Me.linkAbout.Name = "linkAbout"
        Me.linkAbout.Size = New System.Drawing.Size(92, 16)
        Me.linkAbout.TabIndex = 4
        Me.linkAbout.TabStop = True
        Me.linkAbout.Text = "About Zaltaren"
        '
        'Separator1
        '
        Me.Separator1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Separator1.AutoSize = True
        Me.Separator1.Location = New System.Drawing.Point(113, 131)
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Size = New System.Drawing.Size(14, 16)
        Me.Separator1.TabIndex = 5
        Me.Separator1.Text = "|"
        '
        'linkAboutDev
        '
        Me.linkAboutDev.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.linkAboutDev.AutoSize = True
        Me.linkAboutDev.Location = New System.Drawing.Point(124, 131)
        Me.linkAboutDev.Name = "linkAboutDev"
        Me.linkAboutDev.Size = New System.Drawing.Size(123, 16)
        Me.linkAboutDev.TabIndex = 6
        Me.linkAboutDev.TabStop = True
        Me.linkAboutDev.Text = "About the developer"
        '
        'linkWebsite
        '
        Me.linkWebsite.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.linkWebsite.AutoSize = True
        Me.linkWebsite.Location = New System.Drawing.Point(254, 131)
        Me.linkWebsite.Name = "linkWebsite"
        Me.linkWebsite.Size = New System.Drawing.Size(121, 16)
        Me.linkWebsite.TabIndex = 8
        Me.linkWebsite.TabStop = True
        Me.linkWebsite.Text = "Visit official website"
        '
        'Separator2
        '
        Me.Separator2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Separator2.AutoSize = True
        Me.Separator2.Location = New System.Drawing.Point(243, 131)
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Size = New System.Drawing.Size(14, 16)
        Me.Separator2.TabIndex = 7
        Me.Separator2.Text = "|"
        '
        'linkFeedback
        '
        Me.linkFeedback.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.linkFeedback.AutoSize = True
        Me.linkFeedback.Location = New System.Drawing.Point(382, 131)
        Me.linkFeedback.Name = "linkFeedback"
        Me.linkFeedback.Size = New System.Drawing.Size(136, 16)
        Me.linkFeedback.TabIndex = 10
        Me.linkFeedback.TabStop = True
        Me.linkFeedback.Text = "Feedback/Suggestions"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(371, 131)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "|"
        '
        'btnOpenEditor
        '
        Me.btnOpenEditor.AutoSize = True
        Me.btnOpenEditor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenEditor.ForeColor = System.Drawing.Color.Navy
        Me.btnOpenEditor.Location = New System.Drawing.Point(26, 167)
        Me.btnOpenEditor.Name = "btnOpenEditor"
        Me.btnOpenEditor.Size = New System.Drawing.Size(490, 26)
        Me.btnOpenEditor.TabIndex = 11
        Me.btnOpenEditor.Text = "Open Editor"
        Me.btnOpenEditor.UseVisualStyleBackColor = True
        '
        'btnOpenRTF
        '
        Me.btnOpenRTF.AutoSize = True
        Me.btnOpenRTF.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenRTF.ForeColor = System.Drawing.Color.DarkRed
        Me.btnOpenRTF.Location = New System.Drawing.Point(26, 199)
        Me.btnOpenRTF.Name = "btnOpenRTF"
        Me.btnOpenRTF.Size = New System.Drawing.Size(490, 26)
        Me.btnOpenRTF.TabIndex = 12
        Me.btnOpenRTF.Text = "Open Rich Text Files"
        Me.btnOpenRTF.UseVisualStyleBackColor = True
        '
        'btnPreferences
        '
        Me.btnPreferences.AutoSize = True
        Me.btnPreferences.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreferences.ForeColor = System.Drawing.Color.Green
        Me.btnPreferences.Location = New System.Drawing.Point(26, 231)
        Me.btnPreferences.Name = "btnPreferences"
        Me.btnPreferences.Size = New System.Drawing.Size(490, 26)
        Me.btnPreferences.TabIndex = 13
        Me.btnPreferences.Text = "Preferences"
        Me.btnPreferences.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.AutoSize = True
        Me.btnHelp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ForeColor = System.Drawing.Color.Teal
        Me.btnHelp.Location = New System.Drawing.Point(26, 263)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(490, 26)
        Me.btnHelp.TabIndex = 14
        Me.btnHelp.Text = "How To?"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnQuit
        '
        Me.btnQuit.AutoSize = True
        Me.btnQuit.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnQuit.Location = New System.Drawing.Point(26, 295)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(490, 26)
        Me.btnQuit.TabIndex = 15
        Me.btnQuit.Text = "Quit Application"
        Me.btnQuit.UseVisualStyleBackColor = True
        '
        'picHeader
        '
        Me.picHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.picHeader.Location = New System.Drawing.Point(0, 0)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(542, 62)
        Me.picHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHeader.TabIndex = 0
        Me.picHeader.TabStop = False
        '
        'Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(542, 333)
        Me.Controls.Add(Me.btnQuit)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnPreferences)
        Me.Controls.Add(Me.btnOpenRTF)
        Me.Controls.Add(Me.btnOpenEditor)
        Me.Controls.Add(Me.linkFeedback)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.linkWebsite)
        Me.Controls.Add(Me.Separator2)
        Me.Controls.Add(Me.linkAboutDev)
        Me.Controls.Add(Me.Separator1)
        Me.Controls.Add(Me.linkAbout)
        Me.Controls.Add(Me.lblPatriot)
        Me.Controls.Add(Me.lblSubtitle)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.picHeader)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zaltaren™ - Tamil Transliterator"
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblSubtitle As System.Windows.Forms.Label
    Friend WithEvents lblPatriot As System.Windows.Forms.Label
    Friend WithEvents linkAbout As System.Windows.Forms.LinkLabel
    Friend WithEvents Separator1 As System.Windows.Forms.Label
    Friend WithEvents linkAboutDev As System.Windows.Forms.LinkLabel
    Friend WithEvents linkWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents Separator2 As System.Windows.Forms.Label
    Friend WithEvents linkFeedback As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnOpenEditor As System.Windows.Forms.Button
    Friend WithEvents btnOpenRTF As System.Windows.Forms.Button
    Friend WithEvents btnPreferences As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnQuit As System.Windows.Forms.Button
End Class
