' Partial piece of a Windows form that declares its controls and the form-level working state: a
' data table, a current row, date strings, amount fields, flags and counters. Dispose releases the
' designer's component container before handing off to the base form, and the constructor builds
' the controls.
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobFakUsluga
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block means the base form is disposed even if releasing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True) and only when
            ' the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents T27 As System.Windows.Forms.TextBox
    Friend WithEvents T28 As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NovToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DopuniDokumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IspraviDokumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IspraviZaglavljeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StampajDokumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrisiStavkuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents numLock As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label33 As System.Windows.Forms.Label

    ''' <summary>
    ''' The table is created together with the form, so it exists, empty, before InitializeComponent
    ''' runs.
    ''' </summary>
    Dim myTable1 As New DataTable
    ''' <summary>
    ''' Stays Nothing until a row is assigned.
    ''' </summary>
    Dim Red1 As DataRow

    Dim DatKal1, DatKal2, DatKal3 As String
    ''' <summary>
    ''' Every amount starts at 0 for each new form instance.
    ''' </summary>
    Dim RadnaCena, Taksa, Zavisni, BFV, Rabat, NFV, FZU, IznosP1, IznosP2, IznosP3, IznosP4, Porezi, NV, Marza, VBP, VpCena, VpVrednost As Double
    ''' <summary>
    ''' Both flags start False.
    ''' </summary>
    Dim vbooIspravka, vbooPostoji As Boolean
    Dim BrojRedova, TekuciRed As Integer
    Dim gSQL As String
    Dim BOJA As System.Drawing.Color
    Dim Proknjizen As Boolean

    ''' <summary>
    ''' Field initializers run before this body, and controls exist only after InitializeComponent
    ''' returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
