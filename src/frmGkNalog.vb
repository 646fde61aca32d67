' Part of the frmGkNalog Windows form, holding the designer-side declarations: the labels, button,
' grid and grid columns, plus the form's private working fields. Dispose releases the designer's
' component container before the base form cleans up. The constructor calls InitializeComponent,
' so the controls are set up before any other code on the form runs.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop.Word

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGkNalog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, not from a finalizer, and only
        ' if a container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released even when
        ' there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other parts of this partial class attach handlers to these controls with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Rb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Konto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pkonto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Both this table and the Resizer below are created together with each form instance.
    ''' </summary>
    Dim myTable1 As New DataTable
    Private vTabela As String
    Private Red1 As DataRow
    Public Index As Short
    Public KeyCode As Short
    Public i As Short
    Private vstrSQLSel As String
    Private vbooPostoji As Boolean
    Private vbooIspravka As Boolean
    Private vbytIndAnal As Byte
    Private BOJA As System.Drawing.Color
    Private vintIndex As Integer
    Private BrojRedova As Integer
    Private NoviRed As Integer
    Private DatKal1 As String
    Private DatKal2 As String
    Private DatKal3 As String
    Private Nalog As Long
    ''' <summary>
    ''' These Double fields all start at zero until code assigns them.
    ''' </summary>
    Private RadnaCena As Double, Taksa As Double, Zavisni As Double, BFV As Double, Rabat As Double, NFV As Double, FZU As Double
    Private IznosP1 As Double, IznosP2 As Double, IznosP3 As Double, IznosP4 As Double, Porezi As Double, NV As Double, Marza As Double, VBP As Double
    Private VpCena As Double, VpVrednost As Double
    Dim TekuciRed As Integer
    Dim gSQL As String
    Dim rs As New Mobule1.Resizer

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
