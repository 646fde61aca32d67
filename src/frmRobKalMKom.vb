' Declares part of a Windows Forms form: eight data-grid text columns and six labels, all declared
' WithEvents, plus form-level fields for price, rebate, margin, tax amounts, row counters and
' flags. The constructor builds the controls, and Dispose releases the designer's component
' container before handing off to the base form.
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobKalMKom
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SifArtikla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kolicina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rabat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Marza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VpCena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IskMarza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BrPos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbKontoA As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label

    ''' <summary>
    ''' myTable1 is created along with the form, so it is never Nothing; Red1 starts as Nothing.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim DatKal1, DatKal2 As String
    Dim DatKal3 As String
    ''' <summary>
    ''' These Doubles start at 0 and, being form-level, keep their values between method calls.
    ''' </summary>
    Dim RadnaCena, Taksa, Zavisni, BFV, dblRabat As Double
    Dim NFV, FZU, IznosP1, IznosP2, IznosP3, IznosP4, Porezi As Double
    Dim NV, dblMarza As Double
    Dim VBP, dblVpCena, VpVrednost As Double
    Dim IznosPU1, IznosPU2, IznosPU3, IznosPU4, PoreziU As Double
    Dim vbooIspravka As Boolean, vbooPostoji As Boolean
    Dim BrojRedova As Integer
    Dim TekuciRed As Integer
    Dim gSQL As String
    Dim BOJA As System.Drawing.Color
    ''' <summary>
    ''' Declared As Object, so every operation on Koef is late-bound.
    ''' </summary>
    Dim Koef As Object
    Dim Proknjizen As Boolean

    ''' <summary>
    ''' InitializeComponent must run before any control field is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even when components.Dispose throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
