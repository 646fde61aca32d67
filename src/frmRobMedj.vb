' Declares a Windows Forms window and the objects it is built from: labels, a data grid with three
' text columns, a context menu, a main menu and a progress bar. It also holds form-level state
' that the class's members share: a data table with a current row, three date strings, pricing
' amounts, flags, row counters, a query string, a colour and a posted flag. The constructor builds
' the controls, and Dispose releases them.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine



<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobMedj
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Zaglavlje As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Sifra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kolicina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents lblStanje As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents KarticaKupcaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NOVIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents STAMPAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KRAJToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents KARTICAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label

    'PROMENLJIVE ZA SLOGOVE U GLAVI I STAVKAMA  *************************

    Dim myTable1 As New DataTable
    Dim Red1 As DataRow


    Dim DatKal1 As String
    Dim DatKal2 As String
    Dim DatKal3 As String

    'PROMENLJIVE U DONJEM DELU FORME
    Dim RadnaCena As Double
    Dim Taksa As Double
    Dim Zavisni As Double

    Dim BFV As Double
    Dim Rabat As Double
    Dim NFV As Double
    Dim FZU As Double

    ''' <summary>
    ''' In Visual Basic the trailing As Double applies to every name in the list, so all four
    ''' amounts are Double and start at zero.
    ''' </summary>
    Dim IznosP1, IznosP2, IznosP3, IznosP4 As Double
    Dim Porezi As Double
    Dim NV As Double
    Dim Marza As Double
    Dim VBP As Double

    Dim VpCena As Double
    Dim VpVrednost As Double


    Dim vbooIspravka As Boolean 'def. vrednost False
    Dim vbooPostoji As Boolean 'def. vrednost False

    ''' <summary>
    ''' Both counters start at zero until code assigns them.
    ''' </summary>
    Dim BrojRedova As Integer
    Dim TekuciRed As Integer

    Dim gSQL As String
    ''' <summary>
    ''' Color is a structure, so this field starts as Color.Empty rather than Nothing.
    ''' </summary>
    Dim BOJA As Color
    Dim Proknjizen As Boolean

    ''' <summary>
    ''' Field initializers such as the New DataTable run before this body, so the table already
    ''' exists when InitializeComponent creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only on an explicit Dispose, not during
        ' finalization, and only if the designer created it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must always run so the form releases its window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
