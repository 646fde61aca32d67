' A Windows Forms form whose declarations hold labels, text boxes, six buttons and a DataGridView
' with seven typed text columns. It also keeps a set of form-level fields (a DataTable, a DataRow,
' strings, doubles, flags and counters) that any method of this class can share. The constructor
' builds the controls, and the Dispose override releases the component container before handing
' off to the base form.
Option Explicit On
Imports System.Data
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobTros
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents, so any method in this partial class can attach to its
    ''' events with a Handles clause naming the field.
    ''' </summary>
    Friend WithEvents lb0 As System.Windows.Forms.Label
    Friend WithEvents lb10 As System.Windows.Forms.Label
    Friend WithEvents T14 As System.Windows.Forms.TextBox
    Friend WithEvents lb9 As System.Windows.Forms.Label
    Friend WithEvents _lbl_10 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents T13 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents T6 As System.Windows.Forms.TextBox
    Friend WithEvents T12 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lb1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents T11 As System.Windows.Forms.TextBox
    Friend WithEvents _lbl_4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents T10 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents T0 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents _lbl_22 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents T5 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents T4 As System.Windows.Forms.TextBox
    Friend WithEvents _lbl_21 As System.Windows.Forms.Label
    Friend WithEvents _lbl_20 As System.Windows.Forms.Label
    Friend WithEvents T3 As System.Windows.Forms.TextBox
    Friend WithEvents _lbl_19 As System.Windows.Forms.Label
    Friend WithEvents _lbl_5 As System.Windows.Forms.Label
    Friend WithEvents _lbl_18 As System.Windows.Forms.Label
    Friend WithEvents lb2 As System.Windows.Forms.Label
    Friend WithEvents _lbl_17 As System.Windows.Forms.Label
    Friend WithEvents _lbl_2 As System.Windows.Forms.Label
    Friend WithEvents _lbl_16 As System.Windows.Forms.Label
    Friend WithEvents lb4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents _lbl_3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents _lbl_15 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lb6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lb5 As System.Windows.Forms.Label
    Friend WithEvents _lbl_12 As System.Windows.Forms.Label
    ''' <summary>
    ''' These six buttons are the form's command controls; as WithEvents fields, their Click
    ''' handlers can be bound by name anywhere in the class.
    ''' </summary>
    Friend WithEvents cmdIspravkaZaglavlja As System.Windows.Forms.Button
    Friend WithEvents cmdNov As System.Windows.Forms.Button
    Friend WithEvents cmdKraj As System.Windows.Forms.Button
    Friend WithEvents cmdIspravka As System.Windows.Forms.Button
    Friend WithEvents cmdUnos As System.Windows.Forms.Button
    Friend WithEvents cmdStampa As System.Windows.Forms.Button
    Friend WithEvents lblHELP As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid's columns are the DataGridViewTextBoxColumn fields declared below, which give code
    ''' a typed reference to each column instead of a lookup by index or name.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbKontoA As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents T31 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents T32 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents LbObj As System.Windows.Forms.Label
    ''' <summary>
    ''' Seven text columns, Sifra through MestoTroska, are declared, so a row added to DataGridView1
    ''' with values in this order lines up one value per column.
    ''' </summary>
    Friend WithEvents Sifra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kolicina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rabat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VpCena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Objekat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MestoTroska As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' myTable1 is created as soon as the form is constructed, so it is never Nothing. Red1 stays
    ''' Nothing until a row is assigned to it.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    ''' <summary>
    ''' The three string fields start as Nothing, not as an empty string, until code assigns them.
    ''' </summary>
    Dim DatKal1 As String
    Dim DatKal2 As String
    Dim DatKal3 As String
    ''' <summary>
    ''' These Double fields live for the whole form and start at 0. Any calculation that reads one
    ''' without first resetting it picks up the value left by the previous run.
    ''' </summary>
    Dim RadnaCena As Double
    Dim Taksa As Double
    Dim Zavisni As Double
    Dim BFV As Double
    Dim dblRabat As Double
    Dim NFV As Double
    Dim IznosP1 As Double
    Dim IznosP2 As Double
    Dim IznosP3 As Double
    Dim IznosP4 As Double
    Dim Porezi As Double
    Dim NV As Double
    Dim dblMarza As Double
    Dim VBP As Double
    Dim dblVpCena As Double
    Dim VpVrednost As Double
    ''' <summary>
    ''' The Boolean flags start False and keep their value between calls, so each code path that
    ''' relies on one must set it itself.
    ''' </summary>
    Dim vbooIspravka As Boolean
    Dim vbooPostoji As Boolean
    ''' <summary>
    ''' The row counters start at 0 and are shared by every method of the form.
    ''' </summary>
    Dim BrojRedova As Integer
    Dim TekuciRed As Integer
    Dim gSQL As String
    ''' <summary>
    ''' Color is a structure, so BOJA starts as the default empty color rather than Nothing.
    ''' </summary>
    Dim BOJA As Color
    ''' <summary>
    ''' Koef is typed Object, so it can hold a value of any type and is Nothing until assigned.
    ''' </summary>
    Dim Koef As Object
    Dim Proknjizen As Boolean

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, since those fields stay
    ''' Nothing until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form's Dispose still runs even if disposing the
        ' component container throws.
        Try
            ' When disposing is False, the call is coming from finalization, so the managed
            ' component container is deliberately left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
