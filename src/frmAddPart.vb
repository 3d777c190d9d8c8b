' Declares the controls and private state of a Windows Forms dialog that inherits Form. Every
' control is a Friend WithEvents field, so code elsewhere in the assembly can reach it directly,
' and handlers bound with Handles clauses follow whichever instance is assigned to the field. By
' name, the dimension inputs fall into sets for horizontal table, turning center round and
' multi-sided, vertical box and flat stock blanks, each set with its labels. The private variables
' at the end hold fixed column indices, a mode string, an input flag and two untyped holders.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAddPart
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' txtNotes and txtDescription are plain TextBox controls, while most dimension fields below
    ''' are RichTextBox; both derive from TextBoxBase, so Text and TextChanged work the same for
    ''' reading either kind.
    ''' </summary>
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlVerticalTableNew As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents picBlank As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlEditor As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlHorizontalTable As System.Windows.Forms.Panel
    Friend WithEvents pnlRectangular As System.Windows.Forms.Panel
    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents txtHorzThickness As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtHorzWidth As System.Windows.Forms.RichTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtHorzLength As System.Windows.Forms.RichTextBox
    Friend WithEvents pnlTurningCenter As System.Windows.Forms.Panel
    ''' <summary>
    ''' tabTurningBlanks owns the tabRound and tabMulti pages, and the round and multi-sided inputs
    ''' are declared after the page whose name they share.
    ''' </summary>
    Friend WithEvents tabTurningBlanks As System.Windows.Forms.TabControl
    Friend WithEvents tabRound As System.Windows.Forms.TabPage
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtRoundDiameter As System.Windows.Forms.RichTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtRoundLength As System.Windows.Forms.RichTextBox
    Friend WithEvents tabMulti As System.Windows.Forms.TabPage
    Friend WithEvents pnlMultiSided As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtMultiSideThickness As System.Windows.Forms.RichTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtMultiSidedLength As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' tabVStock is a second, separate TabControl with the tabBox and tabFlatStock pages, so its
    ''' SelectedIndex changes independently of tabTurningBlanks.
    ''' </summary>
    Friend WithEvents tabVStock As System.Windows.Forms.TabControl
    Friend WithEvents tabBox As System.Windows.Forms.TabPage
    Friend WithEvents lblBack As System.Windows.Forms.Label
    ''' <summary>
    ''' The lblCopy labels are plain Label controls, but because they are declared WithEvents,
    ''' Handles clauses can still bind to their Click events.
    ''' </summary>
    Friend WithEvents lblCopyFrontAll As System.Windows.Forms.Label
    Friend WithEvents txtBackThickness As System.Windows.Forms.RichTextBox
    Friend WithEvents txtBackHeight As System.Windows.Forms.RichTextBox
    Friend WithEvents txtBackLength As System.Windows.Forms.RichTextBox
    Friend WithEvents lblCopyFrontThickness As System.Windows.Forms.Label
    Friend WithEvents lblCopyFrontHeight As System.Windows.Forms.Label
    Friend WithEvents txtFrontThickness As System.Windows.Forms.RichTextBox
    Friend WithEvents txtFrontHeight As System.Windows.Forms.RichTextBox
    Friend WithEvents lblCopyFrontLength As System.Windows.Forms.Label
    Friend WithEvents txtFrontLength As System.Windows.Forms.RichTextBox
    Friend WithEvents tabFlatStock As System.Windows.Forms.TabPage
    Friend WithEvents lblWorkStationName As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtVertThickness As System.Windows.Forms.RichTextBox
    Friend WithEvents txtVertWidth As System.Windows.Forms.RichTextBox
    Friend WithEvents txtVertLength As System.Windows.Forms.RichTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' The spindle park X and Y inputs are TextBox, not RichTextBox like the dimension fields,
    ''' though both share the TextBoxBase members.
    ''' </summary>
    Friend WithEvents txtSpindleParkX As System.Windows.Forms.TextBox
    Friend WithEvents txtSpindleParkY As System.Windows.Forms.TextBox
    Friend WithEvents lblCopyLeftAll As System.Windows.Forms.Label
    Friend WithEvents txtSideBackHeight As System.Windows.Forms.RichTextBox
    Friend WithEvents lblCopyLeftThickness As System.Windows.Forms.Label
    Friend WithEvents lblCopyLeftHeight As System.Windows.Forms.Label
    Friend WithEvents txtSideThickness As System.Windows.Forms.RichTextBox
    Friend WithEvents txtSideFrontHeight As System.Windows.Forms.RichTextBox
    Friend WithEvents lblCopyLeftLength As System.Windows.Forms.Label
    Friend WithEvents txtSideLength As System.Windows.Forms.RichTextBox
    Friend WithEvents lblSpindleX As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents picBlankDISP As System.Windows.Forms.PictureBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents lblPartName As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Radio buttons that share one parent container are mutually exclusive, so at most one of them
    ''' in that container is checked at a time.
    ''' </summary>
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents lblWorSta As System.Windows.Forms.Label
    Friend WithEvents txtPartname As System.Windows.Forms.TextBox
    Friend WithEvents lblPartNameEDIT As System.Windows.Forms.Label
    Friend WithEvents lblAsterisk As System.Windows.Forms.Label
    Friend WithEvents btnCopyPart As System.Windows.Forms.Button
    Friend WithEvents btnUseProjectName As System.Windows.Forms.Button

#Region "VARIABLES"
    ''' <summary>
    ''' This starts as True, so the side count that InitializeComponent sets, before the tabs exist,
    ''' loads no image. clearForm clears it.
    ''' </summary>
    Private firstTime As Boolean = True
    ''' <summary>
    ''' This has no As clause, so its type is Object. Member access on it is late bound and fails
    ''' only at run time if the member is absent, and Option Strict On rejects the declaration.
    ''' </summary>
    Private mBlankFilter
    ''' <summary>
    ''' The column constants take indices 0, 1, 2 and 4, leaving index 3 unused by them; changing a
    ''' value changes which column any code built on these constants reads or writes.
    ''' </summary>
    Private Const PARMCOL As Integer = 0
    Private Const VARVALCOL As Integer = 1
    Private Const HELPCOL As Integer = 2
    Private Const VARNAMECOL As Integer = 4 'to hide in program but will be easy to reference
    ''' <summary>
    ''' blankConfig starts as Nothing until assigned. Comparing it with = treats Nothing and "" as
    ''' equal, but calling a String method on it throws.
    ''' </summary>
    Private blankConfig As String
    ''' <summary>
    ''' This is Object for lack of an As clause, so any object assigned to it is stored with no type
    ''' check.
    ''' </summary>
    Private mSelectedTreeNode
    ''' <summary>
    ''' inputEn starts False, the Boolean default, until code sets it.
    ''' </summary>
    Private inputEn As Boolean
    ''' <summary>
    ''' mEditMode starts as Nothing, the same as blankConfig, so String methods called on it throw
    ''' until a value is assigned.
    ''' </summary>
    Private mEditMode As String
#End Region
End Class
