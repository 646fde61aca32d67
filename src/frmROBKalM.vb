' Declares part of a Windows Forms form: designer-made labels, grid columns and a progress bar,
' plus private fields for a data table, a current row, strings, flags, counters and many Double
' amounts shared across the class. The constructor must run InitializeComponent before any control
' is touched, and Dispose frees the component container before the base form.
Option Explicit On

Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmROBKalM
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbKontoA As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' These grid columns are WithEvents fields, so their events can be handled with Handles
    ''' clauses elsewhere in the class.
    ''' </summary>
    Friend WithEvents SifArtikla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kolicina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rabat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Marza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VpCena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IskMarza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BrPos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label

    ''' <summary>
    ''' myTable1 is created with the form and is never Nothing, while Red1 stays Nothing until a row
    ''' is assigned.
    ''' </summary>
    Private myTable1 As New DataTable
    Private Red1 As DataRow
    Private DatKal1, DatKal2, DatKal3 As String
    ''' <summary>
    ''' Double fields start at zero, so any calculation reading them before assignment uses 0.
    ''' </summary>
    Private RadnaCena, Taksa, Zavisni, BFV As Double
    Private dblRabat, NFV, FZU As Double
    Private IznosP1, IznosP2, IznosP3, IznosP4 As Double
    Private Porezi, NV As Double
    Private dblMarza, VBP, dblVpCena, VpVrednost As Double
    Private IznosPU1, IznosPU2, IznosPU3, IznosPU4 As Double
    Private PoreziU As Double
    Private vbooIspravka As Boolean
    Private vbooPostoji As Boolean
    Private BrojRedova As Integer
    Private TekuciRed As Integer
    Private gSQL As String
    Private BOJA As System.Drawing.Color
    ''' <summary>
    ''' Koef is typed Object, so its runtime type is decided only when it is used.
    ''' </summary>
    Private Koef As Object
    Private Proknjizen As Boolean
    Private PorezTbDruga As Integer
    Private PorezStopaDruga As Double
    Private MPCENAstara As Double
    Private rs As New Mobule1.Resizer

    ''' <summary>
    ''' InitializeComponent creates the declared controls, which are Nothing until it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, where managed objects must not
        ' be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
