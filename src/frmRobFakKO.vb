' Partial Windows Forms class that builds its controls through InitializeComponent, which the
' constructor calls, and releases its component container in Dispose. The WithEvents fields hold
' menu items, labels, three grid text columns and a progress bar. The plain fields are private
' per-form state: a DataTable created with the form, a row reference, strings, Double amounts,
' Boolean flags, integer counters, a SQL string and a Color. None of them is read or written in
' the code shown, so they keep their language defaults until other members of the class assign
' them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobFakKO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before anything touches the WithEvents controls, since they
    ''' stay Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose, and only when the designer
        ' created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on every path, whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events with Handles clauses.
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
    ''' The table exists from construction, so it is never Nothing, but it starts with no columns or
    ''' rows.
    ''' </summary>
    Dim myTable1 As New DataTable
    ''' <summary>
    ''' The row reference stays Nothing until some code assigns it.
    ''' </summary>
    Dim Red1 As DataRow
    Dim DatKal1 As String
    Dim DatKal2 As String
    Dim DatKal3 As String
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
    Dim vbooIspravka As Boolean
    Dim vbooPostoji As Boolean
    Dim BrojRedova As Integer
    Dim TekuciRed As Integer
    Dim gSQL As String
    Dim BOJA As System.Drawing.Color
    Dim RB As Integer
    Dim Proknjizen As Boolean
    Dim StaraKolicina As Double
End Class
