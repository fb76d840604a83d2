' Declares the main window's per-instance state and all of its controls. The state is a default
' folder under the user's Documents, file-name and file-text strings, open and delete flags, a
' print counter, and a WithEvents handle on the current AppDomain so that handlers can react to
' process exit. The controls are a menu strip, a status strip, nested tab controls holding two
' rich text boxes, two web browsers with navigation labels, address and phone fields, and font,
' color, file and print dialogs. The constructor builds the controls through InitializeComponent,
' and Dispose releases the component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The path is joined with a literal backslash, so it has Windows form, and it is computed once
    ''' per form instance; nothing here creates the folder.
    ''' </summary>
    Public defdir As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\QuickNotes"
    ''' <summary>
    ''' Both strings start as Nothing rather than an empty string until some handler assigns them.
    ''' </summary>
    Public newfilename As String
    Public newfiletxt As String
    ''' <summary>
    ''' Each new form instance starts with both flags False.
    ''' </summary>
    Public fileopened As Boolean = False
    Public filedelete As Boolean = False
    ''' <summary>
    ''' A field with no As clause gets no type inference, so it is typed Object and starts as
    ''' Nothing.
    ''' </summary>
    Dim datavalidate = Nothing
    ''' <summary>
    ''' Starts False for every form instance; only this class can change it.
    ''' </summary>
    Dim normalexit As Boolean = False
    ''' <summary>
    ''' Raises ProcessExit, which every way of ending the program passes, a refused start included.
    ''' </summary>
    Private WithEvents domain As AppDomain = AppDomain.CurrentDomain
    ''' <summary>
    ''' It has no initializer, so its value is 0 until assigned.
    ''' </summary>
    Dim checkPrint As Integer

    ''' <summary>
    ''' InitializeComponent must run before any control field is read, because every WithEvents
    ''' control below is Nothing until it is created there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base form's Dispose run even if disposing the component
        ' container throws.
        Try
            ' Managed components are released only when disposing is True, which is the explicit
            ' Dispose path rather than finalization. The Nothing check covers a form whose
            ' designer created no non-visual components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This passes the same disposing flag on, so the base form frees its own handles in
            ' both paths.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, each Handles clause is attached to whatever object the field currently
    ''' holds. Assigning a new control to one of these fields moves its handlers to the new object.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents filemenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents newfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents openfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents savefile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnPrintPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents exitapp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents editmenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents undos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents redos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cuts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents copys As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pastes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents selects As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents formatmenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtfont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txthighlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents currentfile As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents progressbar2 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents richtextbox2 As RichTextBoxPrintCtrl.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents loadfiles As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents countrytxtbox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' The zip and phone fields are MaskedTextBox controls, so input is limited by each control's
    ''' mask. What their Text returns depends on the TextMaskFormat setting.
    ''' </summary>
    Friend WithEvents ziptxtbox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents cellphtxtbox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents workphtxtbox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents homephtxtbox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents statetxtbox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents citytxtbox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents streettxtbox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents emailtxtbox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtfont2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtparagraph2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtfind2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' Back, forward, stop and refresh are ToolStripLabel items rather than buttons, so they act
    ''' only through their Click events.
    ''' </summary>
    Friend WithEvents backbttn As System.Windows.Forms.ToolStripLabel
    Friend WithEvents fwdbttn As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents stopbttn As System.Windows.Forms.ToolStripLabel
    Friend WithEvents refreshbttn As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' WebBrowser2 and WebBrowser1 are separate browser controls, and each keeps its own navigation
    ''' history.
    ''' </summary>
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents Tabcontrolctxmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents renametab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents removetab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents closetab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents FontDialog2 As System.Windows.Forms.FontDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' A PrintDocument raises PrintPage once for each page. Printing continues only while a handler
    ''' sets HasMorePages to True.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents controlboxchk As System.Windows.Forms.CheckBox
    Friend WithEvents restoredef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents clears As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents clears2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents findreplace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents findreplace2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents savesetting As System.Windows.Forms.Button

End Class
