' Declares part of a Windows Forms form: a grid with four text columns, nine labels and a progress
' bar, plus a DataTable and Double, String, Integer and Boolean fields that hold form-level state
' for the rest of the class. The constructor runs InitializeComponent so the controls exist before
' any handler can use them. Dispose releases the designer's component container, then always hands
' off to the base Form.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports System.Drawing.Color
Imports System.Drawing.SystemIcons


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobTrebovanja
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so any Handles clause in the class attaches to whichever control
    ''' InitializeComponent assigns here.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents SifArtikla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kolicina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NabVrednost As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Created with New at construction, so it is never Nothing but starts with no columns or rows;
    ''' Red1 stays Nothing until assigned.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow

    Dim DatKal1 As String
    Dim DatKal2 As String
    Dim DatKal3 As String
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
    Dim vbooIspravka As Boolean
    Dim vbooPostoji As Boolean
    Dim BrojRedova As Integer
    Dim TekuciRed As Integer
    Dim gSQL As String
    Dim SamoPrviPut As Boolean
    Dim BOJA As System.Drawing.Color
    Dim Proknjizen As Boolean
    Dim StaraKolicina As Double

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base Form is disposed even if disposing the container throws.
        Try
            ' components stays Nothing when no designer component needed a container, and when
            ' disposing is False only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
