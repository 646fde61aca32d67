' Declares a Windows Forms form's designer controls and the form-level state fields its other code
' works with, and builds and disposes the form. The constructor creates the controls, and the
' Dispose override releases the designer container before the base form cleans up.
Imports System.Data
Imports Microsoft.Office.Interop
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobPrijemnice
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these grid columns and labels WithEvents lets event handlers attach to them
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents VpCena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents V As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbKontoA As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label

#Region "MyConstants"
    ''' <summary>
    ''' The two DataTables and the resizer are created as field initializers, which run before
    ''' InitializeComponent.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim DatKal1, DatKal2, DatKal3 As String
    Dim RadnaCena, Taksa, Zavisni, BFV, dblRabat, NFV, IznosP1, IznosP2, IznosP3, IznosP4, Porezi, NV, dblMarza, VBP, dblVpCena, VpVrednost As Double
    Dim vbooIspravka, vbooPostoji As Boolean
    Dim BrojRedova, TekuciRed As Integer
    Dim gSQL As String
    Dim BOJA As Color
    ''' <summary>
    ''' Koef has no As clause, so it is typed Object and works with any value assigned to it.
    ''' </summary>
    Dim Koef
    Dim Proknjizen As Boolean
    Dim StaraKolicina, Kurs As Double
    Dim BrisiCarinu As Boolean
    Dim MyTableM As New DataTable
    Dim sSql As String
    Dim RedM As DataRow
    Dim rs As New Mobule1.Resizer
#End Region

    ''' <summary>
    ''' InitializeComponent must run first so the controls exist before other form code touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block still runs the base form's Dispose if disposing the container throws.
        Try
            ' When disposing is False, the call comes from the finalizer, so managed components
            ' are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
