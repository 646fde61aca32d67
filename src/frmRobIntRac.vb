' Holds the declarations and cleanup for a Windows Forms window that shows a grid with three text
' columns, labels, one text box and a progress bar. The constructor builds the controls, and
' Dispose releases the component container before the base form. Form-level fields keep a
' DataTable, a current row, Double totals, flags, counters and an SQL string for the form's other
' code.
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobIntRac
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Runs only when disposing is True, meaning a Dispose call rather than finalization, and
        ' only if a component container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Until InitializeComponent assigns them, these WithEvents fields are Nothing, and Handles
    ''' clauses bind to them.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents T16 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Sifra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kolicina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

    ''' <summary>
    ''' Each form instance gets its own table, while Red1 starts as Nothing.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow

    Dim DatKal1 As String
    Dim DatKal2 As String
    Dim DatKal3 As String
    ''' <summary>
    ''' Each Double starts at 0.
    ''' </summary>
    Dim Osnovica As Double
    Dim PrenRaz As Double
    Dim RadnaCena As Double
    Dim Taksa As Double
    Dim Zavisni As Double
    Dim BFV As Double
    Dim Rabat As Double
    Dim NFV As Double
    Dim FZU As Double
    Dim IznosP1 As Double
    Dim IznosP2 As Double
    Dim IznosP3 As Double
    Dim IznosP4 As Double
    Dim Porezi As Double
    Dim NV As Double
    Dim Marza As Double
    Dim VBP As Double
    Dim VpCena As Double
    Dim VpVrednost As Double

    ''' <summary>
    ''' The Booleans start False, the Integers 0, and gSQL Nothing.
    ''' </summary>
    Dim vbooIspravka As Boolean
    Dim vbooPostoji As Boolean
    Dim BrojRedova As Integer
    Dim TekuciRed As Integer
    Dim gSQL As String
    ''' <summary>
    ''' BOJA starts as Color.Empty.
    ''' </summary>
    Dim BOJA As System.Drawing.Color
    Dim Proknjizen As Boolean
    Dim MPCENAstara As Double

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
End Class
