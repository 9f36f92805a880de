' Lets the user enter, edit and list special parts of an offer on a Windows form, and handles the
' form's mode switches, dialogs and unsaved-change flag. A special part is typed into five
' description boxes plus quantity and unit price, validated, then written into the 1-based
' so_teile array at the slot given by so_edit_nr. The value 9999 in so_edit_nr means "append a new
' part"; double-clicking a grid row sets it to that row's part, so the next save overwrites that
' part instead. After every change in_gitter_so redraws the gg_so grid from so_teile and then
' calls preis_rechnen. Most edit handlers also clear angebot_gespeichert.
Partial Public Class hp
    Inherits System.Windows.Forms.Form

    Private Sub hp_b_so_teile_ins_angebot_Click(sender As System.Object, e As System.EventArgs) Handles hp_b_so_teile_ins_angebot.Click

        ' Each failing check overwrites falsch_text, so when several inputs are wrong only the
        ' last failing message is shown.
        Dim falsch = False
        Dim falsch_text = ""
        If Len(hp_e_so_text_1.Text) = 0 Then
            falsch_text = "Keine Bezeichnung im 1. Bezeichungsfeld eingegeben"
            falsch = True
        End If
        ' Val reads only a leading number, so an empty box or text such as "abc" yields 0 and is
        ' rejected here.
        If Val(hp_e_so_anzahl.Text) = 0 Then
            falsch_text = "Keine gültige Anzahl eingeben"
            falsch = True
        End If

        ' The price must be non-zero and below 9999; for example "12.5" gives 12.5 and passes,
        ' while "9999" fails.
        If Val(hp_e_so_preis.Text) = 0 Or Val(hp_e_so_preis.Text) >= 9999 Then
            falsch_text = "Keine gültigen Preis eingegeben. Preis 0 oder Grösser 9999 Euro"
            falsch = True
        End If

        If falsch = True Then
            MsgBox(falsch_text, vbExclamation, "Fehler")
            Exit Sub
        End If
        Dim fallunteschidung_sonder As Object
        ' 9999 marks a new part; the counter is raised before use, so the first part lands at
        ' index 1, matching the 1-based loops in in_gitter_so.
        If so_edit_nr = 9999 Then
            anz_so_teile = anz_so_teile + 1
            fallunteschidung_sonder = anz_so_teile
        Else
            fallunteschidung_sonder = so_edit_nr
        End If


        ' Every entry from this form gets the fixed article number "Sonder", which is what column
        ' 0 of the grid then shows.
        so_teile(fallunteschidung_sonder).artikel_nr = "Sonder"

        so_teile(fallunteschidung_sonder).bezeichnung_1 = hp_e_so_text_1.Text
        so_teile(fallunteschidung_sonder).bezeichnung_2 = hp_e_so_text_2.Text
        so_teile(fallunteschidung_sonder).bezeichnung_3 = hp_e_so_text_3.Text
        so_teile(fallunteschidung_sonder).bezeichnung_4 = hp_e_so_text_4.Text
        so_teile(fallunteschidung_sonder).bezeichnung_5 = hp_e_so_text_5.Text
        so_teile(fallunteschidung_sonder).anzahl = Val(hp_e_so_anzahl.Text)
        so_teile(fallunteschidung_sonder).e_preis = Val(hp_e_so_preis.Text)
        ' Clearing the boxes and resetting so_edit_nr to 9999 makes the next save append a new
        ' part rather than overwrite the one just edited.
        hp_e_so_text_1.Text = ""
        hp_e_so_text_2.Text = ""
        hp_e_so_text_3.Text = ""
        hp_e_so_text_4.Text = ""
        hp_e_so_text_5.Text = ""
        hp_e_so_preis.Text = ""
        hp_e_so_anzahl.Text = ""
        so_edit_nr = 9999
        in_gitter_so("neu")

        preis_rechnen()
    End Sub
    Private Sub hp_b_neues_bauteil_Click(sender As System.Object, e As System.EventArgs) Handles hp_b_neues_bauteil.Click

        ' Discards any edit in progress: with so_edit_nr back at 9999 the next save appends.
        so_edit_nr = 9999
        hp_e_so_text_1.Text = ""
        hp_e_so_text_2.Text = ""
        hp_e_so_text_3.Text = ""
        hp_e_so_text_4.Text = ""
        hp_e_so_text_5.Text = ""
        hp_e_so_preis.Text = ""
        hp_e_so_anzahl.Text = ""
    End Sub
    Private Sub hp_e_so_preis_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles hp_e_so_preis.KeyPress

        Dim strInLines As String = hp_e_so_preis.Text
        'Nun werden die Werte übergeben
        Dim zeichen As Object = Convert.ToString(e.KeyChar)

        ' Digits and backspace pass through unchanged; every other key falls through to the label
        ' below.
        Select Case zeichen
            'Wenn der String 0-9 ist, wird diese Eingabe akzeptiert.
            Case "0" To "9", Chr(Keys.Back)
            Case Else
                GoTo abc
        End Select
        Exit Sub
abc:
        ' A comma becomes a period (code 46) because Val only reads a period as the decimal point;
        ' if the text already holds a period, the key is replaced with character code 0 so at most
        ' one separator is typed.
        If zeichen = "," Then
            If InStr(strInLines, ".") <> 0 Then
                e.KeyChar = Convert.ToChar(0)
            Else
                e.KeyChar = Convert.ToChar(46)
            End If
        ElseIf zeichen = "." Then
            If InStr(strInLines, ".") <> 0 Then
                e.KeyChar = Convert.ToChar(0)
            End If
        Else
            ' Any other character is replaced with character code 0, leaving only digits and one
            ' decimal point for the typed price.
            e.KeyChar = Convert.ToChar(0)
        End If

    End Sub
    Private Sub hp_e_so_anzahl_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles hp_e_so_anzahl.KeyPress
        Dim strInLines As String = hp_e_so_anzahl.Text
        'Nun werden die Werte übergeben
        Dim zeichen As Object = Convert.ToString(e.KeyChar)

        ' The quantity box accepts only digits and backspace; every other character, including
        ' separators, is replaced with character code 0 below.
        Select Case zeichen
            'Wenn der String 0-9 ist, wird diese Eingabe akzeptiert.
            Case "0" To "9", Chr(Keys.Back)
            Case Else
                GoTo abc
        End Select
        Exit Sub
abc:
        e.KeyChar = Convert.ToChar(0)

    End Sub
    Private Sub gg_so_DoubleClick(sender As Object, e As System.EventArgs) Handles gg_so.DoubleClick
        ' A double-click without a selected cell does nothing.
        If gg_so.CurrentCell Is Nothing Then Exit Sub
        Dim edit_teil_nr = gg_so.CurrentCell.RowIndex
        ' Grid rows start at 0 while so_teile starts at 1, so row 0 maps to part 1.
        edit_teil_nr = edit_teil_nr + 1
        ' Setting so_edit_nr makes the next click on the add button overwrite this part in place.
        so_edit_nr = edit_teil_nr
        hp_e_so_text_1.Text = so_teile(edit_teil_nr).bezeichnung_1
        hp_e_so_text_2.Text = so_teile(edit_teil_nr).bezeichnung_2
        hp_e_so_text_3.Text = so_teile(edit_teil_nr).bezeichnung_3
        hp_e_so_text_4.Text = so_teile(edit_teil_nr).bezeichnung_4
        hp_e_so_text_5.Text = so_teile(edit_teil_nr).bezeichnung_5
        hp_e_so_preis.Text = Trim(Str(so_teile(edit_teil_nr).e_preis))   ' with a point, as Val reads it back
        hp_e_so_anzahl.Text = so_teile(edit_teil_nr).anzahl

    End Sub
    ''' <summary>
    ''' With "neu" the grid rows are rebuilt from so_teile; with any other value the rows are
    ''' assumed to exist already, and the quantity typed into column 2 is read back into so_teile.
    ''' In both cases the line total g_preis is recomputed.
    ''' </summary>
    Sub in_gitter_so(was_tun As [String])
        If was_tun = "neu" Then
            gg_so.Rows.Clear()
            Dim y = -1

            For x = 1 To anz_so_teile
                If was_tun = "neu" Then
                    gg_so.Rows.Add(1)
                End If
                ' Rows.Add appends at the end, so the last row index is the row just created.
                y = gg_so.Rows.Count() - 1
                gg_so.Rows(y).Cells(0).Value = so_teile(x).artikel_nr
                gg_so.Rows(y).Cells(1).Value = so_teile(x).bezeichnung_1
                gg_so.Rows(y).Cells(2).Value = so_teile(x).anzahl
                gg_so.Rows(y).Cells(3).Value = so_teile(x).e_preis
                ' Line total is quantity times unit price, for example 3 × 12.5 = 37.5.
                so_teile(x).g_preis = so_teile(x).anzahl * so_teile(x).e_preis
                gg_so.Rows(y).Cells(4).Value = so_teile(x).g_preis
            Next
        Else
            Dim y = -1

            For x = 1 To anz_so_teile
                ' Row y pairs with part x = y + 1, so the grid must hold at least anz_so_teile
                ' rows in this mode.
                y = y + 1
                gg_so.Rows(y).Cells(0).Value = so_teile(x).artikel_nr
                gg_so.Rows(y).Cells(1).Value = so_teile(x).bezeichnung_1
                ' The grid cell is the source here: an edited quantity in column 2 replaces the
                ' stored one before the total is recomputed.
                so_teile(x).anzahl = gg_so.Rows(y).Cells(2).Value
                gg_so.Rows(y).Cells(3).Value = so_teile(x).e_preis
                so_teile(x).g_preis = so_teile(x).anzahl * so_teile(x).e_preis
                gg_so.Rows(y).Cells(4).Value = so_teile(x).g_preis
            Next
        End If
        Dim preis = 0
        Dim anz = 0
        For x = 1 To anz_teile
            preis = preis + (teile(x).anzahl * teile(x).e_preis)
        Next
        For x = 1 To anz_so_teile
            preis = preis + (so_teile(x).anzahl * so_teile(x).e_preis)
        Next

        ' Totals are refreshed after the grid so they reflect the quantities just read or written.
        preis_rechnen()
    End Sub
    Private Sub tabi_teile_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles tabi_teile.SelectedIndexChanged

        ' Switching tabs abandons an edit in progress, so a later save cannot overwrite a part the
        ' user has left.
        so_edit_nr = 9999
        hp_e_so_text_1.Text = ""
        hp_e_so_text_2.Text = ""
        hp_e_so_text_3.Text = ""
        hp_e_so_text_4.Text = ""
        hp_e_so_text_5.Text = ""
        hp_e_so_preis.Text = ""
        hp_e_so_anzahl.Text = ""

    End Sub
    Private Sub hp_b_alle_bauteile_Click(sender As System.Object, e As System.EventArgs) Handles hp_b_alle_bauteile.Click
        ' The button caption doubles as the toggle state; each branch exits at once, otherwise the
        ' second test would match the caption just set and switch it back.
        If hp_b_alle_bauteile.Text = "Nur ausgewählte Teile" Then
            hp_b_alle_bauteile.Text = "Alle Bauteile"
            in_gitter("neu")
            Exit Sub
        End If
        If hp_b_alle_bauteile.Text = "Alle Bauteile" Then
            hp_b_alle_bauteile.Text = "Nur ausgewählte Teile"
            in_gitter("neu")
            Exit Sub
        End If
    End Sub
    Private Sub hp_b_extra_teile_Click(sender As System.Object, e As System.EventArgs) Handles hp_b_extra_teile.Click

        ' Sizes the search dialog and centres it on this form; for example a form at Top 100 and
        ' height 800 gives 100 + 400 − 240 = 260.
        hp_db_suche.Width = 650
        hp_db_suche.Height = 480
        hp_db_suche.Top = Me.Top + (((Me.Height / 2)) - ((hp_db_suche.Height / 2)))
        hp_db_suche.Left = Me.Left + Me.Width / 2 - hp_db_suche.Width / 2
        hp_db_suche.ShowDialog()
        ' Redraws the parts grid after the modal dialog closes, and marks the offer unsaved.
        in_gitter("neu")
        angebot_gespeichert = False

    End Sub
    Private Sub hp_menu_lv_erstellen_Click(sender As System.Object, e As System.EventArgs) Handles hp_menu_lv_erstellen.Click
        Dim abc
        ' The menu caption holds the current mode; both directions ask for confirmation first.
        If hp_menu_lv_erstellen.Text = "Manuelles Angebot erstellen" Then
            abc = MsgBox("Damit verlieren Sie alle eingegeben Daten. Sind sie sicher ?", vbYesNo, "Hinweis")
            If abc = vbYes Then
                ' Only this direction clears the entered data before switching to the "lv" offer
                ' type.
                daten_leeren()
                hp_menu_lv_erstellen.Text = "Schnellangebot erstellen"
                hp_b_extra_teile.Text = "Bauteile zum Angebot hinzufügen"
                angebots_art = "lv"

                ' Removing and then re-adding the parts and print tabs leaves each once, at the
                ' end of the tab strip, after the first two tabs are taken out.
                hp_Tab.TabPages.Remove(tabi_1_grund)
                hp_Tab.TabPages.Remove(tabi_2_zimmer)
                hp_Tab.TabPages.Remove(tabi_3_bauteile)
                hp_Tab.TabPages.Add(tabi_3_bauteile)
                hp_Tab.TabPages.Remove(tabi_4_drucken)
                hp_Tab.TabPages.Add(tabi_4_drucken)
                in_gitter("neu")
                hp_a_pos_nr.Visible = False
                hp_a_pos_nr_ausgabe.Visible = False
                bildbox.Visible = False
                pic_lupe_teile.Visible = False
                ' Exiting here keeps the second test below from matching the caption just set and
                ' switching straight back.
                Exit Sub
            Else

            End If
        End If
        If hp_menu_lv_erstellen.Text = "Schnellangebot erstellen" Then
            abc = MsgBox("Damit verlieren Sie alle eingegeben Daten. Sind sie sicher ?", vbYesNo, "Hinweis")
            If abc = vbYes Then
                ' Switching back re-adds the first tab and removes the parts and print tabs,
                ' setting the offer type to "ang".
                hp_menu_lv_erstellen.Text = "Manuelles Angebot erstellen"
                hp_Tab.TabPages.Add(tabi_1_grund)
                hp_b_extra_teile.Text = "Zusatzbauteile hinzufügen"
                hp_Tab.TabPages.Remove(tabi_3_bauteile)
                hp_Tab.TabPages.Remove(tabi_4_drucken)
                angebots_art = "ang"
            Else

            End If
        End If

    End Sub
    Private Sub tabi_3_bauteile_Click(sender As System.Object, e As System.EventArgs) Handles tabi_3_bauteile.Click

    End Sub
    Private Sub hp_b_info_wohneinheiten_Click(sender As System.Object, e As System.EventArgs) Handles hp_b_info_wohneinheiten.Click
        hp_hinweis.hp_hinweis_a_oben.Text = "Informationen zur Wohneinheit"
        ' Chr(13) serves as the line break inside the hint text.
        Dim END_ As String = Chr(13)
        Dim hinweis_text As String = "Es handelt hierbei um die Angaben zu einer Wohneinheit" + END_ + END_
        hinweis_text = hinweis_text + "Das Programm geht davon aus, das alle Wohneinheiten gleich sind." + END_ + END_
        hinweis_text = hinweis_text + "Ebene 1 und 2 ist eine Etagenwohnung über 2 Geschosse oder wenn bei dieser Wohnung mehr als 4 Zu. - bzw. Ablufträume vorhanden sind ( max. 190 m² )." + END_ + END_
        hp_hinweis.hp_hinweis_a_text.Text = hinweis_text
        hp_hinweis.Height = 400
        hp_hinweis.Width = 550
        ' Centres the hint dialog on this form with the same formula as the search dialog.
        hp_hinweis.Top = Me.Top + (((Me.Height / 2)) - ((hp_hinweis.Height / 2)))
        hp_hinweis.Left = Me.Left + Me.Width / 2 - hp_hinweis.Width / 2
        hp_hinweis.ShowDialog()
        ' Makes sure the form is enabled again once the modal dialog returns.
        Me.Enabled = True
    End Sub
    Private Sub tabi_2_zimmer_Click(sender As System.Object, e As System.EventArgs) Handles tabi_2_zimmer.Click

    End Sub
    ''' <summary>
    ''' These handlers only mark the offer unsaved whenever a selection, discount or customer field
    ''' changes.
    ''' </summary>
    Private Sub hp_l_systemauswahl_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles hp_l_systemauswahl.SelectedIndexChanged
        angebot_gespeichert = False
    End Sub
    Private Sub hp_e_rabatt_TextChanged(sender As System.Object, e As System.EventArgs) Handles hp_e_rabatt.TextChanged
        angebot_gespeichert = False
    End Sub
    Private Sub hp_6_wert_baui_TextChanged(sender As System.Object, e As System.EventArgs) Handles hp_6_wert_baui.TextChanged
        angebot_gespeichert = False
    End Sub
    Private Sub hp_6_wert_auftrags_nr_TextChanged(sender As System.Object, e As System.EventArgs) Handles hp_6_wert_auftrags_nr.TextChanged
        angebot_gespeichert = False
    End Sub
    Private Sub hp_6_wert_name1_TextChanged(sender As System.Object, e As System.EventArgs) Handles hp_6_wert_name1.TextChanged
        angebot_gespeichert = False
    End Sub
    Private Sub hp_6_wert_tele_TextChanged(sender As System.Object, e As System.EventArgs) Handles hp_6_wert_tele.TextChanged
        angebot_gespeichert = False
    End Sub
    Private Sub hp_6_wert_name2_TextChanged(sender As System.Object, e As System.EventArgs) Handles hp_6_wert_name2.TextChanged
        angebot_gespeichert = False
    End Sub
    Private Sub hp_6_wert_fax_TextChanged(sender As System.Object, e As System.EventArgs) Handles hp_6_wert_fax.TextChanged
        angebot_gespeichert = False
    End Sub
    Private Sub hp_6_wert_strasse_TextChanged(sender As System.Object, e As System.EventArgs) Handles hp_6_wert_strasse.TextChanged
        angebot_gespeichert = False
    End Sub
    Private Sub hp_6_wert_handy_TextChanged(sender As System.Object, e As System.EventArgs) Handles hp_6_wert_handy.TextChanged
        angebot_gespeichert = False
    End Sub
    Private Sub hp_6_wert_plz_TextChanged(sender As System.Object, e As System.EventArgs) Handles hp_6_wert_plz.TextChanged
        angebot_gespeichert = False
    End Sub
    Private Sub hp_6_wert_mail_TextChanged(sender As System.Object, e As System.EventArgs) Handles hp_6_wert_mail.TextChanged
        angebot_gespeichert = False
    End Sub
    Private Sub hp_6_wert_ort_TextChanged(sender As System.Object, e As System.EventArgs) Handles hp_6_wert_ort.TextChanged
        angebot_gespeichert = False
    End Sub
    Private Sub hp_6_e_anmerkungen_1_TextChanged(sender As System.Object, e As System.EventArgs) Handles hp_6_e_anmerkungen_1.TextChanged
        angebot_gespeichert = False
    End Sub
    Private Sub hp_6_e_anmerkungen_2_TextChanged(sender As System.Object, e As System.EventArgs) Handles hp_6_e_anmerkungen_2.TextChanged
        angebot_gespeichert = False
    End Sub
    Private Sub BenutzerkennzeichenÄndernToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BenutzerkennzeichenÄndernToolStripMenuItem.Click
        ' The user's short code is read from the "Benutzer" section of grund.dat and pre-filled
        ' into the dialog's edit box.
        Dim kurzzeichen As String = my_ini_lesen("grund.dat", "Benutzer", "kurzzeichen")

        hp_kurzzeichen.hp_e_kurzzeichen.Text = kurzzeichen
        hp_kurzzeichen.Height = 250
        hp_kurzzeichen.Width = 340
        hp_kurzzeichen.Top = Me.Top + (((Me.Height / 2)) - ((hp_kurzzeichen.Height / 2)))
        hp_kurzzeichen.Left = Me.Left + Me.Width / 2 - hp_kurzzeichen.Width / 2
        hp_kurzzeichen.ShowDialog()
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Holds a control's position and size as Single values, together with m_Font_hoch and the
    ''' m_font_fett flag.
    ''' </summary>
    Private Structure ControlPositionType
        Public m_Left As Single
        Public m_Top As Single
        Public m_Width As Single
        Public m_Height As Single
        Public m_Font_hoch As Single
        Public m_font_fett As Boolean
    End Structure
End Class
