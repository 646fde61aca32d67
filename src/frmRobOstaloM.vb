' A Windows form that holds a grid with six text columns, several labels, a progress bar, and many
' form-level fields that its instance methods share. The constructor calls InitializeComponent,
' and Dispose releases the designer's component container before the base form.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobOstaloM
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events with Handles clauses.
    ''' </summary>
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
    ''' Created with each form instance, so one empty table is shared by every method that uses it.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim DatKal1 As String
    Dim DatKal2 As String
    Dim DatKal3 As String

    ''' <summary>
    ''' Double fields start at 0 and keep their values between calls until the form's code sets
    ''' them.
    ''' </summary>
    Dim RadnaCena As Double
    Dim Taksa As Double
    Dim Zavisni As Double
    Dim BFV As Double
    Dim Rabat As Double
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

    ''' <summary>
    ''' Both counters start at 0.
    ''' </summary>
    Dim BrojRedova As Integer
    Dim TekuciRed As Integer

    Dim gSQL As String

    Dim BOJA As System.Drawing.Color

    Dim Proknjizen As Boolean

    Dim UlazStari As Double
    Dim IzlazStari As Double
    Dim UlazStariUm As Double
    Dim IzlazStariUm As Double

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' AndAlso skips components.Dispose when the container is Nothing or when disposing is
            ' False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
