Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Data
Imports System.Resources
Imports System.Globalization


<System.Drawing.ToolboxBitmap(GetType(DataToolbar))> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DataToolbar
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' InitializeComponent creates every WithEvents control declared below. Until it returns they
    ''' are Nothing, so any code that touches them belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Mono lays a ToolStripTextBox out as wide as its text, so the empty position box would be
        ' 0 wide: keep it at least as wide as designed.
        tbPosition.TextBox.MinimumSize = New System.Drawing.Size(tbPosition.Width, 0)
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base class dispose even if disposing the component list throws.
        Try
            ' Owned components are released only on an explicit Dispose. components stays Nothing
            ' when the designer added none, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mnFilterMemClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnFilterMemTransfer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnFilterMem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator


    ' Globals:
    Public CInfo As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
    ''' <summary>
    ''' The culture is captured once, when the control is constructed. A later change of the thread
    ''' culture does not reach these fields.
    ''' </summary>
    Public CurrentCultureInfo As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
    ''' <summary>
    ''' Field initializers run in declaration order, so this must stay below CurrentCultureInfo.
    ''' Above it, CurrentCultureInfo would still be Nothing.
    ''' </summary>
    Public DecSeparator As String = CurrentCultureInfo.NumberFormat.NumberDecimalSeparator
    Public GroupeSeparator As String = CurrentCultureInfo.NumberFormat.NumberGroupSeparator
    ''' <summary>
    ''' For a German culture, "de" becomes "DE".
    ''' </summary>
    Public HLPISO As String = UCase(CurrentCultureInfo.TwoLetterISOLanguageName)
    ''' <summary>
    ''' With HLPISO "DE" this is ".Resource_DE", so the resource base name below becomes
    ''' "RensaTra.Resource_DE". Text lookups depend on an embedded resource of that name.
    ''' </summary>
    Public ResName As String = ".Resource_" + UCase(HLPISO)
    ''' <summary>
    ''' The manager is created once here, so texts stay in the language that was current at
    ''' construction.
    ''' </summary>
    Public rm As New ResourceManager("RensaTra" + ResName, Assembly.GetExecutingAssembly())
    Private myAssemblyName As New System.Reflection.AssemblyName()
    Public oFRM As Object


    ''' <summary>
    ''' VB array sizes are upper bounds: (0) holds one element. These arrays start with one Nothing
    ''' entry rather than empty.
    ''' </summary>
    Private strFilterColumnNames(0) As String
    Private strFilterColumnCaptions(0) As String
    Private strSortColumnNames(0) As String
    Private strSortColumnCaptions(0) As String
    Private mnListInfo As ListView
    Private blCheckFirstTime As Boolean = False
    Public Event UserExit As UserExitEventHandler
    Public Event DTerror As DTerrorEventHandler
    Public Event DTmessage As DTmessageEventHandler
    Private blAutoSave As Boolean = True
    Private blKillAction As Boolean = False
    Private strFilterColumns As String = ""
    Private strFilterstring As String = ""
    Private strSortString As String = ""
    Private strSortColumns As String = ""
    Private blAdvSBar As Boolean = False
    Private strUpdateColumnName As String = ""
    Private strHighValueColumnName As String = ""
    Private intBookmarkedPosition As Object = -1
    Private intToolbarAlignment As Int32 = AlignToolbarItems.left
    Private intButtonSize As Int32 = ToolbarButtonWidth.medium
    ''' <summary>
    ''' Upper bound 4 gives five slots, indices 0 to 4.
    ''' </summary>
    Private strFilterMemory(4) As String
End Class
