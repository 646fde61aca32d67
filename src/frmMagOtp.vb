' Holds the designer-side declarations of a Windows Forms form: a grid text column, a DataTable
' created with each form instance, a DataRow reference, and many String, Double, Boolean, Integer
' and Color fields kept as form-level state. The constructor only calls InitializeComponent.
' Dispose releases the designer's component container when disposing, and its Finally block still
' runs the base form's Dispose if that release throws.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMagOtp
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Cena As System.Windows.Forms.DataGridViewTextBoxColumn

    Dim myTable1 As New DataTable
    Dim Red1 As DataRow

    Dim DatKal1, DatKal2, DatKal3 As String


    Dim RadnaCena, Taksa, Zavisni, BFV, Rabat, NFV As Double
    Dim FZU, IznosP1, IznosP2, IznosP3, IznosP4 As Double
    Dim Porezi, NV, Marza As Double
    Dim VBP, VpCena, VpVrednost As Double
    Dim vbooIspravka As Boolean
    Dim vbooPostoji As Boolean
    Dim BrojRedova, TekuciRed As Integer
    Dim gSQL As String

    Dim BOJA As Color

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
