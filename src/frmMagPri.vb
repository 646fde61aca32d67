' Declares a Windows Forms form that holds designer control fields (labels, a tooltip, three grid
' text columns) beside private working state: a DataTable, a row, date strings, many Double
' amounts, Boolean flags, row counters, an SQL string, a colour and a late-bound Object. The
' constructor only runs component initialisation, and Dispose releases the components container
' before base cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMagPri
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbKontoA As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SifArtikla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kolicina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cena As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Created when the instance is built, so the table exists before any code fills it; the other
    ''' fields start at type defaults (Nothing, 0, False).
    ''' </summary>
    Private myTable1 As DataTable = New DataTable()
    Dim Red1 As DataRow
    Dim DatKal1 As String
    Dim DatKal2 As String
    Dim DatKal3 As String
    Dim RadnaCena As Double
    Dim Taksa As Double
    Dim Zavisni As Double
    Dim BFV, dblRabat, NFV, FZU As Double
    Dim IznosP1 As Double
    Dim IznosP2 As Double
    Dim IznosP3 As Double
    Dim IznosP4 As Double
    Dim Porezi As Double
    Dim NV As Double
    Dim dblMarza, VBP, dblVpCena, VpVrednost As Double
    Dim vbooIspravka As Boolean
    Dim vbooPostoji As Boolean
    Dim BrojRedova As Integer
    Dim TekuciRed As Integer
    Dim gSQL As String
    Dim BOJA As Color
    Dim Koef As Object

    ''' <summary>
    ''' Calls InitializeComponent as the only setup step; further construction logic must come after
    ''' it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, managed objects must not be touched, and the container may
            ' be Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so base form cleanup runs even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
