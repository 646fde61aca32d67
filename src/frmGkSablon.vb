' Windows Forms dialog that declares its labels, text boxes and button as WithEvents fields, along
' with private state for a DataTable, a current DataRow, row counters, a SQL string and several
' Boolean flags. The constructor runs the base Form constructor and then InitializeComponent.
' Dispose releases the components container before base disposal, so anything held in that
' container goes with the form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmGkSablon
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class attach to these controls,
    ''' and assigning a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Line1 is a Label, not a drawing shape, so it takes the same properties as the other labels.
    ''' </summary>
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents T1 As System.Windows.Forms.TextBox
    Friend WithEvents T2 As System.Windows.Forms.TextBox
    Friend WithEvents T3 As System.Windows.Forms.TextBox
    Friend WithEvents T4 As System.Windows.Forms.TextBox
    Friend WithEvents T5 As System.Windows.Forms.TextBox
    Friend WithEvents T6 As System.Windows.Forms.TextBox
    Friend WithEvents T7 As System.Windows.Forms.TextBox
    Friend WithEvents T8 As System.Windows.Forms.TextBox
    Friend WithEvents lblHELP As System.Windows.Forms.Label
    Friend WithEvents cmdKraj As System.Windows.Forms.Button
    Friend WithEvents T9 As System.Windows.Forms.TextBox
    Friend WithEvents T10 As System.Windows.Forms.TextBox
    Friend WithEvents T11 As System.Windows.Forms.TextBox
    Friend WithEvents T12 As System.Windows.Forms.TextBox
    Friend WithEvents T13 As System.Windows.Forms.TextBox
    Friend WithEvents T14 As System.Windows.Forms.TextBox
    Friend WithEvents T15 As System.Windows.Forms.TextBox
    Friend WithEvents T16 As System.Windows.Forms.TextBox
    Friend WithEvents T17 As System.Windows.Forms.TextBox
    Friend WithEvents T18 As System.Windows.Forms.TextBox
    Friend WithEvents T19 As System.Windows.Forms.TextBox
    Friend WithEvents T20 As System.Windows.Forms.TextBox
    Friend WithEvents T21 As System.Windows.Forms.TextBox
    Friend WithEvents T22 As System.Windows.Forms.TextBox
    Friend WithEvents T23 As System.Windows.Forms.TextBox
    Friend WithEvents T24 As System.Windows.Forms.TextBox
    Friend WithEvents T25 As System.Windows.Forms.TextBox
    Friend WithEvents T26 As System.Windows.Forms.TextBox
    Friend WithEvents T27 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label

    ''' <summary>
    ''' myTable1 is the only field created along with the form, so it is never Nothing at first; the
    ''' other fields start at Nothing, 0 or False.
    ''' </summary>
    Private myTable1 As New DataTable
    Private Red1 As DataRow
    Private BrojRedova As Integer
    Private gSQL As String
    Private DatKal1 As String
    Private vbooIspravka As Boolean
    Private vbooPostoji As Boolean
    Private TekuciRed As Integer
    Private BOJA As Color
    ''' <summary>
    ''' Declared as Object, so Koef can hold a value of any type.
    ''' </summary>
    Private Koef As Object
    Private vbooZapisPostoji As Boolean

    Public Sub New()
        ' The base Form must be constructed before InitializeComponent sets up controls on it.
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone, and components stays Nothing if the container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
