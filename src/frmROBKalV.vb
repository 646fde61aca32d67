' Designer-generated half of the frmROBKalV form: the constructor builds the controls through
' InitializeComponent and Dispose releases the designer's component container. It declares the
' form's labels, grid columns, tooltip, progress bar and menu items. It also declares form-level
' working state that the form's other methods share: two DataTables with row variables, date
' strings, Double amounts, Boolean flags, SQL strings, a color and a Resizer instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmROBKalV
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the finalizer calls this, and managed objects must not be
        ' touched then; components stays Nothing when no designer component needs disposal.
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
    ''' WithEvents lets Handles clauses bind to these controls, and Friend exposes them to other
    ''' code in the same assembly.
    ''' </summary>
    Friend WithEvents lbKontoA As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents SifArtikla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kolicina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rabat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Marza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VpCena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IskMarza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BrPos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents KarticaDobToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KarticaRobeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LagerListaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label34 As System.Windows.Forms.Label

    ''' <summary>
    ''' Created with the form, so myTable1 is never Nothing when the form's methods use it.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim DatKal1 As String
    Dim DatKal2 As String
    Dim DatKal3 As String
    ''' <summary>
    ''' Dim at class level makes these fields Private, and each Double starts at 0.
    ''' </summary>
    Dim RadnaCena, Taksa, Zavisni, BFV, dblRabat, NFV, FZU, IznosP1, IznosP2, IznosP3, IznosP4, Porezi, NV, dblMarza As Double
    Dim VBP As Double
    Dim dblVpCena, VpVrednost As Double
    ''' <summary>
    ''' Both flags start False.
    ''' </summary>
    Dim vbooIspravka, vbooPostoji As Boolean
    Dim BrojRedova As Integer
    Dim TekuciRed As Integer
    Dim gSQL As String
    Dim BOJA As System.Drawing.Color

    Dim Koef As Double
    Dim Proknjizen As Boolean
    Dim Kurs As Double
    Dim BrisiCarinu As Boolean

    Dim MyTableM As New DataTable
    Dim sSql As String
    Dim RedM As DataRow
    ''' <summary>
    ''' Each form instance gets its own Resizer.
    ''' </summary>
    Dim rs As New Mobule1.Resizer

End Class
