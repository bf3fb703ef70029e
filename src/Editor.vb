Partial Public Class Editor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Editor))
        Me.editorMenu = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PageSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontStyleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItalicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnderlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StrikeoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnicodeFontsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LathaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VijayaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectFromInstalledFontsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextAligningToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JustifyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BulletToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncreaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DecreaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontColourToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageInputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TamilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TamilNumeralsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomizePreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.DisplaySettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewSelectionMarginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NavigateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.editorStatus = New System.Windows.Forms.StatusStrip()
        Me.PositionLineLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sep3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PositionColumnLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sep2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TotalChars = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Sep1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TotalLines = New System.Windows.Forms.ToolStripStatusLabel()
        Me.background = New System.Windows.Forms.Timer(Me.components)
        Me.fontSelector = New System.Windows.Forms.FontDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.fontSelectionCBX = New System.Windows.Forms.ToolStripComboBox()
        Me.sizeSelectorCBX = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.BoldToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ItalicToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UnderlineToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StrikeOutToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.LeftToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CenterToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.RightToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.JustifyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.FontToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.FCToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.BulletsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.stripTools1 = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.UndoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.RedoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PasteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AboutToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.mainPanel = New System.Windows.Forms.Panel()
        Me.docTabs = New System.Windows.Forms.TabControl()
        Me.lblNothing = New System.Windows.Forms.Label()
        Me.inputBG = New System.Windows.Forms.Timer(Me.components)
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.editorMenu.SuspendLayout()
        Me.editorStatus.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.stripTools1.SuspendLayout()
        Me.mainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'editorMenu
        '
        Me.editorMenu.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.FormatToolStripMenuItem, Me.LanguageInputToolStripMenuItem, Me.InsertToolStripMenuItem, Me.PreferencesToolStripMenuItem, Me.NavigateToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.editorMenu.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.editorMenu.Location = New System.Drawing.Point(0, 0)
        Me.editorMenu.Name = "editorMenu"
        Me.editorMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.editorMenu.Size = New System.Drawing.Size(792, 24)
        Me.editorMenu.TabIndex = 0
        Me.editorMenu.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.SaveAllToolStripMenuItem, Me.CloseToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ToolStripSeparator1, Me.PageSetupToolStripMenuItem, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.ToolStripSeparator2, Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = My.Resources.Resources.newdoc16
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.NewToolStripMenuItem.Text = "&New..."
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = My.Resources.Resources.opendoc16
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.OpenToolStripMenuItem.Text = "&Open..."
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = My.Resources.Resources.save16
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.SaveToolStripMenuItem.Text = "&Save..."
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Image = My.Resources.Resources.saveas16
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.SaveAsToolStripMenuItem.Text = "Sa&ve As..."
        '
        'SaveAllToolStripMenuItem
        '
        Me.SaveAllToolStripMenuItem.Image = My.Resources.Resources.saveall16
        Me.SaveAllToolStripMenuItem.Name = "SaveAllToolStripMenuItem"
        Me.SaveAllToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveAllToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.SaveAllToolStripMenuItem.Text = "Save &All..."
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = CType(resources.GetObject("CloseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.CloseToolStripMenuItem.Text = "Cl&ose..."
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Image = My.Resources.Resources.closeall16
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.CloseAllToolStripMenuItem.Text = "Close all&..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(194, 6)
        '
        'PageSetupToolStripMenuItem
        '
        Me.PageSetupToolStripMenuItem.Name = "PageSetupToolStripMenuItem"
        Me.PageSetupToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.PageSetupToolStripMenuItem.Text = "Page Setup..."
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Image = My.Resources.Resources.print16
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.PrintToolStripMenuItem.Text = "&Print..."
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "Print Preview..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(194, 6)
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.QuitToolStripMenuItem.Text = "&Quit..."
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator3, Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator6, Me.ClearClipboardToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = My.Resources.Resources.cut16
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.CutToolStripMenuItem.Text = "&Cut..."
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = My.Resources.Resources.copy16
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.CopyToolStripMenuItem.Text = "C&opy..."
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = My.Resources.Resources.paste16
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.PasteToolStripMenuItem.Text = "Pas&te..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(156, 6)
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = My.Resources.Resources.undo16
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.UndoToolStripMenuItem.Text = "Und&o..."
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Image = My.Resources.Resources.redo16
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.RedoToolStripMenuItem.Text = "Re&do..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(156, 6)
        '
        'ClearClipboardToolStripMenuItem
        '
        Me.ClearClipboardToolStripMenuItem.Name = "ClearClipboardToolStripMenuItem"
        Me.ClearClipboardToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ClearClipboardToolStripMenuItem.Text = "Clear Clipboar&d..."
        '
        'FormatToolStripMenuItem
        '
        Me.FormatToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FontStyleToolStripMenuItem, Me.FontToolStripMenuItem, Me.TextAligningToolStripMenuItem, Me.BulletToolStripMenuItem, Me.IndentToolStripMenuItem, Me.FontColourToolStripMenuItem})
        Me.FormatToolStripMenuItem.Name = "FormatToolStripMenuItem"
        Me.FormatToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.FormatToolStripMenuItem.Text = "F&ormat"
        '
        'FontStyleToolStripMenuItem
        '
        Me.FontStyleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BoldToolStripMenuItem, Me.ItalicToolStripMenuItem, Me.UnderlineToolStripMenuItem, Me.StrikeoutToolStripMenuItem})
        Me.FontStyleToolStripMenuItem.Name = "FontStyleToolStripMenuItem"
        Me.FontStyleToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.FontStyleToolStripMenuItem.Text = "Font St&yle"
        '
        'BoldToolStripMenuItem
        '
        Me.BoldToolStripMenuItem.CheckOnClick = True
        Me.BoldToolStripMenuItem.Image = My.Resources.Resources.bold
        Me.BoldToolStripMenuItem.Name = "BoldToolStripMenuItem"
        Me.BoldToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BoldToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.BoldToolStripMenuItem.Text = "&Bold"
        '
        'ItalicToolStripMenuItem
        '
        Me.ItalicToolStripMenuItem.CheckOnClick = True
        Me.ItalicToolStripMenuItem.Image = My.Resources.Resources.italic
        Me.ItalicToolStripMenuItem.Name = "ItalicToolStripMenuItem"
        Me.ItalicToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.ItalicToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ItalicToolStripMenuItem.Text = "&Italic"
        '
        'UnderlineToolStripMenuItem
        '
        Me.UnderlineToolStripMenuItem.CheckOnClick = True
        Me.UnderlineToolStripMenuItem.Image = My.Resources.Resources.underline
        Me.UnderlineToolStripMenuItem.Name = "UnderlineToolStripMenuItem"
        Me.UnderlineToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.UnderlineToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.UnderlineToolStripMenuItem.Text = "&Underline"
        '
        'StrikeoutToolStripMenuItem
        '
        Me.StrikeoutToolStripMenuItem.CheckOnClick = True
        Me.StrikeoutToolStripMenuItem.Image = My.Resources.Resources.Strikeout
        Me.StrikeoutToolStripMenuItem.Name = "StrikeoutToolStripMenuItem"
        Me.StrikeoutToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.StrikeoutToolStripMenuItem.Text = "Stri&keout"
        '
        'FontToolStripMenuItem
        '
        Me.FontToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UnicodeFontsToolStripMenuItem, Me.SelectFromInstalledFontsToolStripMenuItem})
        Me.FontToolStripMenuItem.Image = My.Resources.Resources.font
        Me.FontToolStripMenuItem.Name = "FontToolStripMenuItem"
        Me.FontToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.FontToolStripMenuItem.Text = "&Font"
        '
        'UnicodeFontsToolStripMenuItem
        '
        Me.UnicodeFontsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LathaToolStripMenuItem, Me.VijayaToolStripMenuItem})
        Me.UnicodeFontsToolStripMenuItem.Name = "UnicodeFontsToolStripMenuItem"
        Me.UnicodeFontsToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.UnicodeFontsToolStripMenuItem.Text = "Unico&de Fonts"
        '
        'LathaToolStripMenuItem
        '
        Me.LathaToolStripMenuItem.Font = New System.Drawing.Font("Latha", 9.75!)
        Me.LathaToolStripMenuItem.Name = "LathaToolStripMenuItem"
        Me.LathaToolStripMenuItem.Size = New System.Drawing.Size(107, 24)
        Me.LathaToolStripMenuItem.Text = "Latha"
        '
        'VijayaToolStripMenuItem
        '
        Me.VijayaToolStripMenuItem.Font = New System.Drawing.Font("Vijaya", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VijayaToolStripMenuItem.Name = "VijayaToolStripMenuItem"
        Me.VijayaToolStripMenuItem.Size = New System.Drawing.Size(107, 24)
        Me.VijayaToolStripMenuItem.Text = "Vijaya"
        '
        'SelectFromInstalledFontsToolStripMenuItem
        '
        Me.SelectFromInstalledFontsToolStripMenuItem.Name = "SelectFromInstalledFontsToolStripMenuItem"
        Me.SelectFromInstalledFontsToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.SelectFromInstalledFontsToolStripMenuItem.Text = "Select from Installed Fon&ts..."
        '
        'TextAligningToolStripMenuItem
        '
        Me.TextAligningToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LeftToolStripMenuItem, Me.CenterToolStripMenuItem, Me.RightToolStripMenuItem, Me.JustifyToolStripMenuItem})
        Me.TextAligningToolStripMenuItem.Name = "TextAligningToolStripMenuItem"
        Me.TextAligningToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.TextAligningToolStripMenuItem.Text = "Text Aligning"
        '
        'LeftToolStripMenuItem
        '
        Me.LeftToolStripMenuItem.CheckOnClick = True
        Me.LeftToolStripMenuItem.Image = My.Resources.Resources.alignleft
        Me.LeftToolStripMenuItem.Name = "LeftToolStripMenuItem"
        Me.LeftToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.LeftToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.LeftToolStripMenuItem.Text = "Left"
        '
        'CenterToolStripMenuItem
        '
        Me.CenterToolStripMenuItem.CheckOnClick = True
        Me.CenterToolStripMenuItem.Image = My.Resources.Resources.aligncenter
        Me.CenterToolStripMenuItem.Name = "CenterToolStripMenuItem"
        Me.CenterToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.CenterToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.CenterToolStripMenuItem.Text = "Center"
        '
        'RightToolStripMenuItem
        '
        Me.RightToolStripMenuItem.CheckOnClick = True
        Me.RightToolStripMenuItem.Image = My.Resources.Resources.alignright
        Me.RightToolStripMenuItem.Name = "RightToolStripMenuItem"
        Me.RightToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.RightToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.RightToolStripMenuItem.Text = "Right"
        '
        'JustifyToolStripMenuItem
        '
        Me.JustifyToolStripMenuItem.Image = My.Resources.Resources.alignjustify
        Me.JustifyToolStripMenuItem.Name = "JustifyToolStripMenuItem"
        Me.JustifyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.JustifyToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.JustifyToolStripMenuItem.Text = "Justify"
        '
        'BulletToolStripMenuItem
        '
        Me.BulletToolStripMenuItem.Image = My.Resources.Resources.bullets16
        Me.BulletToolStripMenuItem.Name = "BulletToolStripMenuItem"
        Me.BulletToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.BulletToolStripMenuItem.Text = "Bullets"
        '
        'IndentToolStripMenuItem
        '
        Me.IndentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IncreaseToolStripMenuItem, Me.DecreaseToolStripMenuItem})
        Me.IndentToolStripMenuItem.Name = "IndentToolStripMenuItem"
        Me.IndentToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.IndentToolStripMenuItem.Text = "Indent"
        '
        'IncreaseToolStripMenuItem
        '
        Me.IncreaseToolStripMenuItem.Name = "IncreaseToolStripMenuItem"
        Me.IncreaseToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.IncreaseToolStripMenuItem.Text = "Increase"
        '
        'DecreaseToolStripMenuItem
        '
        Me.DecreaseToolStripMenuItem.Name = "DecreaseToolStripMenuItem"
        Me.DecreaseToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.DecreaseToolStripMenuItem.Text = "Decrease"
        '
        'FontColourToolStripMenuItem
        '
        Me.FontColourToolStripMenuItem.Image = My.Resources.Resources.colorselect16
        Me.FontColourToolStripMenuItem.Name = "FontColourToolStripMenuItem"
        Me.FontColourToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.FontColourToolStripMenuItem.Text = "Font Colour"
        '
        'LanguageInputToolStripMenuItem
        '
        Me.LanguageInputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishToolStripMenuItem, Me.TamilToolStripMenuItem})
        Me.LanguageInputToolStripMenuItem.Name = "LanguageInputToolStripMenuItem"
        Me.LanguageInputToolStripMenuItem.Size = New System.Drawing.Size(95, 20)
        Me.LanguageInputToolStripMenuItem.Text = "Lan&guage Input"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.EnglishToolStripMenuItem.Text = "Engl&ish"
        '
        'TamilToolStripMenuItem
        '
        Me.TamilToolStripMenuItem.Name = "TamilToolStripMenuItem"
        Me.TamilToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.TamilToolStripMenuItem.Text = "Ta&mil"
        '
        'InsertToolStripMenuItem
        '
        Me.InsertToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateTimeToolStripMenuItem, Me.ImageToolStripMenuItem, Me.TamilNumeralsToolStripMenuItem})
        Me.InsertToolStripMenuItem.Name = "InsertToolStripMenuItem"
        Me.InsertToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.InsertToolStripMenuItem.Text = "&Insert"
        '
        'DateTimeToolStripMenuItem
        '
        Me.DateTimeToolStripMenuItem.Image = My.Resources.Resources.DateTime16
        Me.DateTimeToolStripMenuItem.Name = "DateTimeToolStripMenuItem"
        Me.DateTimeToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DateTimeToolStripMenuItem.Text = "Date/Time"
        '
        'ImageToolStripMenuItem
        '
        Me.ImageToolStripMenuItem.Image = My.Resources.Resources.image16
        Me.ImageToolStripMenuItem.Name = "ImageToolStripMenuItem"
        Me.ImageToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ImageToolStripMenuItem.Text = "Image"
        '
        'TamilNumeralsToolStripMenuItem
        '
        Me.TamilNumeralsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripSeparator12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem14})
        Me.TamilNumeralsToolStripMenuItem.Name = "TamilNumeralsToolStripMenuItem"
        Me.TamilNumeralsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.TamilNumeralsToolStripMenuItem.Text = "Tamil Numerals"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Font = New System.Drawing.Font("Latha", 9.75!)
        Me.ToolStripMenuItem2.Image = My.Resources.Resources._0
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem2.Text = "௦"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Font = New System.Drawing.Font("Latha", 9.75!)
        Me.ToolStripMenuItem3.Image = My.Resources.Resources._1
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem3.Text = "௧"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Font = New System.Drawing.Font("Latha", 9.75!)
        Me.ToolStripMenuItem4.Image = My.Resources.Resources._2
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem4.Text = "௨"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Font = New System.Drawing.Font("Latha", 9.75!)
        Me.ToolStripMenuItem5.Image = My.Resources.Resources._3
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem5.Text = "௩"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Font = New System.Drawing.Font("Latha", 9.75!)
        Me.ToolStripMenuItem6.Image = My.Resources.Resources._4
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem6.Text = "௪"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Font = New System.Drawing.Font("Latha", 9.75!)
        Me.ToolStripMenuItem7.Image = My.Resources.Resources._5
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem7.Text = "௫"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Font = New System.Drawing.Font("Latha", 9.75!)
        Me.ToolStripMenuItem8.Image = My.Resources.Resources._6
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem8.Text = "௬"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Font = New System.Drawing.Font("Latha", 9.75!)
        Me.ToolStripMenuItem9.Image = My.Resources.Resources._7
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem9.Text = "௭"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Font = New System.Drawing.Font("Latha", 9.75!)
        Me.ToolStripMenuItem10.Image = My.Resources.Resources._8
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem10.Text = "௮"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Font = New System.Drawing.Font("Latha", 9.75!)
        Me.ToolStripMenuItem11.Image = My.Resources.Resources._9
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem11.Text = "௯"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Font = New System.Drawing.Font("Latha", 9.75!)
        Me.ToolStripMenuItem12.Image = My.Resources.Resources._10
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem12.Text = "௰"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(149, 6)
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Font = New System.Drawing.Font("Latha", 9.75!)
        Me.ToolStripMenuItem13.Image = My.Resources.Resources._100
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem13.Text = "௱"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Font = New System.Drawing.Font("Latha", 9.75!)
        Me.ToolStripMenuItem14.Image = My.Resources.Resources._1000
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem14.Text = "௲"
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomizePreferencesToolStripMenuItem, Me.ToolStripSeparator9, Me.DisplaySettingsToolStripMenuItem})
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.PreferencesToolStripMenuItem.Text = "P&references"
        '
        'CustomizePreferencesToolStripMenuItem
        '
        Me.CustomizePreferencesToolStripMenuItem.Image = My.Resources.Resources.generalset16
        Me.CustomizePreferencesToolStripMenuItem.Name = "CustomizePreferencesToolStripMenuItem"
        Me.CustomizePreferencesToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.CustomizePreferencesToolStripMenuItem.Text = "Customi&ze Preferences..."
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(193, 6)
        '
        'DisplaySettingsToolStripMenuItem
        '
        Me.DisplaySettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewSelectionMarginToolStripMenuItem})
        Me.DisplaySettingsToolStripMenuItem.Image = My.Resources.Resources.displayset16
        Me.DisplaySettingsToolStripMenuItem.Name = "DisplaySettingsToolStripMenuItem"
        Me.DisplaySettingsToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.DisplaySettingsToolStripMenuItem.Text = "Display Settings"
        '
        'ViewSelectionMarginToolStripMenuItem
        '
        Me.ViewSelectionMarginToolStripMenuItem.CheckOnClick = True
        Me.ViewSelectionMarginToolStripMenuItem.Name = "ViewSelectionMarginToolStripMenuItem"
        Me.ViewSelectionMarginToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ViewSelectionMarginToolStripMenuItem.Text = "View Selection Margin"
        '
        'NavigateToolStripMenuItem
        '
        Me.NavigateToolStripMenuItem.Name = "NavigateToolStripMenuItem"
        Me.NavigateToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.NavigateToolStripMenuItem.Text = "N&avigate"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewHelpToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ViewHelpToolStripMenuItem
        '
        Me.ViewHelpToolStripMenuItem.Image = My.Resources.Resources.help16
        Me.ViewHelpToolStripMenuItem.Name = "ViewHelpToolStripMenuItem"
        Me.ViewHelpToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ViewHelpToolStripMenuItem.Text = "&View Help..."
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.about16
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'editorStatus
        '
        Me.editorStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PositionLineLabel, Me.Sep3, Me.PositionColumnLabel, Me.Sep2, Me.TotalChars, Me.Sep1, Me.TotalLines})
        Me.editorStatus.Location = New System.Drawing.Point(0, 431)
        Me.editorStatus.Name = "editorStatus"
        Me.editorStatus.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.editorStatus.Size = New System.Drawing.Size(792, 22)
        Me.editorStatus.TabIndex = 2
        Me.editorStatus.Text = "StatusStrip1"
        '
        'PositionLineLabel
        '
        Me.PositionLineLabel.Name = "PositionLineLabel"
        Me.PositionLineLabel.Size = New System.Drawing.Size(32, 17)
        Me.PositionLineLabel.Text = "Line:"
        '
        'Sep3
        '
        Me.Sep3.Name = "Sep3"
        Me.Sep3.Size = New System.Drawing.Size(10, 17)
        Me.Sep3.Text = "|"
        '
        'PositionColumnLabel
        '
        Me.PositionColumnLabel.Name = "PositionColumnLabel"
        Me.PositionColumnLabel.Size = New System.Drawing.Size(28, 17)
        Me.PositionColumnLabel.Text = "Col:"
        '
        'Sep2
        '
        Me.Sep2.Name = "Sep2"
        Me.Sep2.Size = New System.Drawing.Size(10, 17)
        Me.Sep2.Text = "|"
        '
        'TotalChars
        '
        Me.TotalChars.Name = "TotalChars"
        Me.TotalChars.Size = New System.Drawing.Size(40, 17)
        Me.TotalChars.Text = "Chars:"
        '
        'Sep1
        '
        Me.Sep1.Name = "Sep1"
        Me.Sep1.Size = New System.Drawing.Size(10, 17)
        Me.Sep1.Text = "|"
        '
        'TotalLines
        '
        Me.TotalLines.Name = "TotalLines"
        Me.TotalLines.Size = New System.Drawing.Size(37, 17)
        Me.TotalLines.Text = "Lines:"
        '
        'background
        '
        Me.background.Enabled = True
        Me.background.Interval = 1
        '
        'fontSelector
        '
        Me.fontSelector.AllowSimulations = False
        Me.fontSelector.Color = System.Drawing.SystemColors.ControlText
        Me.fontSelector.Font = New System.Drawing.Font("Latha", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fontSelector.FontMustExist = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.fontSelectionCBX, Me.sizeSelectorCBX, Me.ToolStripSeparator8, Me.BoldToolStripButton, Me.ItalicToolStripButton, Me.UnderlineToolStripButton, Me.StrikeOutToolStripButton, Me.ToolStripSeparator5, Me.LeftToolStripButton, Me.CenterToolStripButton, Me.RightToolStripButton, Me.JustifyToolStripButton, Me.ToolStripSeparator10, Me.FontToolStripButton, Me.FCToolStripButton, Me.ToolStripSeparator11, Me.BulletsToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 49)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(792, 25)
        Me.ToolStrip1.TabIndex = 10
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(34, 22)
        Me.ToolStripLabel1.Text = "Font:"
        '
        'fontSelectionCBX
        '
        Me.fontSelectionCBX.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.fontSelectionCBX.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.fontSelectionCBX.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.fontSelectionCBX.Name = "fontSelectionCBX"
        Me.fontSelectionCBX.Size = New System.Drawing.Size(140, 25)
        '
        'sizeSelectorCBX
        '
        Me.sizeSelectorCBX.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.sizeSelectorCBX.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.sizeSelectorCBX.AutoSize = False
        Me.sizeSelectorCBX.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.sizeSelectorCBX.Items.AddRange(New Object() {"8", "10", "11", "12", "14", "16", "18", "20", "24", "32", "48", "64", "72"})
        Me.sizeSelectorCBX.Name = "sizeSelectorCBX"
        Me.sizeSelectorCBX.Size = New System.Drawing.Size(50, 23)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'BoldToolStripButton
        '
        Me.BoldToolStripButton.CheckOnClick = True
        Me.BoldToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BoldToolStripButton.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoldToolStripButton.Image = My.Resources.Resources.bold
        Me.BoldToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BoldToolStripButton.Name = "BoldToolStripButton"
        Me.BoldToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.BoldToolStripButton.Text = "Bold"
        '
        'ItalicToolStripButton
        '
        Me.ItalicToolStripButton.CheckOnClick = True
        Me.ItalicToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ItalicToolStripButton.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItalicToolStripButton.Image = My.Resources.Resources.italic
        Me.ItalicToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ItalicToolStripButton.Name = "ItalicToolStripButton"
        Me.ItalicToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ItalicToolStripButton.Text = "Italic"
        '
        'UnderlineToolStripButton
        '
        Me.UnderlineToolStripButton.CheckOnClick = True
        Me.UnderlineToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UnderlineToolStripButton.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnderlineToolStripButton.Image = My.Resources.Resources.underline
        Me.UnderlineToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UnderlineToolStripButton.Name = "UnderlineToolStripButton"
        Me.UnderlineToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.UnderlineToolStripButton.Text = "Underline"
        '
        'StrikeOutToolStripButton
        '
        Me.StrikeOutToolStripButton.CheckOnClick = True
        Me.StrikeOutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StrikeOutToolStripButton.Image = My.Resources.Resources.Strikeout
        Me.StrikeOutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StrikeOutToolStripButton.Name = "StrikeOutToolStripButton"
        Me.StrikeOutToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.StrikeOutToolStripButton.Text = "Strikeout"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'LeftToolStripButton
        '
        Me.LeftToolStripButton.CheckOnClick = True
        Me.LeftToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.LeftToolStripButton.Image = My.Resources.Resources.alignleft
        Me.LeftToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LeftToolStripButton.Name = "LeftToolStripButton"
        Me.LeftToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.LeftToolStripButton.Text = "Align Left"
        '
        'CenterToolStripButton
        '
        Me.CenterToolStripButton.CheckOnClick = True
        Me.CenterToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CenterToolStripButton.Image = My.Resources.Resources.aligncenter
        Me.CenterToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CenterToolStripButton.Name = "CenterToolStripButton"
        Me.CenterToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CenterToolStripButton.Text = "Align Center"
        '
        'RightToolStripButton
        '
        Me.RightToolStripButton.CheckOnClick = True
        Me.RightToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RightToolStripButton.Image = My.Resources.Resources.alignright
        Me.RightToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RightToolStripButton.Name = "RightToolStripButton"
        Me.RightToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.RightToolStripButton.Text = "Align Right"
        '
        'JustifyToolStripButton
        '
        Me.JustifyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.JustifyToolStripButton.Image = My.Resources.Resources.alignjustify
        Me.JustifyToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.JustifyToolStripButton.Name = "JustifyToolStripButton"
        Me.JustifyToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.JustifyToolStripButton.Text = "ToolStripButton1"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'FontToolStripButton
        '
        Me.FontToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FontToolStripButton.Image = My.Resources.Resources.font
        Me.FontToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FontToolStripButton.Name = "FontToolStripButton"
        Me.FontToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.FontToolStripButton.Text = "Change Font"
        '
        'FCToolStripButton
        '
        Me.FCToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FCToolStripButton.Image = My.Resources.Resources.colorselect16
        Me.FCToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FCToolStripButton.Name = "FCToolStripButton"
        Me.FCToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.FCToolStripButton.Text = "Change Fore-colour"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'BulletsToolStripButton
        '
        Me.BulletsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BulletsToolStripButton.Image = My.Resources.Resources.bullets16
        Me.BulletsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BulletsToolStripButton.Name = "BulletsToolStripButton"
        Me.BulletsToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.BulletsToolStripButton.Text = "Bullets"
        '
        'stripTools1
        '
        Me.stripTools1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.PrintToolStripButton, Me.toolStripSeparator, Me.UndoToolStripButton, Me.RedoToolStripButton, Me.ToolStripSeparator7, Me.CutToolStripButton, Me.CopyToolStripButton, Me.PasteToolStripButton, Me.toolStripSeparator4, Me.HelpToolStripButton, Me.AboutToolStripButton})
        Me.stripTools1.Location = New System.Drawing.Point(0, 24)
        Me.stripTools1.Name = "stripTools1"
        Me.stripTools1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.stripTools1.Size = New System.Drawing.Size(792, 25)
        Me.stripTools1.TabIndex = 9
        Me.stripTools1.Text = "ToolStrip1"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = My.Resources.Resources.newdoc16
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "&New"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = My.Resources.Resources.opendoc16
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "&Open"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = My.Resources.Resources.save16
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "&Save"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = My.Resources.Resources.print16
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton.Text = "&Print"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'UndoToolStripButton
        '
        Me.UndoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UndoToolStripButton.Image = My.Resources.Resources.undo16
        Me.UndoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UndoToolStripButton.Name = "UndoToolStripButton"
        Me.UndoToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.UndoToolStripButton.Text = "Undo"
        '
        'RedoToolStripButton
        '
        Me.RedoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RedoToolStripButton.Image = My.Resources.Resources.redo16
        Me.RedoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RedoToolStripButton.Name = "RedoToolStripButton"
        Me.RedoToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.RedoToolStripButton.Text = "Redo"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'CutToolStripButton
        '
        Me.CutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CutToolStripButton.Image = My.Resources.Resources.cut16
        Me.CutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripButton.Name = "CutToolStripButton"
        Me.CutToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CutToolStripButton.Text = "C&ut"
        '
        'CopyToolStripButton
        '
        Me.CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyToolStripButton.Image = My.Resources.Resources.copy16
        Me.CopyToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripButton.Name = "CopyToolStripButton"
        Me.CopyToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CopyToolStripButton.Text = "&Copy"
        '
        'PasteToolStripButton
        '
        Me.PasteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteToolStripButton.Image = My.Resources.Resources.paste16
        Me.PasteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripButton.Name = "PasteToolStripButton"
        Me.PasteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PasteToolStripButton.Text = "&Paste"
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        Me.toolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = My.Resources.Resources.help16
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "Help"
        '
        'AboutToolStripButton
        '
        Me.AboutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AboutToolStripButton.Image = My.Resources.Resources.about16
        Me.AboutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AboutToolStripButton.Name = "AboutToolStripButton"
        Me.AboutToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.AboutToolStripButton.Text = "About"
        '
        'mainPanel
        '
        Me.mainPanel.Controls.Add(Me.docTabs)
        Me.mainPanel.Controls.Add(Me.lblNothing)
        Me.mainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainPanel.Location = New System.Drawing.Point(0, 74)
        Me.mainPanel.Name = "mainPanel"
        Me.mainPanel.Size = New System.Drawing.Size(792, 357)
        Me.mainPanel.TabIndex = 11
        '
        'docTabs
        '
        Me.docTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.docTabs.Location = New System.Drawing.Point(0, 0)
        Me.docTabs.Name = "docTabs"
        Me.docTabs.SelectedIndex = 0
        Me.docTabs.Size = New System.Drawing.Size(792, 357)
        Me.docTabs.TabIndex = 7
        '
        'lblNothing
        '
        Me.lblNothing.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNothing.AutoSize = True
        Me.lblNothing.BackColor = System.Drawing.Color.Transparent
        Me.lblNothing.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNothing.ForeColor = System.Drawing.Color.Gray
        Me.lblNothing.Location = New System.Drawing.Point(270, 162)
        Me.lblNothing.Name = "lblNothing"
        Me.lblNothing.Size = New System.Drawing.Size(253, 33)
        Me.lblNothing.TabIndex = 5
        Me.lblNothing.Text = "No open documents"
        '
        'inputBG
        '
        Me.inputBG.Enabled = True
        Me.inputBG.Interval = 1
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Editor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(792, 453)
        Me.Controls.Add(Me.mainPanel)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.stripTools1)
        Me.Controls.Add(Me.editorStatus)
        Me.Controls.Add(Me.editorMenu)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.editorMenu
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimumSize = New System.Drawing.Size(800, 480)
        Me.Name = "Editor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zaltaren™ - Editor"
        Me.editorMenu.ResumeLayout(False)
        Me.editorMenu.PerformLayout()
        Me.editorStatus.ResumeLayout(False)
        Me.editorStatus.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.stripTools1.ResumeLayout(False)
        Me.stripTools1.PerformLayout()
        Me.mainPanel.ResumeLayout(False)
        Me.mainPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
