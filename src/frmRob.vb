' Designer-generated partial declaration of a Windows Forms form that holds the form's menu items,
' a data table, construction and disposal. The menu items are declared WithEvents so that Handles
' clauses can bind to their events. The constructor sets up the controls, and Dispose releases the
' component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRob
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend makes each menu item reachable from other code in the same assembly. WithEvents means
    ''' that assigning a new item to the field moves any Handles-clause handlers over to that new
    ''' item.
    ''' </summary>
    Friend WithEvents mnuFakturaKredita As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPravljenjeSpiska As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStampaSpiska As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBrisanjeSpiska As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnosIzlaznihRacunaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnosUlaznihRacunaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrometPoGrupamaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrenetaRobaIzMagacina As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaktureInostranstvoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFakturaNeEvid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RazlikaLagraIStanjaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUtrosciPoMTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKalkulacijaNaVelikocarinskaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOdjavaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStanjeKonto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRekonstrukcijaLagera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtrosciPoMestuTroskaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OstaloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGenerisanjeViskovaManjkova As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKnjiznoOdobenje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RealizacijaPoPutnikuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRealizacijaPoPutnikuZbirno As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObracunPrometaRobeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGeneratorFaktura As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnosenjeOsnovaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtpremnicaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrazneListeIzStanjaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerisiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' A fresh, empty DataTable is created for each form instance, as part of constructing the
    ''' form.
    ''' </summary>
    Dim myTable1 As New DataTable

    ''' <summary>
    ''' InitializeComponent runs first, so the form's controls exist and are configured before any
    ''' other code on the form can touch them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is checked so managed components are released only on an explicit
        ' Dispose call. The Nothing check covers a form that never created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, whether or not components existed.
        MyBase.Dispose(disposing)
    End Sub

End Class
