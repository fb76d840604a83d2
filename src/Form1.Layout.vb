Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.filemenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.newfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.openfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.removeall = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.savefile = New System.Windows.Forms.ToolStripMenuItem()
        Me.autosave = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPrintPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPageSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.exitapp = New System.Windows.Forms.ToolStripMenuItem()
        Me.editmenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.undos = New System.Windows.Forms.ToolStripMenuItem()
        Me.redos = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cuts = New System.Windows.Forms.ToolStripMenuItem()
        Me.copys = New System.Windows.Forms.ToolStripMenuItem()
        Me.pastes = New System.Windows.Forms.ToolStripMenuItem()
        Me.clears = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.selects = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.formatmenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtfont = New System.Windows.Forms.ToolStripMenuItem()
        Me.txthighlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.highlighter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.highlightcolor = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtparagraph = New System.Windows.Forms.ToolStripMenuItem()
        Me.findmenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtfind = New System.Windows.Forms.ToolStripMenuItem()
        Me.findreplace = New System.Windows.Forms.ToolStripMenuItem()
        Me.insertmenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.insertimg = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.currentfile = New System.Windows.Forms.ToolStripStatusLabel()
        Me.progressbar2 = New System.Windows.Forms.ToolStripProgressBar()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Tabcontrolctxmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.renametab = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.removetab = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.closetab = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.savesetting = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.controlboxchk = New System.Windows.Forms.CheckBox()
        Me.defforecolorbttn = New System.Windows.Forms.Button()
        Me.deffontbttn = New System.Windows.Forms.Button()
        Me.defforecolortxtbox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.deffonttxtbox = New System.Windows.Forms.TextBox()
        Me.detecturl = New System.Windows.Forms.CheckBox()
        Me.wordwrap = New System.Windows.Forms.CheckBox()
        Me.dragdropitem = New System.Windows.Forms.CheckBox()
        Me.accepttab = New System.Windows.Forms.CheckBox()
        Me.loadfiles = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.countrytxtbox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ziptxtbox = New System.Windows.Forms.MaskedTextBox()
        Me.cellphtxtbox = New System.Windows.Forms.MaskedTextBox()
        Me.workphtxtbox = New System.Windows.Forms.MaskedTextBox()
        Me.homephtxtbox = New System.Windows.Forms.MaskedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.statetxtbox = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.citytxtbox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.streettxtbox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.emailtxtbox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nametxtbox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.backbttn = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.fwdbttn = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.stopbttn = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.refreshbttn = New System.Windows.Forms.ToolStripLabel()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.rtfctxmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cuts2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.copys2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pastes2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.clears2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.selects2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtfont2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtparagraph2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtfind2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.findreplace2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.richtextbox2 = New RichTextBoxPrintCtrl.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.notifyctxmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.showapp = New System.Windows.Forms.ToolStripMenuItem()
        Me.hideapp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.read = New System.Windows.Forms.ToolStripMenuItem()
        Me.newpass = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.loadback = New System.Windows.Forms.ToolStripMenuItem()
        Me.backdata = New System.Windows.Forms.ToolStripMenuItem()
        Me.clearbackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.showtop = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.restoredef = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.donate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.aboutapp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.exitapp2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FontDialog2 = New System.Windows.Forms.FontDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Tabcontrolctxmenu.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.rtfctxmenu.SuspendLayout()
        Me.notifyctxmenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.filemenu, Me.editmenu, Me.formatmenu, Me.findmenu, Me.insertmenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(518, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.TabStop = True
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'filemenu
        '
        Me.filemenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.newfile, Me.openfile, Me.removeall, Me.toolStripSeparator, Me.savefile, Me.autosave, Me.toolStripSeparator1, Me.btnPrint, Me.btnPrintPreview, Me.btnPageSetup, Me.toolStripSeparator2, Me.exitapp})
        Me.filemenu.Name = "filemenu"
        Me.filemenu.Size = New System.Drawing.Size(37, 20)
        Me.filemenu.Text = "&File"
        '
        'newfile
        '
        Me.newfile.Image = CType(resources.GetObject("newfile.Image"), System.Drawing.Image)
        Me.newfile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.newfile.Name = "newfile"
        Me.newfile.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.newfile.Size = New System.Drawing.Size(146, 22)
        Me.newfile.Text = "New"
        Me.newfile.ToolTipText = "Creates a new document"
        '
        'openfile
        '
        Me.openfile.Image = CType(resources.GetObject("openfile.Image"), System.Drawing.Image)
        Me.openfile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.openfile.Name = "openfile"
        Me.openfile.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.openfile.Size = New System.Drawing.Size(146, 22)
        Me.openfile.Text = "Open"
        Me.openfile.ToolTipText = "Opens an existing document"
        '
        'removeall
        '
        Me.removeall.Name = "removeall"
        Me.removeall.Size = New System.Drawing.Size(146, 22)
        Me.removeall.Text = "Remove All"
        Me.removeall.ToolTipText = "Deletes all documents from Quick Notes filesystem"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(143, 6)
        '
        'savefile
        '
        Me.savefile.Image = CType(resources.GetObject("savefile.Image"), System.Drawing.Image)
        Me.savefile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.savefile.Name = "savefile"
        Me.savefile.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.savefile.Size = New System.Drawing.Size(146, 22)
        Me.savefile.Text = "&Save"
        Me.savefile.ToolTipText = "Saves the active document"
        '
        'autosave
        '
        Me.autosave.Name = "autosave"
        Me.autosave.Size = New System.Drawing.Size(146, 22)
        Me.autosave.Text = "Auto Save"
        Me.autosave.ToolTipText = "Automatically saves the changes made to the active document"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(143, 6)
        '
        'btnPrint
        '
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.btnPrint.Size = New System.Drawing.Size(146, 22)
        Me.btnPrint.Text = "Print"
        Me.btnPrint.ToolTipText = "Prints active document"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Image = CType(resources.GetObject("btnPrintPreview.Image"), System.Drawing.Image)
        Me.btnPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(146, 22)
        Me.btnPrintPreview.Text = "Print Pre&view"
        Me.btnPrintPreview.ToolTipText = "Displays full pages"
        '
        'btnPageSetup
        '
        Me.btnPageSetup.Name = "btnPageSetup"
        Me.btnPageSetup.Size = New System.Drawing.Size(146, 22)
        Me.btnPageSetup.Text = "Page Setup"
        Me.btnPageSetup.ToolTipText = "Changes page layout settings"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(143, 6)
        '
        'exitapp
        '
        Me.exitapp.Name = "exitapp"
        Me.exitapp.Size = New System.Drawing.Size(146, 22)
        Me.exitapp.Text = "Exit"
        Me.exitapp.ToolTipText = "Exits application"
        '
        'editmenu
        '
        Me.editmenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.undos, Me.redos, Me.toolStripSeparator3, Me.cuts, Me.copys, Me.pastes, Me.clears, Me.toolStripSeparator4, Me.selects, Me.ToolStripSeparator12, Me.ClearClipboardToolStripMenuItem})
        Me.editmenu.Name = "editmenu"
        Me.editmenu.Size = New System.Drawing.Size(39, 20)
        Me.editmenu.Text = "&Edit"
        '
        'undos
        '
        Me.undos.Image = My.Resources.Resources.Undo
        Me.undos.Name = "undos"
        Me.undos.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.undos.Size = New System.Drawing.Size(164, 22)
        Me.undos.Text = "Undo"
        Me.undos.ToolTipText = "Reverses the last action"
        '
        'redos
        '
        Me.redos.Image = My.Resources.Resources.Redo
        Me.redos.Name = "redos"
        Me.redos.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.redos.Size = New System.Drawing.Size(164, 22)
        Me.redos.Text = "Redo"
        Me.redos.ToolTipText = "Reapplies the last action"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(161, 6)
        '
        'cuts
        '
        Me.cuts.Image = CType(resources.GetObject("cuts.Image"), System.Drawing.Image)
        Me.cuts.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cuts.Name = "cuts"
        Me.cuts.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.cuts.Size = New System.Drawing.Size(164, 22)
        Me.cuts.Text = "Cut"
        Me.cuts.ToolTipText = "Cuts the current selection and puts it on the Clipboard"
        '
        'copys
        '
        Me.copys.Image = CType(resources.GetObject("copys.Image"), System.Drawing.Image)
        Me.copys.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.copys.Name = "copys"
        Me.copys.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.copys.Size = New System.Drawing.Size(164, 22)
        Me.copys.Text = "Copy"
        Me.copys.ToolTipText = "Copies the current selection to the Clipboard"
        '
        'pastes
        '
        Me.pastes.Image = CType(resources.GetObject("pastes.Image"), System.Drawing.Image)
        Me.pastes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.pastes.Name = "pastes"
        Me.pastes.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.pastes.Size = New System.Drawing.Size(164, 22)
        Me.pastes.Text = "Paste"
        Me.pastes.ToolTipText = "Inserts Clipboard contents"
        '
        'clears
        '
        Me.clears.Name = "clears"
        Me.clears.ShortcutKeyDisplayString = "Del"
        Me.clears.Size = New System.Drawing.Size(164, 22)
        Me.clears.Text = "Clear"
        Me.clears.ToolTipText = "Erases the selection"
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        Me.toolStripSeparator4.Size = New System.Drawing.Size(161, 6)
        '
        'selects
        '
        Me.selects.Image = My.Resources.Resources.SelectAll
        Me.selects.Name = "selects"
        Me.selects.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.selects.Size = New System.Drawing.Size(164, 22)
        Me.selects.Text = "Select All"
        Me.selects.ToolTipText = "Selects the entire document"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(161, 6)
        '
        'ClearClipboardToolStripMenuItem
        '
        Me.ClearClipboardToolStripMenuItem.Name = "ClearClipboardToolStripMenuItem"
        Me.ClearClipboardToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ClearClipboardToolStripMenuItem.Text = "Clear Clipboard"
        Me.ClearClipboardToolStripMenuItem.ToolTipText = "Emptys the Clipboard"
        '
        'formatmenu
        '
        Me.formatmenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtfont, Me.txthighlight, Me.txtparagraph})
        Me.formatmenu.Name = "formatmenu"
        Me.formatmenu.Size = New System.Drawing.Size(57, 20)
        Me.formatmenu.Text = "For&mat"
        '
        'txtfont
        '
        Me.txtfont.Image = My.Resources.Resources.Font
        Me.txtfont.Name = "txtfont"
        Me.txtfont.Size = New System.Drawing.Size(134, 22)
        Me.txtfont.Text = "Font"
        Me.txtfont.ToolTipText = "Sselects font for the current selection"
        '
        'txthighlight
        '
        Me.txthighlight.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.highlighter, Me.ToolStripSeparator13, Me.highlightcolor})
        Me.txthighlight.Image = My.Resources.Resources.Highlighter
        Me.txthighlight.Name = "txthighlight"
        Me.txthighlight.Size = New System.Drawing.Size(134, 22)
        Me.txthighlight.Text = "Highlighter"
        '
        'highlighter
        '
        Me.highlighter.Image = My.Resources.Resources.Highlighter
        Me.highlighter.Name = "highlighter"
        Me.highlighter.Size = New System.Drawing.Size(134, 22)
        Me.highlighter.Text = "Highlighter"
        Me.highlighter.ToolTipText = "Highlights the current selection"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(131, 6)
        '
        'highlightcolor
        '
        Me.highlightcolor.Name = "highlightcolor"
        Me.highlightcolor.Size = New System.Drawing.Size(134, 22)
        Me.highlightcolor.Text = "Color"
        Me.highlightcolor.ToolTipText = "Picks a color to highlight the current selection"
        '
        'txtparagraph
        '
        Me.txtparagraph.Image = My.Resources.Resources.para3
        Me.txtparagraph.Name = "txtparagraph"
        Me.txtparagraph.Size = New System.Drawing.Size(134, 22)
        Me.txtparagraph.Text = "Paragraph"
        Me.txtparagraph.ToolTipText = "Formats current or selected paragraph(s)."
        '
        'findmenu
        '
        Me.findmenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtfind, Me.findreplace})
        Me.findmenu.Name = "findmenu"
        Me.findmenu.Size = New System.Drawing.Size(42, 20)
        Me.findmenu.Text = "Fin&d"
        '
        'txtfind
        '
        Me.txtfind.Image = My.Resources.Resources.Find
        Me.txtfind.Name = "txtfind"
        Me.txtfind.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.txtfind.Size = New System.Drawing.Size(207, 22)
        Me.txtfind.Text = "Find"
        Me.txtfind.ToolTipText = "Finds the specified text"
        '
        'findreplace
        '
        Me.findreplace.Name = "findreplace"
        Me.findreplace.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.findreplace.Size = New System.Drawing.Size(207, 22)
        Me.findreplace.Text = "Find and Replace"
        Me.findreplace.ToolTipText = "Replaces specific text with different text"
        '
        'insertmenu
        '
        Me.insertmenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.insertimg})
        Me.insertmenu.Name = "insertmenu"
        Me.insertmenu.Size = New System.Drawing.Size(48, 20)
        Me.insertmenu.Text = "&Insert"
        '
        'insertimg
        '
        Me.insertimg.Image = My.Resources.Resources.Image2
        Me.insertimg.Name = "insertimg"
        Me.insertimg.Size = New System.Drawing.Size(107, 22)
        Me.insertimg.Text = "Image"
        Me.insertimg.ToolTipText = "Inserts an image into the active document"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.currentfile, Me.progressbar2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 460)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(518, 22)
        Me.StatusStrip1.TabIndex = 39
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'currentfile
        '
        Me.currentfile.Name = "currentfile"
        Me.currentfile.Size = New System.Drawing.Size(0, 17)
        '
        'progressbar2
        '
        Me.progressbar2.Name = "progressbar2"
        Me.progressbar2.Size = New System.Drawing.Size(100, 16)
        Me.progressbar2.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.ContextMenuStrip = Me.Tabcontrolctxmenu
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(518, 436)
        Me.TabControl1.TabIndex = 1
        '
        'Tabcontrolctxmenu
        '
        Me.Tabcontrolctxmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.renametab, Me.ToolStripSeparator18, Me.removetab, Me.ToolStripSeparator19, Me.closetab})
        Me.Tabcontrolctxmenu.Name = "Tabcontrolctxmenu"
        Me.Tabcontrolctxmenu.Size = New System.Drawing.Size(118, 82)
        '
        'renametab
        '
        Me.renametab.Name = "renametab"
        Me.renametab.Size = New System.Drawing.Size(117, 22)
        Me.renametab.Text = "Rename"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(114, 6)
        '
        'removetab
        '
        Me.removetab.Name = "removetab"
        Me.removetab.Size = New System.Drawing.Size(117, 22)
        Me.removetab.Text = "Remove"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(114, 6)
        '
        'closetab
        '
        Me.closetab.Name = "closetab"
        Me.closetab.Size = New System.Drawing.Size(117, 22)
        Me.closetab.Text = "Close"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Controls.Add(Me.RichTextBox1)
        Me.TabPage1.Controls.Add(Me.richtextbox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(510, 410)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Start Page"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(3, 3)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(504, 404)
        Me.TabControl2.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(496, 378)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "User Information & Application Settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.savesetting)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.countrytxtbox)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.ziptxtbox)
        Me.GroupBox1.Controls.Add(Me.cellphtxtbox)
        Me.GroupBox1.Controls.Add(Me.workphtxtbox)
        Me.GroupBox1.Controls.Add(Me.homephtxtbox)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.statetxtbox)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.citytxtbox)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.streettxtbox)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.emailtxtbox)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.nametxtbox)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(490, 372)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "User Information"
        '
        'savesetting
        '
        Me.savesetting.BackColor = System.Drawing.SystemColors.Info
        Me.savesetting.Location = New System.Drawing.Point(213, 168)
        Me.savesetting.Name = "savesetting"
        Me.savesetting.Size = New System.Drawing.Size(44, 23)
        Me.savesetting.TabIndex = 25
        Me.savesetting.Text = "Save"
        Me.savesetting.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.controlboxchk)
        Me.GroupBox2.Controls.Add(Me.defforecolorbttn)
        Me.GroupBox2.Controls.Add(Me.deffontbttn)
        Me.GroupBox2.Controls.Add(Me.defforecolortxtbox)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.deffonttxtbox)
        Me.GroupBox2.Controls.Add(Me.detecturl)
        Me.GroupBox2.Controls.Add(Me.wordwrap)
        Me.GroupBox2.Controls.Add(Me.dragdropitem)
        Me.GroupBox2.Controls.Add(Me.accepttab)
        Me.GroupBox2.Controls.Add(Me.loadfiles)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 191)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(445, 166)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Application Settings"
        '
        'controlboxchk
        '
        Me.controlboxchk.AutoSize = True
        Me.controlboxchk.Location = New System.Drawing.Point(15, 143)
        Me.controlboxchk.Name = "controlboxchk"
        Me.controlboxchk.Size = New System.Drawing.Size(223, 17)
        Me.controlboxchk.TabIndex = 32
        Me.controlboxchk.Text = "Show Minimize, Maximize && Close controls"
        Me.ToolTip1.SetToolTip(Me.controlboxchk, "Indicates whether Minimize, Maximize and Close controls are shown on the title ba" & _
                "r")
        Me.controlboxchk.UseVisualStyleBackColor = True
        '
        'defforecolorbttn
        '
        Me.defforecolorbttn.Location = New System.Drawing.Point(301, 97)
        Me.defforecolorbttn.Name = "defforecolorbttn"
        Me.defforecolorbttn.Size = New System.Drawing.Size(28, 18)
        Me.defforecolorbttn.TabIndex = 38
        Me.defforecolorbttn.Text = "..."
        Me.defforecolorbttn.UseVisualStyleBackColor = True
        '
        'deffontbttn
        '
        Me.deffontbttn.Location = New System.Drawing.Point(394, 41)
        Me.deffontbttn.Name = "deffontbttn"
        Me.deffontbttn.Size = New System.Drawing.Size(28, 18)
        Me.deffontbttn.TabIndex = 35
        Me.deffontbttn.Text = "..."
        Me.deffontbttn.UseVisualStyleBackColor = True
        '
        'defforecolortxtbox
        '
        Me.defforecolortxtbox.BackColor = System.Drawing.Color.White
        Me.defforecolortxtbox.Location = New System.Drawing.Point(197, 97)
        Me.defforecolortxtbox.Name = "defforecolortxtbox"
        Me.defforecolortxtbox.ReadOnly = True
        Me.defforecolortxtbox.Size = New System.Drawing.Size(98, 20)
        Me.defforecolortxtbox.TabIndex = 37
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(194, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 13)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "Default Fore Color:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(194, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Default Font:"
        '
        'deffonttxtbox
        '
        Me.deffonttxtbox.BackColor = System.Drawing.Color.White
        Me.deffonttxtbox.Location = New System.Drawing.Point(197, 41)
        Me.deffonttxtbox.Name = "deffonttxtbox"
        Me.deffonttxtbox.ReadOnly = True
        Me.deffonttxtbox.Size = New System.Drawing.Size(191, 20)
        Me.deffonttxtbox.TabIndex = 34
        '
        'detecturl
        '
        Me.detecturl.AutoSize = True
        Me.detecturl.Location = New System.Drawing.Point(15, 124)
        Me.detecturl.Name = "detecturl"
        Me.detecturl.Size = New System.Drawing.Size(88, 17)
        Me.detecturl.TabIndex = 31
        Me.detecturl.Text = "Detect URLs"
        Me.ToolTip1.SetToolTip(Me.detecturl, "Indicates whether URLs are automatically formatted as links")
        Me.detecturl.UseVisualStyleBackColor = True
        '
        'wordwrap
        '
        Me.wordwrap.AutoSize = True
        Me.wordwrap.Location = New System.Drawing.Point(15, 100)
        Me.wordwrap.Name = "wordwrap"
        Me.wordwrap.Size = New System.Drawing.Size(81, 17)
        Me.wordwrap.TabIndex = 30
        Me.wordwrap.Text = "Word Wrap"
        Me.ToolTip1.SetToolTip(Me.wordwrap, "Indicates if lines are automatically word-wrapped")
        Me.wordwrap.UseVisualStyleBackColor = True
        '
        'dragdropitem
        '
        Me.dragdropitem.AutoSize = True
        Me.dragdropitem.Location = New System.Drawing.Point(15, 77)
        Me.dragdropitem.Name = "dragdropitem"
        Me.dragdropitem.Size = New System.Drawing.Size(120, 17)
        Me.dragdropitem.TabIndex = 29
        Me.dragdropitem.Text = "Enable Drag & Drop"
        Me.ToolTip1.SetToolTip(Me.dragdropitem, "Indicates if items can be dragged and dropped on the document")
        Me.dragdropitem.UseMnemonic = False
        Me.dragdropitem.UseVisualStyleBackColor = True
        '
        'accepttab
        '
        Me.accepttab.AutoSize = True
        Me.accepttab.Location = New System.Drawing.Point(15, 54)
        Me.accepttab.Name = "accepttab"
        Me.accepttab.Size = New System.Drawing.Size(82, 17)
        Me.accepttab.TabIndex = 28
        Me.accepttab.Text = "Accept Tab"
        Me.ToolTip1.SetToolTip(Me.accepttab, "Indicates if Tab characters are accepted for input")
        Me.accepttab.UseVisualStyleBackColor = True
        '
        'loadfiles
        '
        Me.loadfiles.AutoSize = True
        Me.loadfiles.Location = New System.Drawing.Point(15, 31)
        Me.loadfiles.Name = "loadfiles"
        Me.loadfiles.Size = New System.Drawing.Size(121, 17)
        Me.loadfiles.TabIndex = 27
        Me.loadfiles.Text = "Load files on startup"
        Me.ToolTip1.SetToolTip(Me.loadfiles, "Loads all files from Quick Notes filesystem on startup")
        Me.loadfiles.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(286, 168)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Zip:"
        '
        'countrytxtbox
        '
        Me.countrytxtbox.Location = New System.Drawing.Point(320, 139)
        Me.countrytxtbox.Name = "countrytxtbox"
        Me.countrytxtbox.Size = New System.Drawing.Size(142, 20)
        Me.countrytxtbox.TabIndex = 22
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(268, 142)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Country:"
        '
        'ziptxtbox
        '
        Me.ziptxtbox.Location = New System.Drawing.Point(320, 165)
        Me.ziptxtbox.Mask = "0000000000000000000000000"
        Me.ziptxtbox.Name = "ziptxtbox"
        Me.ziptxtbox.Size = New System.Drawing.Size(142, 20)
        Me.ziptxtbox.TabIndex = 24
        '
        'cellphtxtbox
        '
        Me.cellphtxtbox.Location = New System.Drawing.Point(92, 139)
        Me.cellphtxtbox.Mask = "0000000000000000000000000"
        Me.cellphtxtbox.Name = "cellphtxtbox"
        Me.cellphtxtbox.Size = New System.Drawing.Size(142, 20)
        Me.cellphtxtbox.TabIndex = 14
        '
        'workphtxtbox
        '
        Me.workphtxtbox.Location = New System.Drawing.Point(92, 113)
        Me.workphtxtbox.Mask = "0000000000000000000000000"
        Me.workphtxtbox.Name = "workphtxtbox"
        Me.workphtxtbox.Size = New System.Drawing.Size(142, 20)
        Me.workphtxtbox.TabIndex = 11
        '
        'homephtxtbox
        '
        Me.homephtxtbox.Location = New System.Drawing.Point(92, 87)
        Me.homephtxtbox.Mask = "0000000000000000000000000"
        Me.homephtxtbox.Name = "homephtxtbox"
        Me.homephtxtbox.Size = New System.Drawing.Size(142, 20)
        Me.homephtxtbox.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(276, 116)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "State:"
        '
        'statetxtbox
        '
        Me.statetxtbox.Location = New System.Drawing.Point(320, 113)
        Me.statetxtbox.Name = "statetxtbox"
        Me.statetxtbox.Size = New System.Drawing.Size(142, 20)
        Me.statetxtbox.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(287, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "City:"
        '
        'citytxtbox
        '
        Me.citytxtbox.Location = New System.Drawing.Point(320, 87)
        Me.citytxtbox.Name = "citytxtbox"
        Me.citytxtbox.Size = New System.Drawing.Size(142, 20)
        Me.citytxtbox.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(276, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Street:"
        '
        'streettxtbox
        '
        Me.streettxtbox.Location = New System.Drawing.Point(320, 29)
        Me.streettxtbox.Multiline = True
        Me.streettxtbox.Name = "streettxtbox"
        Me.streettxtbox.Size = New System.Drawing.Size(142, 48)
        Me.streettxtbox.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(25, 142)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Cell Phone:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Work Phone:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Home Phone:"
        '
        'emailtxtbox
        '
        Me.emailtxtbox.Location = New System.Drawing.Point(92, 61)
        Me.emailtxtbox.Name = "emailtxtbox"
        Me.emailtxtbox.Size = New System.Drawing.Size(142, 20)
        Me.emailtxtbox.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(51, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Email:"
        '
        'nametxtbox
        '
        Me.nametxtbox.Location = New System.Drawing.Point(92, 34)
        Me.nametxtbox.Name = "nametxtbox"
        Me.nametxtbox.Size = New System.Drawing.Size(142, 20)
        Me.nametxtbox.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(48, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Name:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.WebBrowser1)
        Me.TabPage3.Controls.Add(Me.ToolStrip1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(496, 378)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Help & Support"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 28)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(490, 347)
        Me.WebBrowser1.TabIndex = 1
        Me.WebBrowser1.TabStop = False
        Me.WebBrowser1.Url = New System.Uri("about:blank", System.UriKind.Absolute)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.backbttn, Me.ToolStripSeparator22, Me.fwdbttn, Me.ToolStripSeparator16, Me.stopbttn, Me.ToolStripSeparator21, Me.refreshbttn})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(490, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'backbttn
        '
        Me.backbttn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.backbttn.Image = My.Resources.Resources.back
        Me.backbttn.Name = "backbttn"
        Me.backbttn.Size = New System.Drawing.Size(16, 22)
        Me.backbttn.Text = "Back"
        Me.backbttn.ToolTipText = "Back"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        '
        'fwdbttn
        '
        Me.fwdbttn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.fwdbttn.Image = My.Resources.Resources.fwd
        Me.fwdbttn.Name = "fwdbttn"
        Me.fwdbttn.Size = New System.Drawing.Size(16, 22)
        Me.fwdbttn.Text = "Forward"
        Me.fwdbttn.ToolTipText = "Forward"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'stopbttn
        '
        Me.stopbttn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stopbttn.Image = My.Resources.Resources.RemoveBackup
        Me.stopbttn.Name = "stopbttn"
        Me.stopbttn.Size = New System.Drawing.Size(16, 22)
        Me.stopbttn.Text = "Stop"
        Me.stopbttn.ToolTipText = "Stop"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'refreshbttn
        '
        Me.refreshbttn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.refreshbttn.Image = My.Resources.Resources.refresh
        Me.refreshbttn.Name = "refreshbttn"
        Me.refreshbttn.Size = New System.Drawing.Size(16, 22)
        Me.refreshbttn.Text = "Refresh"
        Me.refreshbttn.ToolTipText = "Refresh"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.WebBrowser2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(496, 378)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Contact Us / Feedback"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser2.Location = New System.Drawing.Point(3, 3)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.ScriptErrorsSuppressed = True
        Me.WebBrowser2.Size = New System.Drawing.Size(490, 372)
        Me.WebBrowser2.TabIndex = 3
        Me.WebBrowser2.TabStop = False
        Me.WebBrowser2.Url = New System.Uri("about:blank", System.UriKind.Absolute)
        '
        'RichTextBox1
        '
        Me.RichTextBox1.AutoWordSelection = True
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.ContextMenuStrip = Me.rtfctxmenu
        Me.RichTextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.EnableAutoDragDrop = True
        Me.RichTextBox1.HideSelection = False
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(504, 404)
        Me.RichTextBox1.TabIndex = 2
        Me.RichTextBox1.Text = ""
        '
        'rtfctxmenu
        '
        Me.rtfctxmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cuts2, Me.copys2, Me.pastes2, Me.clears2, Me.ToolStripSeparator11, Me.selects2, Me.ToolStripSeparator14, Me.txtfont2, Me.txtparagraph2, Me.ToolStripSeparator15, Me.txtfind2, Me.findreplace2})
        Me.rtfctxmenu.Name = "ContextMenuStrip2"
        Me.rtfctxmenu.Size = New System.Drawing.Size(165, 220)
        '
        'cuts2
        '
        Me.cuts2.Image = My.Resources.Resources.Cut
        Me.cuts2.Name = "cuts2"
        Me.cuts2.Size = New System.Drawing.Size(164, 22)
        Me.cuts2.Text = "Cut"
        '
        'copys2
        '
        Me.copys2.Image = My.Resources.Resources.Copy
        Me.copys2.Name = "copys2"
        Me.copys2.Size = New System.Drawing.Size(164, 22)
        Me.copys2.Text = "Copy"
        '
        'pastes2
        '
        Me.pastes2.Image = My.Resources.Resources.Paste
        Me.pastes2.Name = "pastes2"
        Me.pastes2.Size = New System.Drawing.Size(164, 22)
        Me.pastes2.Text = "Paste"
        '
        'clears2
        '
        Me.clears2.Name = "clears2"
        Me.clears2.Size = New System.Drawing.Size(164, 22)
        Me.clears2.Text = "Clear"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(161, 6)
        '
        'selects2
        '
        Me.selects2.Image = My.Resources.Resources.SelectAll
        Me.selects2.Name = "selects2"
        Me.selects2.Size = New System.Drawing.Size(164, 22)
        Me.selects2.Text = "Select All"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(161, 6)
        '
        'txtfont2
        '
        Me.txtfont2.Image = My.Resources.Resources.Font
        Me.txtfont2.Name = "txtfont2"
        Me.txtfont2.Size = New System.Drawing.Size(164, 22)
        Me.txtfont2.Text = "Font"
        '
        'txtparagraph2
        '
        Me.txtparagraph2.Image = My.Resources.Resources.para3
        Me.txtparagraph2.Name = "txtparagraph2"
        Me.txtparagraph2.Size = New System.Drawing.Size(164, 22)
        Me.txtparagraph2.Text = "Paragraph"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(161, 6)
        '
        'txtfind2
        '
        Me.txtfind2.Image = My.Resources.Resources.Find
        Me.txtfind2.Name = "txtfind2"
        Me.txtfind2.Size = New System.Drawing.Size(164, 22)
        Me.txtfind2.Text = "Find"
        '
        'findreplace2
        '
        Me.findreplace2.Name = "findreplace2"
        Me.findreplace2.Size = New System.Drawing.Size(164, 22)
        Me.findreplace2.Text = "Find and Replace"
        '
        'richtextbox2
        '
        Me.richtextbox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.richtextbox2.Location = New System.Drawing.Point(3, 3)
        Me.richtextbox2.Name = "richtextbox2"
        Me.richtextbox2.Size = New System.Drawing.Size(504, 404)
        Me.richtextbox2.TabIndex = 0
        Me.richtextbox2.Text = ""
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.notifyctxmenu
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Quick Notes"
        Me.NotifyIcon1.Visible = True
        '
        'notifyctxmenu
        '
        Me.notifyctxmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.showapp, Me.hideapp, Me.ToolStripSeparator5, Me.read, Me.newpass, Me.ToolStripSeparator6, Me.loadback, Me.backdata, Me.clearbackup, Me.ToolStripSeparator7, Me.showtop, Me.ToolStripSeparator8, Me.restoredef, Me.ToolStripSeparator9, Me.donate, Me.ToolStripSeparator10, Me.aboutapp, Me.ToolStripSeparator20, Me.exitapp2})
        Me.notifyctxmenu.Name = "ContextMenuStrip1"
        Me.notifyctxmenu.Size = New System.Drawing.Size(205, 310)
        Me.notifyctxmenu.Text = "Quick Notes (Beta)"
        '
        'showapp
        '
        Me.showapp.Name = "showapp"
        Me.showapp.Size = New System.Drawing.Size(204, 22)
        Me.showapp.Text = "Show"
        Me.showapp.ToolTipText = "Makes the application visible"
        '
        'hideapp
        '
        Me.hideapp.Name = "hideapp"
        Me.hideapp.Size = New System.Drawing.Size(204, 22)
        Me.hideapp.Text = "Hide"
        Me.hideapp.ToolTipText = "Hides the application"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(201, 6)
        '
        'read
        '
        Me.read.Name = "read"
        Me.read.Size = New System.Drawing.Size(204, 22)
        Me.read.Text = "Read-Only Mode"
        Me.read.ToolTipText = "Enters / Exits Read-Only Mode"
        '
        'newpass
        '
        Me.newpass.Name = "newpass"
        Me.newpass.Size = New System.Drawing.Size(204, 22)
        Me.newpass.Text = "Set New Password"
        Me.newpass.ToolTipText = "Sets a new password for Read-Only Mode"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(201, 6)
        '
        'loadback
        '
        Me.loadback.Image = My.Resources.Resources.LoadBackup
        Me.loadback.Name = "loadback"
        Me.loadback.Size = New System.Drawing.Size(204, 22)
        Me.loadback.Text = "Load Backed-up Data"
        Me.loadback.ToolTipText = "Loads backed-up data"
        '
        'backdata
        '
        Me.backdata.Image = My.Resources.Resources.Backup
        Me.backdata.Name = "backdata"
        Me.backdata.Size = New System.Drawing.Size(204, 22)
        Me.backdata.Text = "Secure and Backup Data"
        Me.backdata.ToolTipText = "Backs up the data in the active document"
        '
        'clearbackup
        '
        Me.clearbackup.Image = My.Resources.Resources.RemoveBackup2
        Me.clearbackup.Name = "clearbackup"
        Me.clearbackup.Size = New System.Drawing.Size(204, 22)
        Me.clearbackup.Text = "Remove Backed-up Data"
        Me.clearbackup.ToolTipText = "Removes Backed-up Data"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(201, 6)
        '
        'showtop
        '
        Me.showtop.Name = "showtop"
        Me.showtop.Size = New System.Drawing.Size(204, 22)
        Me.showtop.Text = "Display on Top"
        Me.showtop.ToolTipText = "Displays the window on top of all other windows"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(201, 6)
        '
        'restoredef
        '
        Me.restoredef.Name = "restoredef"
        Me.restoredef.Size = New System.Drawing.Size(204, 22)
        Me.restoredef.Text = "Restore Defaults"
        Me.restoredef.ToolTipText = "Restores application settings to their default values"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(201, 6)
        '
        'donate
        '
        Me.donate.Name = "donate"
        Me.donate.Size = New System.Drawing.Size(204, 22)
        Me.donate.Text = "Donate"
        Me.donate.ToolTipText = "Donate to SydaVan"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(201, 6)
        '
        'aboutapp
        '
        Me.aboutapp.Name = "aboutapp"
        Me.aboutapp.Size = New System.Drawing.Size(204, 22)
        Me.aboutapp.Text = "About"
        Me.aboutapp.ToolTipText = "Displays program information, version number and copyright"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(201, 6)
        '
        'exitapp2
        '
        Me.exitapp2.Name = "exitapp2"
        Me.exitapp2.Size = New System.Drawing.Size(204, 22)
        Me.exitapp2.Text = "E&xit"
        Me.exitapp2.ToolTipText = "Exits application"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "RTF files(*.rtf)|*.rtf|Text files(*.txt)|*.txt|All files (*.*)|*.*"
        '
        'FontDialog1
        '
        Me.FontDialog1.ShowColor = True
        '
        'ColorDialog1
        '
        Me.ColorDialog1.Color = System.Drawing.Color.Yellow
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = resources.GetString("OpenFileDialog2.Filter")
        '
        'FontDialog2
        '
        Me.FontDialog2.FontMustExist = True
        Me.FontDialog2.ShowEffects = False
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 482)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quick Notes"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Tabcontrolctxmenu.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.rtfctxmenu.ResumeLayout(False)
        Me.notifyctxmenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
