' Declares part of a Windows Forms window class: disposal of its designer component container, its
' menu items, labels, grid columns and progress bar, and a set of private working fields. The
' constructor calls InitializeComponent before anything else.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows.Forms
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Office.Interop.Word
Imports CrystalDecisions.Shared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobFakOBRACUN
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing True) and only
        ' when the container exists. A finalizer call skips this step.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released even when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers for these controls attach through Handles clauses.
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
    ''' Created once per form instance, so this table and its rows persist for the form's lifetime.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    ''' <summary>
    ''' These String fields start as Nothing until assigned.
    ''' </summary>
    Dim DatKal1 As String
    Dim DatKal2 As String
    Dim DatKal3 As String
    ''' <summary>
    ''' These Double fields start at 0, so reading one before it is set gives 0 rather than an
    ''' error.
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
    ''' These flags start as False.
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

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
