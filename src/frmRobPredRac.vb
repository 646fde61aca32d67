' Windows Forms form whose constructor builds its controls through InitializeComponent and whose
' Dispose frees the designer component container before the base form cleans up; its form-level
' fields are shared working state for the rest of the class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobPredRac
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' ----------------- RADNE PROMENLjIVE ----------------------
    Dim myTable1 As DataTable = New DataTable
    ''' <summary>
    ''' Starts as Nothing until a row is assigned.
    ''' </summary>
    Dim Red1 As DataRow
    Dim DatKal1 As String
    Dim DatKal2 As String

    Dim DatKal3 As String

    ''' <summary>
    ''' All Double fields start at 0.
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
    ''' Both flags start False.
    ''' </summary>
    Dim vbooIspravka As Boolean
    Dim vbooPostoji As Boolean

    Dim BrojRedova, TekuciRed As Integer
    Dim gSQL As String
    Dim BOJA As System.Drawing.Color
    Dim Rezrvacija As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added no components, so the check avoids
            ' a null dereference.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
