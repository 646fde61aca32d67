Imports System
Imports System.Data.SqlClient
Imports System.IO.Directory
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGkKontiranje
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a form that collects a document kind from an 18-item list, short codes, a date split
    ''' over three boxes and a From/To number range, and shows rows in a read-only grid above a
    ''' progress bar and a row of buttons. The form-level fields below hold tables, SQL text,
    ''' account codes, amounts, dates and flags, and they keep their values between events for as
    ''' long as the form instance lives. Before any field or control is used, the constructor must
    ''' have run InitializeComponent.
    ''' </summary>
    Dim BrojRedova As Integer
    Dim RB As Integer
    ''' <summary>
    ''' These tables are created once per form instance, so their contents carry over from one
    ''' button click to the next.
    ''' </summary>
    Dim myTable10 As New DataTable
    Dim myTable As New DataTable
    Dim myTable1 As New DataTable
    Dim myTableC As New DataTable
    ''' <summary>
    ''' DataRow fields start as Nothing, so reading a column through them before a row is assigned
    ''' throws a NullReferenceException.
    ''' </summary>
    Dim Red As DataRow
    Dim Red1 As DataRow
    ''' <summary>
    ''' Created with New and not added to components, so the Dispose override below does not reach
    ''' this ToolTip.
    ''' </summary>
    Dim Tip1 As New ToolTip
    Dim Izbor As Integer
    Dim DodatniIzbor As String
    Dim DodatniIzborP As String
    Dim strSQL1 As String 'za Komintent
    Dim strSQL30 As String
    Dim strSQLC As String
    Dim DatKal1 As String
    Dim KolikoStavki As Integer
    Dim I As Integer
    Dim VPw As Integer
    Dim Kontow As String
    Dim KontoNw As String
    Dim AvansnaSw As Integer
    Dim Magacinw As String
    ''' <summary>
    ''' Dalje and Knjizen start True. The other Boolean fields start False by default.
    ''' </summary>
    Dim Dalje As Boolean = True
    Dim PlusMinus As String
    'promenljive koje treba da kontiraju
    Dim KontoDug As String
    ''' <summary>
    ''' These String fields start as Nothing. VB's = operator treats Nothing as equal to "", so a
    ''' test like KontoDug = "" is True before any assignment.
    ''' </summary>
    Dim KontoPot As String
    Dim Objekat As String
    Dim Konstanta As String
    Dim Indeksw As String
    Dim NazivPolja As String
    Dim KontoN As String
    ''' <summary>
    ''' Decimal fields start at zero and keep their last value between runs, because they live at
    ''' form level.
    ''' </summary>
    Dim IznosN As Decimal
    Dim DugN As Decimal
    Dim PotN As Decimal
    Dim IznosNDrugi As Decimal
    Dim Svega As Decimal
    Dim SvegaCuva As Decimal
    Dim ObjekatN As String
    Dim OpisN As String
    Dim SifAnalN As Integer
    ''' <summary>
    ''' Date fields hold Date.MinValue until they are assigned.
    ''' </summary>
    Dim DatumDokN As Date
    Dim BrDokN As String
    Dim BrDokNOrginal As String
    Dim DatumValN As Date
    Dim BiloStavki As Boolean
    Dim Knjizen As Boolean = True
    ''' <summary>
    ''' Defaults to 0, which matches no MsgBoxResult member because those start at 1 (Ok).
    ''' </summary>
    Dim Odgovor As MsgBoxResult
    Dim NijeKontiranDokument As Boolean
    Dim AvansnaStav As String
    Dim DrugiKonto As Boolean
    ''' <summary>
    ''' This is a Double, unlike the Decimal amounts above, so mixing them converts types and can
    ''' bring in binary rounding. For example, 0.1 + 0.2 as Double is not exactly 0.3.
    ''' </summary>
    Dim IznosFakture As Double

    ''' <summary>
    ''' InitializeComponent must run before anything touches the controls, because every WithEvents
    ''' field below is Nothing until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure MyBase.Dispose still runs if disposing the component container
        ' throws.
        Try
            ' components stays Nothing when the designer added no non-visual components. Only an
            ' explicit Dispose call (disposing True) should release them.
            If disposing AndAlso components IsNot Nothing Then
                ' Releases only what the designer put into the container, not the controls in
                ' Controls.
                components.Dispose()
            End If
        Finally
            ' The base Control.Dispose also disposes every child in Controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGkKontiranje))
        Me.Label1 = New System.Windows.Forms.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.T2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbNaziv = New System.Windows.Forms.Label
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T7 = New System.Windows.Forms.TextBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.cmdKontiraj = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmdProknjizi = New System.Windows.Forms.Button
        Me.cmdRazknjizi = New System.Windows.Forms.Button
        Me.cmdPromeniNalog = New System.Windows.Forms.Button
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(101, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 260
        Me.Label1.Text = "Kontiranje"
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(40, 40)
        Me.T1.MaxLength = 5
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(27, 20)
        Me.T1.TabIndex = 1
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.IntegralHeight = False
        Me.ComboBox1.Items.AddRange(New Object() {"01-Kalkulacija na veliko", "02-Faktura", "03-Interni racun", "04-Nivelacija na veliko", "05-Medjulager", "06-Faktura usluga ", "07-Avansni racun", "08-Avans usluga", "09-Ulazni troskovi", "10-Kalkulacija na malo", "11-Nivalcija na malo", "12-Pazar", "13-Prijemnica", "14-Trebovanje", "15-Izvestaj o zavrsenoj proizvodnji", "16-Izlazni racuni -rucno uneti", "17-Ostalo Roba", "18-Ostalo Materijal"})
        Me.ComboBox1.Location = New System.Drawing.Point(173, 8)
        Me.ComboBox1.MaxDropDownItems = 16
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(257, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 298
        Me.Label2.Text = "Vd"
        '
        'T2
        '
        Me.T2.Location = New System.Drawing.Point(407, 40)
        Me.T2.MaxLength = 4
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(45, 20)
        Me.T2.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(362, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 214
        Me.Label3.Text = "Nalog"
        '
        'lbNaziv
        '
        Me.lbNaziv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbNaziv.Location = New System.Drawing.Point(73, 40)
        Me.lbNaziv.Name = "lbNaziv"
        Me.lbNaziv.Size = New System.Drawing.Size(265, 20)
        Me.lbNaziv.TabIndex = 130
        Me.lbNaziv.Text = "                    "
        '
        'T3
        '
        Me.T3.Location = New System.Drawing.Point(581, 40)
        Me.T3.MaxLength = 2
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(27, 20)
        Me.T3.TabIndex = 3
        '
        'T4
        '
        Me.T4.Location = New System.Drawing.Point(620, 40)
        Me.T4.MaxLength = 2
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(27, 20)
        Me.T4.TabIndex = 4
        '
        'T5
        '
        Me.T5.Location = New System.Drawing.Point(659, 40)
        Me.T5.MaxLength = 2
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(27, 20)
        Me.T5.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(608, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(12, 13)
        Me.Label4.TabIndex = 277
        Me.Label4.Text = "/"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(647, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 13)
        Me.Label5.TabIndex = 212
        Me.Label5.Text = "/"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(525, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 266
        Me.Label6.Text = "Datum"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(134, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 13)
        Me.Label7.TabIndex = 255
        Me.Label7.Text = "Broj dokumenta"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(237, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 13)
        Me.Label8.TabIndex = 244
        Me.Label8.Text = "Od"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(344, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 13)
        Me.Label9.TabIndex = 233
        Me.Label9.Text = "Do"
        '
        'T6
        '
        Me.T6.Location = New System.Drawing.Point(264, 71)
        Me.T6.MaxLength = 20
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(74, 20)
        Me.T6.TabIndex = 6
        '
        'T7
        '
        Me.T7.Location = New System.Drawing.Point(371, 71)
        Me.T7.MaxLength = 20
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(88, 20)
        Me.T7.TabIndex = 7
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(0, 97)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(721, 462)
        Me.DataGridView1.TabIndex = 18
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(78, 598)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 43)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "Prikazi sva dokumenta"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(157, 598)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(111, 43)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "Prikazi ne kontirana dokumenta"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cmdKontiraj
        '
        Me.cmdKontiraj.Location = New System.Drawing.Point(528, 598)
        Me.cmdKontiraj.Name = "cmdKontiraj"
        Me.cmdKontiraj.Size = New System.Drawing.Size(96, 43)
        Me.cmdKontiraj.TabIndex = 21
        Me.cmdKontiraj.Text = "KONTIRAJ"
        Me.cmdKontiraj.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImage = My.Resources.Resources.Bitmap5
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.Location = New System.Drawing.Point(630, 598)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(85, 43)
        Me.Button4.TabIndex = 22
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(435, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(2, 18)
        Me.Label10.TabIndex = 24
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(422, 598)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(81, 43)
        Me.Button5.TabIndex = 25
        Me.Button5.Text = "PROMENA OBJEKTA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(6, 568)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(709, 17)
        Me.ProgressBar1.TabIndex = 299
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(240, 204)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(159, 177)
        Me.PictureBox1.TabIndex = 663
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(0, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(722, 1)
        Me.Label11.TabIndex = 664
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(-1, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(722, 1)
        Me.Label12.TabIndex = 665
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(455, 43)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 13)
        Me.Label13.TabIndex = 666
        Me.Label13.Text = "F7=Sledeci"
        '
        'cmdProknjizi
        '
        Me.cmdProknjizi.Enabled = False
        Me.cmdProknjizi.Location = New System.Drawing.Point(271, 598)
        Me.cmdProknjizi.Name = "cmdProknjizi"
        Me.cmdProknjizi.Size = New System.Drawing.Size(65, 43)
        Me.cmdProknjizi.TabIndex = 667
        Me.cmdProknjizi.Text = "Promeni u proknjizen"
        Me.cmdProknjizi.UseVisualStyleBackColor = True
        '
        'cmdRazknjizi
        '
        Me.cmdRazknjizi.Enabled = False
        Me.cmdRazknjizi.Location = New System.Drawing.Point(339, 598)
        Me.cmdRazknjizi.Name = "cmdRazknjizi"
        Me.cmdRazknjizi.Size = New System.Drawing.Size(80, 43)
        Me.cmdRazknjizi.TabIndex = 668
        Me.cmdRazknjizi.Text = "Promeni u ne proknjizen"
        Me.cmdRazknjizi.UseVisualStyleBackColor = True
        '
        'cmdPromeniNalog
        '
        Me.cmdPromeniNalog.Location = New System.Drawing.Point(0, 598)
        Me.cmdPromeniNalog.Name = "cmdPromeniNalog"
        Me.cmdPromeniNalog.Size = New System.Drawing.Size(76, 43)
        Me.cmdPromeniNalog.TabIndex = 669
        Me.cmdPromeniNalog.Text = "Promeni nalog"
        Me.cmdPromeniNalog.UseVisualStyleBackColor = True
        '
        'frmGkKontiranje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(721, 653)
        Me.Controls.Add(Me.cmdPromeniNalog)
        Me.Controls.Add(Me.cmdRazknjizi)
        Me.Controls.Add(Me.cmdProknjizi)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.cmdKontiraj)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.lbNaziv)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.MaximizeBox = False
        Me.Name = "frmGkKontiranje"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KONTIRANJE"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these fields. Assigning a new control to a field
    ''' moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' MaxLength (5 here, 4 for T2, 2 for T3 to T5, 20 for T6 and T7) limits typing only. Text set
    ''' from code can be longer.
    ''' </summary>
    Friend WithEvents T1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbNaziv As System.Windows.Forms.Label
    ''' <summary>
    ''' T3, T4 and T5 sit between "/" labels as one date, and each takes two characters, so a
    ''' four-digit year does not fit.
    ''' </summary>
    Friend WithEvents T3 As System.Windows.Forms.TextBox
    Friend WithEvents T4 As System.Windows.Forms.TextBox
    Friend WithEvents T5 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents T6 As System.Windows.Forms.TextBox
    Friend WithEvents T7 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ReadOnly blocks cell edits, so data in the grid changes only through code.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cmdKontiraj As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    ''' <summary>
    ''' The bar keeps the default range of 0 to 100 unless code changes Minimum or Maximum.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' It is added to Controls last, so it sits behind every other control, and it starts hidden.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' Both posting buttons start disabled and stay unclickable until code sets Enabled.
    ''' </summary>
    Friend WithEvents cmdProknjizi As System.Windows.Forms.Button
    Friend WithEvents cmdRazknjizi As System.Windows.Forms.Button
    Friend WithEvents cmdPromeniNalog As System.Windows.Forms.Button
End Class
