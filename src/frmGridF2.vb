''' <summary>
''' The F2 code look-up. It is frmGridF1 (same window, typed-name filter, the choice into
''' IzabranaSifra, KojiBotton reset on closing) for callers whose strSQL carries no WHERE: the
''' Firma filter from FirmaDod and the typed name prefix are added here. FirmaDod "" and the
''' shared-list code 99999999 (accounts, currencies) mean no Firma filter.
''' </summary>
Public Class frmGridF2
    Inherits frmGridF1

    Dim myTable2 As New DataTable

    Public Sub New()
        MyBase.New()
        Me.Name = "frmGridF2"
        Me.Text = "Pomoc pri trazenju sifara"
    End Sub

    Protected Overrides Sub NaGrid()

        Dim strPom As String = strSQL & " WHERE "
        Dim Vrednosti As New List(Of Object)

        If FirmaDod <> "" And FirmaDod <> "99999999" Then
            strPom = strPom & "Firma = ? AND "
            Vrednosti.Add(CLng(Val(FirmaDod)))
        End If
        strPom = strPom & "Naziv LIKE ? ORDER BY " & strRedosled
        Vrednosti.Add(txtNaziv.Text & "%")

        ' Its own adapter, so the shared myAdapter and RedW of the form behind stay as they were.
        CitajTabeluP(myTable2, strPom, Vrednosti.ToArray)

        BrojRedova = myTable2.Rows.Count

        If BrojRedova > 0 Then
            DataGridView2.DataSource = myTable2
            DataGridView2.Columns(0).Width = 90
            DataGridView2.Columns(1).Width = 400
            DataGridView2.Enabled = True
            cmdPrikazi.Enabled = True
            cmdPrikazi.Focus()
        Else
            DataGridView2.Enabled = False
            cmdPrikazi.Enabled = False
        End If

        Lbl2.Text = "Nadjeno: " & BrojRedova

        SkociNaTB = Me.GetNextControl(DataGridView2, False)
        Me.SelectNextControl(DataGridView2, False, True, True, False)

    End Sub
End Class
