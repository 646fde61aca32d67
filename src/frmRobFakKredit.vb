' Declares a designer-generated Windows form: menu items, labels, grid columns and a progress bar
' exposed WithEvents, plus private numeric, text, boolean and data-table fields that hold working
' state. The constructor builds the controls, and Dispose releases the designer's component
' container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobFakKredit
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in other parts of this partial class attach to these controls
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents StampajDokumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrisiStavkuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbKontoA As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Sifra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kolicina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

    ''' <summary>
    ''' Created as an empty table with each form instance, so it is not Nothing when the constructor
    ''' body starts.
    ''' </summary>
    Private myTable1 As DataTable = New DataTable
    Private Red1 As DataRow
    Private DatKal1, DatKal2, DatKal3 As String
    Private RadnaCena As Double
    ''' <summary>
    ''' These Double fields start at 0 until assigned.
    ''' </summary>
    Private Taksa, Zavisni, BFV, Rabat, NFV, FZU, IznosP1, IznosP2, IznosP3, IznosP4, Porezi, NV, Marza, VBP As Double
    Private VpCena, VpVrednost As Double
    Private vbooIspravka As Boolean
    Private vbooPostoji As Boolean
    Private BrojRedova, TekuciRed As Integer
    Private gSQL As String
    Private BOJA As System.Drawing.Color
    Private RB As Integer
    Private Proknjizen As Boolean

    ''' <summary>
    ''' InitializeComponent must run first, because the WithEvents controls stay Nothing until it
    ''' creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose and only when the designer created
        ' one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in either case, so the form's own resources are released.
        MyBase.Dispose(disposing)
    End Sub
End Class
