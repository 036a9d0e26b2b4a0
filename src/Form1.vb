' Declares the main window as a partial Windows Forms class: the constructor builds its controls
' through InitializeComponent, and Dispose frees the component container before handing cleanup to
' the base form. The class also keeps the WithEvents references to its controls, along with
' private per-instance working state. That state is strings, one- and two-dimensional arrays and
' counters, which the form's methods share because it lives at class level.
Imports System.Drawing.Drawing2D
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run first, because every WithEvents control field stays Nothing
    ''' until it is assigned, and any earlier access would throw a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, and managed objects must not
        ' be touched, so the container is disposed only on an explicit Dispose. AndAlso
        ' short-circuits, so components.Dispose is skipped when the container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both the True and False cases, so the Form always releases its own
        ' resources whatever happened to the component container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields. Assigning a different control to one
    ''' of them moves those event bindings to the new instance, and Friend makes the references
    ''' reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents btnOpenUdat As System.Windows.Forms.Button
    Friend WithEvents cmbCat1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents ddlUdat3 As System.Windows.Forms.ComboBox
    Friend WithEvents ddlUdat2 As System.Windows.Forms.ComboBox
    Friend WithEvents chkUse3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkUse2 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbCat3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCat2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnStoreTags As System.Windows.Forms.Button
    Friend WithEvents btnFilterOff As System.Windows.Forms.Button
    Friend WithEvents btnFilter3 As System.Windows.Forms.Button
    Friend WithEvents btnFilter2 As System.Windows.Forms.Button
    Friend WithEvents btnFilter1 As System.Windows.Forms.Button
    Friend WithEvents btnFilterNew As System.Windows.Forms.Button
    Friend WithEvents btnSaveUdat As System.Windows.Forms.Button
    Friend WithEvents txtNewUdat As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents lblBuildFolder As System.Windows.Forms.Label
    Friend WithEvents btnFolder As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtCreditee As System.Windows.Forms.TextBox
    Friend WithEvents lblNewVer3 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents btnBuild As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ddlStandard4 As System.Windows.Forms.ComboBox
    Friend WithEvents ddlStandard3 As System.Windows.Forms.ComboBox
    Friend WithEvents ddlStandard2 As System.Windows.Forms.ComboBox
    Friend WithEvents chkBuild4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBuild2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBuild3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBuild1 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents chktooltips As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblOldVer2 As System.Windows.Forms.Label
    Friend WithEvents lblOldCount2 As System.Windows.Forms.Label
    Friend WithEvents ddlStandard1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    ''' <summary>
    ''' A ContextMenuStrip appears only where it is assigned to a control's ContextMenuStrip
    ''' property. Its two items below are reached through their own WithEvents fields.
    ''' </summary>
    Friend WithEvents cmnu1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuAddFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuRemoveFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents cmbMainFilter As System.Windows.Forms.ComboBox
    Friend WithEvents btnMainFilter As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnFindDat As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusBar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnFindTags As System.Windows.Forms.Button
    Friend WithEvents catCollect As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTag1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTag2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTag3 As System.Windows.Forms.TextBox
    Friend WithEvents btnReplace As System.Windows.Forms.Button
    ''' <summary>
    ''' This is a second context menu. Its items include a ToolStripSeparator, which only divides
    ''' the menu visually and raises no click events worth handling.
    ''' </summary>
    Friend WithEvents cmnu2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddTool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveTool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyTool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteTool As System.Windows.Forms.ToolStripMenuItem

#Region "Variables/Property/Dimensioning"
    ''' <summary>
    ''' Dim at class level declares Private instance fields. Each Form1 instance gets its own copy,
    ''' and all of this class's methods share it. The String fields start as Nothing.
    ''' </summary>
    Dim TopDir As String
    Dim NewDir As String
    Dim OldDir As String
    Dim MameFile As String
    Dim BuildDir As String
    Dim OldVer As String
    Dim OldPath As String
    Dim NewVer As String
    Dim NewPath As String
    ''' <summary>
    ''' The bounds (4, 0) give 5 rows by 1 column, with indexes 0..4 and 0..0. ReDim Preserve can
    ''' only change the last dimension, so only the second index can grow while keeping existing
    ''' data. For example, ReDim Preserve udat(4, 2) keeps the 5 rows and makes 3 columns.
    ''' </summary>
    Dim udat(4, 0) As String
    ''' <summary>
    ''' This has the same 5 by 1 shape as udat, so it grows the same way: keep the first bound at 4
    ''' and enlarge only the second.
    ''' </summary>
    Dim ulist(4, 0) As String
    Dim IniFile As String
    ''' <summary>
    ''' Arrays declared without bounds are Nothing until ReDim or an assignment gives them storage.
    ''' Reading Length or an element before then throws.
    ''' </summary>
    Dim IniRead() As String
    Dim ini1() As String
    Dim ini2() As String
    Dim ini3() As String
    Dim ini4() As String
    Dim ini5() As String
    ''' <summary>
    ''' Integer fields start at 0, so counts and counters need no explicit reset before their first
    ''' use.
    ''' </summary>
    Dim OldCount As Integer
    Dim NewCount As Integer
    ''' <summary>
    ''' This two-dimensional Integer array has no bounds yet. As with udat, only its last dimension
    ''' can be resized with ReDim Preserve once it is allocated.
    ''' </summary>
    Dim OldIsNew(,) As Integer
    Dim OldRC() As Integer
    Dim NewRC() As Integer
    Dim counter1 As Integer
    Dim counter2 As Integer
    ''' <summary>
    ''' These two-dimensional String arrays start as Nothing, and each must be dimensioned before it
    ''' is indexed.
    ''' </summary>
    Dim NewData(,) As String
    Dim NewRom(,) As String
    Dim OldRom(,) As String
    Dim OldName() As String
    Dim OldDesc() As String
    Dim NewName() As String
    Dim NewDesc() As String
    Dim OldUnmatch() As String
    Dim NewUnmatch() As String
    Dim OldMatching As Integer
    Dim NewMatching As Integer
    ''' <summary>
    ''' The initial value keeps this field from being Nothing, so String instance methods can be
    ''' called on it before any other assignment.
    ''' </summary>
    Dim ControlType As String = ""
    ''' <summary>
    ''' These four limits are mutable instance fields, not constants, so code in this form can
    ''' change them per instance at run time. The pairs start equal: 23 for the first two and 10 for
    ''' the last two.
    ''' </summary>
    Dim NDLimit As Integer = 23
    Dim ODLimit As Integer = 23
    Dim NRLimit As Integer = 10
    Dim ORLimit As Integer = 10
#End Region

End Class
