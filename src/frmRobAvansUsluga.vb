' Declares the controls and working fields of a Windows form, and constructs and disposes it. The
' constructor calls the base constructor, then InitializeComponent. Dispose releases the component
' container before base disposal. The fields hold a DataTable, a current row, text values and
' Double amounts that other code in the class can share while the form is open.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobAvansUsluga
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in the class attach to these controls' events through Handles
    ''' clauses.
    ''' </summary>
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
    ''' VB runs field initializers right after MyBase.New, so this table already exists when
    ''' InitializeComponent runs.
    ''' </summary>
    Dim myTable1 As DataTable = New DataTable 'glavni tabel Usluga
    Dim Red1 As DataRow
    Dim DatKal1 As String 'datkal i naziv artikla
    Dim DatKal2 As String 'za jmj
    Dim DatKal3 As String 'za matici
    ''' <summary>
    ''' Each Double starts at 0 until code assigns it.
    ''' </summary>
    Dim RadnaCena, Taksa, Zavisni, BFV, Rabat, NFV, FZU, IznosP1, IznosP2, IznosP3, IznosP4, Porezi, NV, Marza, VBP, VpCena, VpVrednost As Double 'privremene vrijednosti
    ''' <summary>
    ''' Both flags start as False, and TekuciRed and BrojRedova below start at 0.
    ''' </summary>
    Dim vbooIspravka, vbooPostoji As Boolean
    Dim BrojRedova, TekuciRed As Integer, gSQL As String
    Dim BOJA As System.Drawing.Color, Proknjizen As Boolean

    Public Sub New()
        MyBase.New()
        'This procedure is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit Dispose call (disposing True), and
            ' only when it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In the Finally block, base disposal still runs when components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
