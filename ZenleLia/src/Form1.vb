' Declares the controls and per-instance state of the main window: menus, toolbars, split
' containers, tab pages, image lists, grids, print documents and label fields, plus plain fields
' for tree selection, drag-and-drop, list hover, value totals and paging. The class is marked as
' designer-generated and derives from Form, so the fields become live controls only once they are
' assigned instances. Every control field is Friend WithEvents, so methods with Handles clauses
' attach to whatever instance the field holds. The non-control fields start at their type
' defaults: zero, False or Nothing. An ANSI user32 import is declared for sending raw window
' messages.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports ZenleLia.clsFTP
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports System.Runtime.InteropServices.ComTypes
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Threading
Imports ZenleLia.clsKeyboard

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container the designer pattern uses to track non-visual components so they can be disposed
    ''' together; it stays Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend keeps these controls reachable anywhere in the assembly. WithEvents means assigning a
    ''' new instance moves every Handles-bound handler from the old object to the new one, and
    ''' setting the field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewContainerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NewAssetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle1 As System.Windows.Forms.Label
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Image lists are indexed by position, so any node or item that refers to an image by index
    ''' depends on the order of images in the list.
    ''' </summary>
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents RenameLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ImageList4 As System.Windows.Forms.ImageList
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ByVendorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoreDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LessDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreditsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByCategoryToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByVendorToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents SelectedAssetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Each PrintDocument raises its own PrintPage event once per page, so these three fields can
    ''' drive three independent printed layouts with separate handlers.
    ''' </summary>
    Friend WithEvents PrintDocument3 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument4 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument5 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditAssetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloneAssetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteAssetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpContentsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents TabPage10 As TabPage
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents txtnotes As RichTextBox
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents ImageList5 As ImageList
    Friend WithEvents ContactToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' Typed as DoubleBufferPanel rather than Panel, so only an instance of that type, or one
    ''' derived from it, can be stored here.
    ''' </summary>
    Friend WithEvents Panel2 As DoubleBufferPanel
    Friend WithEvents Panel1 As DoubleBufferPanel
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents Label77 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel3 As DoubleBufferPanel
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel5 As DoubleBufferPanel
    Friend WithEvents Label64 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label66 As Label
    ''' <summary>
    ''' Like the panels above, this field accepts only a DoubleBufferGroupbox instance, not a plain
    ''' GroupBox.
    ''' </summary>
    Friend WithEvents GroupBox9 As DoubleBufferGroupbox
    Friend WithEvents Label73 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents ImageList1 As ImageList

    ''' <summary>
    ''' Tree and grid bookkeeping starts empty: the node fields are Nothing and the integer fields
    ''' are 0 until code sets them, so reads must allow for those defaults.
    ''' </summary>
    Private childnode As TreeNode
    ''' <summary>
    ''' Public fields let other classes read and write the current row and node directly, with no
    ''' validation on the way in or out.
    ''' </summary>
    Public rowindex As Integer
    Public rowID As Integer
    Public strNode As String
    ''' <summary>
    ''' The public constr and the private sConn are separate strings; setting one does not update
    ''' the other.
    ''' </summary>
    Public constr As String
    Private selectedImage As Integer
    Private sPath As String
    Private sConn As String
    Private tnc As TreeNodeCollection
    Private SQLStr As String
    Public initPath As String
    Public selectedTreeNode As TreeNode
    ''' <summary>
    ''' Starts False, so the form treats no tree drag as active until this flag is set.
    ''' </summary>
    Public treedrag As Boolean
    Private src As String
    Private dest As String
    Private pictureNumber As Integer
    ''' <summary>
    ''' Declared Integer, not Boolean, so any test against it is a numeric comparison; it starts at
    ''' 0.
    ''' </summary>
    Private cancelDrag As Integer
    Private rowpos As Integer
    Private ycount As Integer
    Private selectednode As String
    Public snode As TreeNode
    ''' <summary>
    ''' Both drag endpoints start as Nothing, so a drop handler must check them before
    ''' dereferencing.
    ''' </summary>
    Private DestinationNode As TreeNode
    Private sourceNode As TreeNode
    Private servertype As String
    Private Index As Integer
    Private counter As Integer
    Public currentindex As Integer
    Private mynode As TreeNode
    ''' <summary>
    ''' Hover-scroll state for a list view: the direction starts at 0, the hovered item at Nothing
    ''' and the saved index at 0, and 0 is also a valid item index.
    ''' </summary>
    Private mintScrollDirection As Integer
    Private mobjHoverItem As ListViewItem
    Private mintSavedHoverIndex As Integer
    ''' <summary>
    ''' Holds the result of a TreeView hit test; it is Nothing until a test is stored, and its Node
    ''' property can itself be Nothing when the point misses every node.
    ''' </summary>
    Private nodX As TreeViewHitTestInfo
    ''' <summary>
    ''' One declaration creates two Integer fields, both starting at 0.
    ''' </summary>
    Private mousex, mousey As Integer
    Private dragscroll As Boolean
    Private renStr As String
    Private key As Integer
    Private searchstr As String
    ''' <summary>
    ''' Despite its name this holds a String, so any check against it compares text, not a Boolean.
    ''' </summary>
    Private iconViewbool As String
    ''' <summary>
    ''' The running money totals are Double, so sums pick up binary rounding: adding 0.1 and 0.2
    ''' gives 0.30000000000000004. Display code should round or format them.
    ''' </summary>
    Private totalValue As Double
    Private dblMostExpensive As Double
    Private value As Double
    Private totalReplacecost As Double
    Private totalInsuranceCoverage As Double
    ''' <summary>
    ''' Integer count starting at 0. If it is used as a divisor for an average, a zero check is
    ''' needed first.
    ''' </summary>
    Private totalCount As Integer
    Private catTotalValue As Double
    ''' <summary>
    ''' Text copies of asset values start as Nothing; in VB, Nothing concatenates as an empty
    ''' string, but calling a String method on it throws.
    ''' </summary>
    Private strQuantity As String
    Private strInsurance As String
    Private strDateadded As String
    Private strPurchasedate As String
    Private strReplacecost As String
    ''' <summary>
    ''' Starts as Nothing, so comparing it with specific criteria is False until a value is
    ''' assigned.
    ''' </summary>
    Private searchby As String
    ''' <summary>
    ''' Paging counters all start at 0. Code that compares page against maxpage must decide whether
    ''' pages count from 0 or from 1.
    ''' </summary>
    Private page As Integer
    Private maxpage As Integer
    Private pagecount As Integer

    ''' <summary>
    ''' Ansi Declare binds to the SendMessageA entry point in user32. Strings are marshalled as
    ''' ANSI, and the call delivers the message synchronously and returns the target window
    ''' procedure's result.
    ''' </summary>
    Private Declare Ansi Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Object) As Integer
End Class
