' Drives a keyboard-only entry form for GkSablon records, keyed by the Avans value in T0, the Vp
' code in T1 and the Konto in T2, followed by sixteen repeated lines of six fields in T3 to T98.
' One KeyDown handler serves all 99 text boxes and branches first on the key, then on the sender's
' name: Enter validates and moves on, Escape goes back or closes, F2 and F8 open lookups, F11
' deletes and F12 ends. Enter on T2 loads a stored record through PrikaziZapis, which sets
' vbooZapisPostoji. F11 depends on that flag, and Enter on T98 saves and restarts at T0.
Imports Microsoft.Office.Interop
Partial Public Class frmGkSablon
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes T0 the remembered field, so the first activation focuses T0.
    ''' </summary>
    Private Sub frmGkSablon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ''------------------------------------------------------------------------------
        ''OVAJ EVENT SE ODVIJA NA POCETKU RADA SA FORMOM NA START STRANICI..
        ''------------------------------------------------------------------------------
        vintIndexTB = T0
        ' The form's starting background colour is kept in BOJA before anything else can change
        ' it.
        BOJA = Me.BackColor
    End Sub

    Private Sub frmGkSablon_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ''-----------------------------------------------------------------------------------------
        ''OVAJ EVENT SE AKTIVIRA SVAKI PUT KADA SE FORMA VRATI U AKTIVNO STANJE..
        ''----------------------------------------------------------------------------------------
        NazivForme = Me
        ' These values are reassigned on every activation rather than once at load, so they point
        ' at this form and its first and last fields each time it regains focus.
        IdiNaTxt = Me.T0
        PosTxt = Me.T62  'Sablon tu dodaje 15 linija,ovde je odredjeno koje je poslednje polje..
        ' Focus returns to the remembered field: T0 after load, or the box where F2 or F8 was last
        ' pressed.
        vintIndexTB.Focus()
    End Sub

    Private Sub T1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T0.KeyDown, T1.KeyDown, T2.KeyDown, T3.KeyDown, _
        T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, _
        T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, _
        T16.KeyDown, T17.KeyDown, T18.KeyDown, T19.KeyDown, T20.KeyDown, T21.KeyDown, _
        T22.KeyDown, T23.KeyDown, T24.KeyDown, T25.KeyDown, T26.KeyDown, T27.KeyDown, _
        T28.KeyDown, T29.KeyDown, T30.KeyDown, T31.KeyDown, T32.KeyDown, T33.KeyDown, _
        T34.KeyDown, T35.KeyDown, T36.KeyDown, T37.KeyDown, T38.KeyDown, T39.KeyDown, _
        T40.KeyDown, T41.KeyDown, T42.KeyDown, T43.KeyDown, T44.KeyDown, T45.KeyDown, _
        T46.KeyDown, T47.KeyDown, T48.KeyDown, T49.KeyDown, T50.KeyDown, T51.KeyDown, _
        T52.KeyDown, T53.KeyDown, T54.KeyDown, T55.KeyDown, T56.KeyDown, T57.KeyDown, _
        T58.KeyDown, T59.KeyDown, T60.KeyDown, T61.KeyDown, T62.KeyDown, T63.KeyDown, _
        T64.KeyDown, T65.KeyDown, T66.KeyDown, T67.KeyDown, T68.KeyDown, T69.KeyDown, _
        T70.KeyDown, T71.KeyDown, T72.KeyDown, T73.KeyDown, T74.KeyDown, T75.KeyDown, _
        T76.KeyDown, T77.KeyDown, T78.KeyDown, T79.KeyDown, T80.KeyDown, T81.KeyDown, _
        T82.KeyDown, T83.KeyDown, T84.KeyDown, T85.KeyDown, T86.KeyDown, T87.KeyDown, _
        T88.KeyDown, T89.KeyDown, T90.KeyDown, T91.KeyDown, T92.KeyDown, T93.KeyDown, _
        T94.KeyDown, T95.KeyDown, T96.KeyDown, T97.KeyDown, T98.KeyDown

        ''++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ''OVAJ EVENT SE IZVRSAVA VISE PUTA ..AKTIVIRA SE ISPITIVANJEM KOJA JE TSB I KOJI KEY..
        ''++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        StojiNaTB = CType(sender, TextBox)                               'Stoji u textu okida event 
        ' The box name, not the control reference, is what every nested Select Case below tests.
        ImePolja = StojiNaTB.Name                                        'Dobijam validan naziv ovog objekta

        Select Case e.KeyCode

            Case Keys.Enter

                Select Case ImePolja

                    Case "T0"     ''Ova svojstva su specificna za formu ..ovde su samo u obliku template-a
                        ' Only values from 0 to 1 pass; for example Val("2") = 2 exits and leaves
                        ' the cursor in T0, while an empty box gives Val("") = 0 and is accepted.
                        If Val(StojiNaTB.Text) < 0 Or Val(StojiNaTB.Text) > 1 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T1"
                        'Ovde se ne dozvoljava prazan unos..zato prvo proverava uslov a onda zove event
                        If Val(StojiNaTB.Text) <> 0 Then
                            ' The text is stored before VpCit is called; Val("5a") = 5 passes the
                            ' test and "5a" is stored as typed, while "", "0" or "abc" give 0 and
                            ' keep the cursor here.
                            strSifra_cit = StojiNaTB.Text
                            ' Any non-empty Konto triggers the lookup, and Skok runs whether or
                            ' not a record was found; vbooZapisPostoji tells the rest of the form
                            ' which case occurred.
                            VpCit()
                            Skok(StojiNaTB)
                        End If

                    Case "T2"
                        If Len(StojiNaTB.Text) <> 0 Then PrikaziZapis() : Skok(StojiNaTB)

                    Case "T98"
                        ' The last field is disabled before saving, and T0 is re-enabled and
                        ' focused afterwards, so entry restarts from the Avans field.
                        T98.Enabled = False
                        UpisiZapis()
                        T0.Enabled = True
                        T0.Focus()

                    Case Else
                        ' Every other field has no check of its own and simply moves forward on
                        ' Enter.
                        Skok(StojiNaTB)

                End Select

            Case Keys.Escape

                Select Case ImePolja
                    Case "T0"
                        ' Escape closes the form only from the first field; from any other field
                        ' it steps back.
                        Me.Close()
                    Case Else
                        Nazad(StojiNaTB)
                End Select

            Case Keys.F1

                Select Case ImePolja
                    ' Names are compared as strings against PosTex, so membership follows
                    ' character order; for example "T10" sorts between "T1" and "T2".
                    Case "T1" To PosTex

                End Select

            Case Keys.F2
                ' The current box is remembered before the search runs, so the search knows which
                ' field it serves.
                vintIndexTB = StojiNaTB                                 'Zamenio imena objekata da ne bi butao tastere
                TRAZI(e)                                                'Klik ne uzima u obzir da sam zapamtio prethodni

            Case Keys.F8

                vintIndexTB = StojiNaTB                                 'Zamenio imena objekata da ne bi butao tastere
                Select Case ImePolja
                    Case "T1"
                        ' Both lookups are modal, so the refocus below runs only after the dialog
                        ' closes, returning the cursor to the box saved just above.
                        frmMatVp.ShowDialog()

                    Case "T2"
                        frmMatKonto.ShowDialog()
                End Select

                vintIndexTB.Focus()

            Case Keys.F10
                ' F10 only shows an informational message.
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")

            Case Keys.F11

                Select Case ImePolja
                    Case "T2", "T3", "T4"

                        ' Deletion is offered only once a record has been loaded from T2 and the
                        ' flag is still set.
                        If vbooZapisPostoji = True Then
                            BrisiZapis()
                            ' If the flag is still True after BrisiZapis, the form is left
                            ' untouched and the user stays on the current field.
                            If vbooZapisPostoji Then Exit Sub
                            BrisiFormu(3)                                 '3 znaci na start sa tec god. 1 sa drugim 2 sa trecim(ukljucujuci i redni br)
                            ' After a successful delete, the current box is disabled and entry
                            ' restarts at T0.
                            StojiNaTB.Enabled = False
                            T0.Enabled = True
                            T0.Focus()
                        Else
                            ' Without a loaded record, F11 only reports that the template does not
                            ' exist.
                            MsgBox("Sablon ne postoji!", MsgBoxStyle.Information, "Brisanje sablona")
                        End If

                End Select

            Case Keys.F12

                Select Case ImePolja
                    ' The same string-order range test applies, here starting at "T0".
                    Case "T0" To PosTex
                        ' The exit button's click handler is called directly, with the button as
                        ' sender.
                        cmdKraj_Click(cmdKraj, New System.EventArgs)
                End Select

        End Select
    End Sub

    Private Sub PrikaziZapis()
        ' Vp and Avans pass through Val and are inserted unquoted, while Konto has its apostrophes
        ' doubled inside quotes; for example T0 = "1", T1 = "12" and T2 = "O'K" give "... WHERE Vp
        ' = 12 and Konto = 'O''K' AND Avans = 1".
        gSQL = "SELECT * FROM GkSablon WHERE Vp = " & Val(T1.Text) & " and Konto = '" & T2.Text.Replace("'", "''") _
            & "' AND Avans = " & Val(T0.Text)
        CitajTabelu1(myTable1, gSQL, " ")
        ' The row count and the row are read from BrojRedovaW1 and RedW1 after CitajTabelu1
        ' returns.
        BrojRedova = BrojRedovaW1

        If BrojRedova = 0 Then
            ' With no match, the flag is cleared and every box keeps whatever it already held.
            vbooZapisPostoji = False
            Exit Sub
        End If


        Red1 = RedW1

        Try
            With Red1
                ' Group n (no suffix for 0) fills T(3+6n) to T(8+6n); for example group 9 ends at
                ' T62 and group 15 at T98. These first ten groups are converted without & "", so a
                ' DBNull here raises an exception that lands in the Catch below.
                T0.Text = .Item("Avans")
                T1.Text = .Item("Vp")
                T2.Text = .Item("Konto")
                T3.Text = .Item("Naziv")
                T4.Text = .Item("PlusMinus")
                T5.Text = .Item("KontoDug")
                T6.Text = .Item("KontoPot")
                T7.Text = .Item("Objekat")
                T8.Text = .Item("Konstanta")

                T9.Text = .Item("Naziv1")
                T10.Text = .Item("PlusMinus1")
                T11.Text = .Item("KontoDug1")
                T12.Text = .Item("KontoPot1")
                T13.Text = .Item("Objekat1")
                T14.Text = .Item("Konstanta1")

                T15.Text = .Item("Naziv2")
                T16.Text = .Item("PlusMinus2")
                T17.Text = .Item("KontoDug2")
                T18.Text = .Item("KontoPot2")
                T19.Text = .Item("Objekat2")
                T20.Text = .Item("Konstanta2")

                T21.Text = .Item("Naziv3")
                T22.Text = .Item("PlusMinus3")
                T23.Text = .Item("KontoDug3")
                T24.Text = .Item("KontoPot3")
                T25.Text = .Item("Objekat3")
                T26.Text = .Item("Konstanta3")

                T27.Text = .Item("Naziv4")
                T28.Text = .Item("PlusMinus4")
                T29.Text = .Item("KontoDug4")
                T30.Text = .Item("KontoPot4")
                T31.Text = .Item("Objekat4")
                T32.Text = .Item("Konstanta4")

                T33.Text = .Item("Naziv5")
                T34.Text = .Item("PlusMinus5")
                T35.Text = .Item("KontoDug5")
                T36.Text = .Item("KontoPot5")
                T37.Text = .Item("Objekat5")
                T38.Text = .Item("Konstanta5")

                T39.Text = .Item("Naziv6")
                T40.Text = .Item("PlusMinus6")
                T41.Text = .Item("KontoDug6")
                T42.Text = .Item("KontoPot6")
                T43.Text = .Item("Objekat6")
                T44.Text = .Item("Konstanta6")

                T45.Text = .Item("Naziv7")
                T46.Text = .Item("PlusMinus7")
                T47.Text = .Item("KontoDug7")
                T48.Text = .Item("KontoPot7")
                T49.Text = .Item("Objekat7")
                T50.Text = .Item("Konstanta7")

                T51.Text = .Item("Naziv8")
                T52.Text = .Item("PlusMinus8")
                T53.Text = .Item("KontoDug8")
                T54.Text = .Item("KontoPot8")
                T55.Text = .Item("Objekat8")
                T56.Text = .Item("Konstanta8")

                T57.Text = .Item("Naziv9")
                T58.Text = .Item("PlusMinus9")
                T59.Text = .Item("KontoDug9")
                T60.Text = .Item("KontoPot9")
                T61.Text = .Item("Objekat9")
                T62.Text = .Item("Konstanta9")

                'Moze postojati podatak u bazi ali null vrednost i ajde ti sad..!
                T63.Text = .Item("Naziv10") & ""
                ' Concatenating with "" turns a DBNull into an empty string, so these groups never
                ' throw on missing values.
                T64.Text = .Item("PlusMinus10") & ""
                T65.Text = .Item("KontoDug10") & ""
                T66.Text = .Item("KontoPot10") & ""
                T67.Text = .Item("Objekat10") & ""
                T68.Text = .Item("Konstanta10") & ""

                T69.Text = .Item("Naziv11") & ""
                T70.Text = .Item("PlusMinus11") & ""
                T71.Text = .Item("KontoDug11") & ""
                T72.Text = .Item("KontoPot11") & ""
                T73.Text = .Item("Objekat11") & ""
                T74.Text = .Item("Konstanta11") & ""

                T75.Text = .Item("Naziv12") & ""
                T76.Text = .Item("PlusMinus12") & ""
                T77.Text = .Item("KontoDug12") & ""
                T78.Text = .Item("KontoPot12") & ""
                T79.Text = .Item("Objekat12") & ""
                T80.Text = .Item("Konstanta12") & ""

                T81.Text = .Item("Naziv13") & ""
                T82.Text = .Item("PlusMinus13") & ""
                T83.Text = .Item("KontoDug13") & ""
                T84.Text = .Item("KontoPot13") & ""
                T85.Text = .Item("Objekat13") & ""
                T86.Text = .Item("Konstanta13") & ""

                T87.Text = .Item("Naziv14") & ""
                T88.Text = .Item("PlusMinus14") & ""
                T89.Text = .Item("KontoDug14") & ""
                T90.Text = .Item("KontoPot14") & ""
                T91.Text = .Item("Objekat14") & ""
                T92.Text = .Item("Konstanta14") & ""

                T93.Text = .Item("Naziv15") & ""
                T94.Text = .Item("PlusMinus15") & ""
                T95.Text = .Item("KontoDug15") & ""
                T96.Text = .Item("KontoPot15") & ""
                T97.Text = .Item("Objekat15") & ""
                T98.Text = .Item("Konstanta15") & ""

            End With
            ' The flag is set only after every box was filled; an exception part-way leaves it at
            ' its earlier value.
            vbooZapisPostoji = True
        Catch ex As System.Exception
            ' Any read error clears vIspravkaGrid, shows the message and closes the whole form.
            vIspravkaGrid = False
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally

        End Try

    End Sub

End Class
