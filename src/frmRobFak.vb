' Partial Windows Form class holding this form's designer controls and its working state: two data
' tables, one row reference, several strings and a set of Double and Boolean fields shared by the
' form's methods. The constructor builds the controls, and Dispose releases the designer's
' component container before the base form cleans up.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobFak
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses bind to these controls' events, and rebinds
    ''' them whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents IspraviZaglavljeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StampajDokumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrisiStavkuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbKontoA As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Sifra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kolicina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

    ''' <summary>
    ''' Both tables are created with the form, so they are never Nothing when form code runs.
    ''' </summary>
    Private myTable1 As New DataTable
    Private myTableM As New DataTable
    Private Red1 As DataRow
    Private DatKal1, DatKal2, DatKal3 As String
    ''' <summary>
    ''' Class-level Dim is Private; these Doubles start at 0 and keep their values between calls
    ''' until reset.
    ''' </summary>
    Dim RadnaCena As Double
    Dim Taksa As Double
    Dim Zavisni As Double
    Dim BFV As Double
    Dim Rabat As Double
    Dim Rabat2 As Double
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
    ''' Both flags start as False.
    ''' </summary>
    Dim vbooIspravka As Boolean
    Dim vbooPostoji As Boolean

    Dim BrojRedova As Integer
    Dim TekuciRed As Integer
    Dim gSQL As String
    Dim BOJA As Color
    Dim RB As Integer
    Dim Proknjizen As Boolean
    Dim StaraKolicina As Double
    Dim Kurs As Double
    Dim pocetak As Date
    Dim kraj As Date
    Dim G_DATA As String
    Dim vstrSQLSel As String
    Private rs As New Mobule1.Resizer

    ''' <summary>
    ''' InitializeComponent must run first, since every WithEvents control field is Nothing until it
    ''' assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, managed objects are left alone; components may never have been
        ' created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on both paths.
        MyBase.Dispose(disposing)
    End Sub

End Class
