' Partial Windows Forms class that holds the form's control fields and its working state. The
' constructor builds the controls through InitializeComponent, and Dispose releases the designer's
' component container before handing off to the base form. Four DataTable sets (suffix none/1, S,
' K, Cm) each have a current DataRow, an exists flag, a row count and a current-row index, matched
' by name suffix. The remaining fields are per-instance scalars that start at their type defaults.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRobFakInos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers such as the New DataTable declarations run before this body, so the
    ''' tables already exist when InitializeComponent executes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees the base form is disposed even if releasing the components
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed container
            ' is left alone; it is also skipped when no component was ever placed in it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new control to a
    ''' field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents T43 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents T42 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents T41 As System.Windows.Forms.TextBox
    Friend WithEvents T40 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents T46 As System.Windows.Forms.TextBox
    Friend WithEvents T45 As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents T49 As System.Windows.Forms.TextBox
    Friend WithEvents T48 As System.Windows.Forms.TextBox
    Friend WithEvents T47 As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents cmdUpisiK As System.Windows.Forms.Button
    Friend WithEvents TabZaglavlje As System.Windows.Forms.TabPage
    Friend WithEvents T20 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents T19 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lbKontoA As System.Windows.Forms.Label
    Friend WithEvents lb5 As System.Windows.Forms.Label
    Friend WithEvents T13 As System.Windows.Forms.TextBox
    Friend WithEvents T14 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Unlike the numbered DataGridViewTextBoxColumn fields, this grid column has a descriptive
    ''' name, so it can be referenced directly by that name in code.
    ''' </summary>
    Friend WithEvents CarinTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents lbNazivKurs As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdPrenosURacun As System.Windows.Forms.Button

    ''' <summary>
    ''' Declared with New, so each table is non-Nothing from construction and lives for the lifetime
    ''' of the form instance.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim myTableS As New DataTable
    Dim myTableK As New DataTable
    Dim myTableCm As New DataTable

    ''' <summary>
    ''' These rows start as Nothing, so any member access before a row is assigned raises
    ''' NullReferenceException. RedCmNovi is a second row slot kept beside RedCm for the Cm table.
    ''' </summary>
    Dim Red1 As DataRow
    Dim RedS As DataRow
    Dim RedK As DataRow
    Dim RedCm As DataRow
    Dim RedCmNovi As DataRow

    ''' <summary>
    ''' In Visual Basic one As clause after a comma list types every name, so all three of these are
    ''' String.
    ''' </summary>
    Dim DatKal1, DatKal2, DatKal3 As String 'pomocne promenljive koje su mi potrebne zbog brojanja dana kasnjenja kod kalkulacije sa IOS-om
    Dim RadnaCena As Double
    Dim BFV As Double 'bruto faktura
    Dim Rabat As Double 'rabat
    Dim NFV As Double 'neto faktura
    ''' <summary>
    ''' All of these Boolean flags start as False until code sets them.
    ''' </summary>
    Dim vbooIspravka As Boolean 'na glavnom tabu
    Dim vbooIspravkaS As Boolean 'na tabu Stavke
    Dim vbooIspravkaK As Boolean 'na tabu Klauzule
    Dim vbooPostoji As Boolean
    Dim vbooPostojiS As Boolean
    Dim vbooPostojiK As Boolean
    Dim vbooPostojiCm As Boolean

    ''' <summary>
    ''' The counts and current-row indexes start at 0, which is also the index of the first row in a
    ''' DataTable.
    ''' </summary>
    Dim BrojRedova As Integer
    Dim BrojRedovaS As Integer
    Dim BrojRedovaK As Integer
    Dim BrojRedovaCm As Integer

    Dim TekuciRed As Integer
    Dim TekuciRedS As Integer
    Dim TekuciRedK As Integer
    Dim TekuciRedCm As Integer
    ''' <summary>
    ''' A String field with no initializer starts as Nothing, not as an empty string.
    ''' </summary>
    Dim gSQL As String

    ''' <summary>
    ''' Color is a structure, so until it is assigned this field holds Color.Empty.
    ''' </summary>
    Dim BOJA As Color

    Dim Proknjizen As Boolean
    Dim DANA As Double 'formula na osnovu koje se pise datum
    ''' <summary>
    ''' Unassigned, this field holds DateTime.MinValue.
    ''' </summary>
    Dim DATUM As DateTime
    Dim Izlaz As Boolean
    ''' <summary>
    ''' These Double amounts start at 0 and carry no value until code assigns them.
    ''' </summary>
    Dim VrednostUDin As Double
    Dim VrednostUValuti As Double
    Dim ValutnaRazlika As Double

End Class
