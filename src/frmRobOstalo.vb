' Declares a Windows Forms window with a data grid of six text columns, several labels and a
' progress bar, plus private fields that other members of the partial class can share: a data
' table, a row, three date strings, numeric amounts, two row counters, a query string, a colour
' and flags. The constructor builds the controls through InitializeComponent, and Dispose releases
' the component container before disposing the base form.
Imports Microsoft.Office.Interop


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobOstalo
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if releasing the components
        ' throws.
        Try
            ' Components are released only on an explicit dispose call, not during finalization,
            ' and only when the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblStanje As System.Windows.Forms.Label
    Friend WithEvents SifArtikla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ulaz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Izlaz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dug As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

    ''' <summary>
    ''' Created together with the form, so it starts empty with no columns, while Red1 starts as
    ''' Nothing.
    ''' </summary>
    Private myTable1 As New DataTable
    Private Red1 As DataRow

    Private DatKal1 As String, DatKal2 As String, DatKal3 As String
    Private RadnaCena As Double
    Private Taksa As Double
    Private Zavisni As Double
    Private BFV As Double
    Private Rabat As Double
    Private NFV As Double
    Private FZU As Double
    Private IznosP1 As Double
    Private IznosP2 As Double
    Private IznosP3 As Double
    Private IznosP4 As Double
    Private Porezi As Double
    Private NV As Double
    Private Marza As Double
    Private VBP As Double
    Private VpCena As Double
    Private VpVrednost As Double
    Private vbooIspravka As Boolean
    Private vbooPostoji As Boolean

    Private BrojRedova As Integer, TekuciRed As Integer
    Private gSQL As String

    Private BOJA As System.Drawing.Color
    Private Proknjizen As Boolean

    ''' <summary>
    ''' InitializeComponent is the only step here, so the controls exist once construction finishes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
