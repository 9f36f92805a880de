' Saves the current offer into an INI-style .ang file through my_ini_schreiben, resets the form to
' an empty offer, and checks the first two basement room selectors as they change. The saved
' content is the customer fields, the offer settings, the two parts lists and the per-floor room
' grid. The shared form state is the teile and so_teile arrays with their counts, the zimmer grid
' indexed by floor (1 to 4) then slot (1 to 8), angebot_datum, and the angebot_gespeichert flag.
' Saving sets that flag and any room change clears it. daten_leeren zeroes the zimmer grid before
' copying it into the 32 room combo boxes, so those assignments raise the selection handlers with
' all-zero values.
Imports System.IO
Partial Public Class hp
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Writes every value as a key in a named section of the chosen file, so a later loader can
    ''' read it section by section. The flag angebot_gespeichert is set to True once the dialog is
    ''' confirmed with OK.
    ''' </summary>
    Private Sub AngebotSpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AngebotSpeichernToolStripMenuItem.Click
        Dim pfad As String
        Dim index As Object
        Dim teil_nr As Object
        Dim sek_key As String
        Dim Zuschlag_luft As String

        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.Filter = "Angebotsdateien(*.ang)|*.ang"
        SaveFileDialog1.FilterIndex = 2

        ' The start folder comes from the speicherpfad_talteria option in grund.dat; an empty
        ' value falls back to the program's startup folder.
        Dim pfadname As String = my_ini_lesen("grund.dat", "Optionen", "speicherpfad_talteria")



        If pfadname = "" Then
            pfadname = System.IO.Path.Combine(Application.StartupPath)
        End If



        SaveFileDialog1.InitialDirectory = pfadname

        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' OpenFile creates the file, or truncates an existing one, before the INI writes
            ' start. Re-saving over an older offer therefore leaves no stale Teil_ sections
            ' behind. The stream is closed at once so my_ini_schreiben can open the file itself.
            Dim myStream As Object = SaveFileDialog1.OpenFile()
            If (myStream IsNot Nothing) Then
                myStream.Close()

                pfad = SaveFileDialog1.FileName
                my_ini_schreiben(pfad, "Kundendaten", "Bauvorhaben", hp_6_wert_baui.Text)
                my_ini_schreiben(pfad, "Angebotsdaten", "auftrag_nr", hp_6_wert_auftrags_nr.Text)
                my_ini_schreiben(pfad, "Kundendaten", "name_1", hp_6_wert_name1.Text)
                my_ini_schreiben(pfad, "Kundendaten", "name_2", hp_6_wert_name2.Text)
                my_ini_schreiben(pfad, "Kundendaten", "Strasse", hp_6_wert_strasse.Text)
                my_ini_schreiben(pfad, "Kundendaten", "plz", hp_6_wert_plz.Text)
                my_ini_schreiben(pfad, "Kundendaten", "ort", hp_6_wert_ort.Text)
                my_ini_schreiben(pfad, "Kundendaten", "handy", hp_6_wert_handy.Text)
                my_ini_schreiben(pfad, "Kundendaten", "telefon", hp_6_wert_tele.Text)
                my_ini_schreiben(pfad, "Kundendaten", "fax", hp_6_wert_fax.Text)
                my_ini_schreiben(pfad, "Kundendaten", "Email", hp_6_wert_mail.Text)
                my_ini_schreiben(pfad, "Anmerkungen", "zeile_1", hp_6_e_anmerkungen_1.Text)
                my_ini_schreiben(pfad, "Anmerkungen", "zeile_2", hp_6_e_anmerkungen_2.Text)
                my_ini_schreiben(pfad, "Rabatte", "Rabatt", hp_e_rabatt.Text)
                ' The air surcharge is not read from the form: it is copied from the current
                ' grund.dat setting into the offer at save time.
                Zuschlag_luft = my_ini_lesen("grund.dat", "zuschlag", "zuschlag_luft")
                my_ini_schreiben(pfad, "Angebotsdaten", "zuschlag", Zuschlag_luft)
                my_ini_schreiben(pfad, "Angebotsdaten", "bauart_haus", CStr(hp_l_bauart_haus.SelectedIndex))

                my_ini_schreiben(pfad, "Angebotsdaten", "gross_wohnung", hp_e_haus_qm.Text)
                my_ini_schreiben(pfad, "Angebotsdaten", "standort_g", hp_l_standort_gerat.Text)
                my_ini_schreiben(pfad, "Angebotsdaten", "Wohneinheiten", hp_e_wohneinheiten.Text)
                ' An offer that has no stored date is stamped with today's date. A reopened offer
                ' keeps its original date in angebot_datum.
                If angebot_datum = "" Then
                    my_ini_schreiben(pfad, "Angebotsdaten", "angebot_datum", CStr(Date.Today))
                Else
                    my_ini_schreiben(pfad, "Angebotsdaten", "angebot_datum", angebot_datum)
                End If

                ' Only parts with a quantity above zero are written, and they are numbered
                ' consecutively. For example, if parts 1 to 5 exist and parts 2 and 4 have
                ' quantity 0, they are saved as Teil_1 (part 1), Teil_2 (part 3) and Teil_3 (part
                ' 5).
                index = 0
                For teil_nr = 1 To anz_teile
                    If teile(teil_nr).anzahl > 0 Then
                        index = index + 1
                        ' Str$ puts a leading space before positive numbers, so Str$(3) gives "
                        ' 3". Trim$ removes it so the section name becomes Teil_3.
                        sek_key = "Teil_" + Trim$(Str$(index))

                        my_ini_schreiben(pfad, sek_key, "Art_nr", teile(teil_nr).artikel_nr)
                        my_ini_schreiben(pfad, sek_key, "Pos_nr", teile(teil_nr).pos_nr)
                        my_ini_schreiben(pfad, sek_key, "Bezeichnung", teile(teil_nr).bezeichung)
                        my_ini_schreiben(pfad, sek_key, "Bezeichnung_1", teile(teil_nr).bezeichung_1)
                        my_ini_schreiben(pfad, sek_key, "Bezeichnung_2", teile(teil_nr).bezeichung_2)
                        my_ini_schreiben(pfad, sek_key, "Bezeichnung_3", teile(teil_nr).bezeichung_3)
                        my_ini_schreiben(pfad, sek_key, "Bezeichnung_4", teile(teil_nr).bezeichung_4)
                        ' Str formats numbers with a period as the decimal separator whatever the
                        ' system locale is. As a result, prices such as 12.5 are stored as "
                        ' 12.5", with a leading space.
                        my_ini_schreiben(pfad, sek_key, "Anzahl", Str(teile(teil_nr).anzahl))
                        my_ini_schreiben(pfad, sek_key, "e_preis", Str(teile(teil_nr).e_preis))
                        my_ini_schreiben(pfad, sek_key, "g_preis", Str(teile(teil_nr).g_preis))
                        my_ini_schreiben(pfad, sek_key, "bild", teile(teil_nr).bild)
                    End If
                Next
                ' Anzahl_teile records anz_teile, the number of entries in teile, not the count of
                ' Teil_ sections written above.
                my_ini_schreiben(pfad, "Angebotsdaten", "Anzahl_teile", CStr(anz_teile))

                ' The special parts use the same skip-and-renumber scheme under Teil_so_n
                ' sections. Here the stored count, Anzahl_so_teile, is the number of sections
                ' actually written.
                index = 0
                For teil_nr = 1 To anz_so_teile
                    If so_teile(teil_nr).anzahl > 0 Then
                        index = index + 1
                        sek_key = "Teil_so_" + Trim$(Str$(index))

                        my_ini_schreiben(pfad, sek_key, "Art_nr", so_teile(teil_nr).artikel_nr)

                        my_ini_schreiben(pfad, sek_key, "Bezeichnung_1", so_teile(teil_nr).bezeichnung_1)
                        my_ini_schreiben(pfad, sek_key, "Bezeichnung_2", so_teile(teil_nr).bezeichnung_2)
                        my_ini_schreiben(pfad, sek_key, "Bezeichnung_3", so_teile(teil_nr).bezeichnung_3)
                        my_ini_schreiben(pfad, sek_key, "Bezeichnung_4", so_teile(teil_nr).bezeichnung_4)
                        my_ini_schreiben(pfad, sek_key, "Bezeichnung_5", so_teile(teil_nr).bezeichnung_5)
                        my_ini_schreiben(pfad, sek_key, "Anzahl", Str(so_teile(teil_nr).anzahl))
                        my_ini_schreiben(pfad, sek_key, "e_preis", Str(so_teile(teil_nr).e_preis))
                        my_ini_schreiben(pfad, sek_key, "g_preis", Str(so_teile(teil_nr).g_preis))
                    End If
                Next
                my_ini_schreiben(pfad, "Angebotsdaten", "Anzahl_so_teile", Trim$(Str$(index)))

                ' Each floor's presence option is stored as the text ja or nein. The second
                ' upper-floor option is saved under the key dach_da.
                If hp_p_keller_da.Checked = True Then
                    my_ini_schreiben(pfad, "zimmerdaten", "keller_da", "ja")
                Else
                    my_ini_schreiben(pfad, "zimmerdaten", "keller_da", "nein")
                End If
                If hp_p_erd_da.Checked = True Then
                    my_ini_schreiben(pfad, "zimmerdaten", "erd_da", "ja")
                Else
                    my_ini_schreiben(pfad, "zimmerdaten", "erd_da", "nein")
                End If
                If hp_p_og1_da.Checked = True Then
                    my_ini_schreiben(pfad, "zimmerdaten", "og_1_da", "ja")
                Else
                    my_ini_schreiben(pfad, "zimmerdaten", "og_1_da", "nein")

                End If
                If hp_p_og2_da.Checked = True Then
                    my_ini_schreiben(pfad, "zimmerdaten", "dach_da", "ja")
                Else
                    my_ini_schreiben(pfad, "zimmerdaten", "dach_da", "nein")
                End If

                If hp_p_keller_da.Checked = True Then
                    my_ini_schreiben(pfad, "zimmerdaten", "keller_da", "ja")
                Else
                    my_ini_schreiben(pfad, "zimmerdaten", "keller_da", "nein")
                End If

                ' The four loops store each floor's eight room selections as combo box indexes.
                ' Row 1 goes to keller_n, row 2 to Erdgeschoss_n, row 3 to OG_n and row 4 to
                ' Dach_n, with n running from 1 to 8.
                For teil_nr = 1 To 8
                    my_ini_schreiben(pfad, "zimmerdaten", "keller_" + Trim$(Str$(teil_nr)), Str$(zimmer(1, teil_nr).raum_selindex))
                Next
                For teil_nr = 1 To 8
                    my_ini_schreiben(pfad, "zimmerdaten", "Erdgeschoss_" + Trim$(Str$(teil_nr)), Str$(zimmer(2, teil_nr).raum_selindex))
                Next
                For teil_nr = 1 To 8
                    my_ini_schreiben(pfad, "zimmerdaten", "OG_" + Trim$(Str$(teil_nr)), Str$(zimmer(3, teil_nr).raum_selindex))
                Next
                For teil_nr = 1 To 8
                    my_ini_schreiben(pfad, "zimmerdaten", "Dach_" + Trim$(Str$(teil_nr)), Str$(zimmer(4, teil_nr).raum_selindex))
                Next

            End If
            angebot_gespeichert = True
        End If
    End Sub

    ''' <summary>
    ''' Clears everything only after the user confirms with Yes. Any other answer leaves the offer
    ''' untouched.
    ''' </summary>
    Private Sub NeuesAngebotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuesAngebotToolStripMenuItem.Click
        Dim auswahl As Object
        auswahl = MsgBox("Damit verlieren Sie alle eingegeben Daten. Sind sie sicher ?", MsgBoxStyle.YesNo, "Hinweis")
        If auswahl = MsgBoxResult.Yes Then
            daten_leeren()
        End If

    End Sub

    ''' <summary>
    ''' Returns the form to the state of a new, empty offer: it clears the parts, the settings and
    ''' the customer fields, zeroes the room grid, and hides the parts and print tabs.
    ''' </summary>
    Sub daten_leeren()
        Dim teil_nr As Object
        Dim Zimmer_index As Object

        If anz_teile > 0 Then
            Array.Clear(teile, 0, anz_teile)
        End If
        ' Setting anz_teile to zero makes every later loop over 1 To anz_teile, such as the one in
        ' the save handler, skip the parts list entirely.
        anz_teile = 0
        system_sperren("frei")
        hp_l_bauart_haus.SelectedIndex = 0
        hp_l_standort_gerat.SelectedIndex = 0
        hp_e_rabatt.Text = ""
        hp_e_haus_qm.Text = ""
        hp_e_wohneinheiten.Text = ""
        hp_l_systemauswahl.SelectedIndex = 0

        ' The zimmer grid is zeroed before the combo boxes are assigned from it. Each assignment
        ' below therefore selects index 0, meaning no room, and each one raises that box's
        ' SelectedIndexChanged handler.
        For teil_nr = 1 To 4
            For Zimmer_index = 1 To 8
                zimmer(teil_nr, Zimmer_index).raum_selindex = 0

            Next
        Next

        hp_6_wert_name1.Text = ""
        hp_6_wert_name2.Text = ""
        hp_6_wert_strasse.Text = ""
        hp_6_wert_plz.Text = ""
        hp_6_wert_ort.Text = ""
        hp_6_wert_tele.Text = ""
        hp_6_wert_fax.Text = ""
        hp_6_wert_handy.Text = ""
        hp_6_wert_mail.Text = ""
        hp_6_wert_auftrags_nr.Text = ""
        hp_6_wert_baui.Text = ""
        hp_6_e_anmerkungen_1.Text = ""
        hp_6_e_anmerkungen_2.Text = ""
        ' The floor options are reset so that only the ground floor is marked as present.
        hp_p_keller_noda.Checked = True
        hp_p_erd_da.Checked = True
        hp_p_og1_noda.Checked = True
        hp_p_og2_noda.Checked = True
        angebot_datum = ""

        hp_l_zimmer_k_1.SelectedIndex = zimmer(1, 1).raum_selindex
        hp_l_zimmer_k_2.SelectedIndex = zimmer(1, 2).raum_selindex
        hp_l_zimmer_k_3.SelectedIndex = zimmer(1, 3).raum_selindex
        hp_l_zimmer_k_4.SelectedIndex = zimmer(1, 4).raum_selindex
        hp_l_zimmer_k_5.SelectedIndex = zimmer(1, 5).raum_selindex
        hp_l_zimmer_k_6.SelectedIndex = zimmer(1, 6).raum_selindex
        hp_l_zimmer_k_7.SelectedIndex = zimmer(1, 7).raum_selindex
        hp_l_zimmer_k_8.SelectedIndex = zimmer(1, 8).raum_selindex

        hp_l_zimmer_erd_1.SelectedIndex = zimmer(2, 1).raum_selindex
        hp_l_zimmer_erd_2.SelectedIndex = zimmer(2, 2).raum_selindex
        hp_l_zimmer_erd_3.SelectedIndex = zimmer(2, 3).raum_selindex
        hp_l_zimmer_erd_4.SelectedIndex = zimmer(2, 4).raum_selindex
        hp_l_zimmer_erd_5.SelectedIndex = zimmer(2, 5).raum_selindex
        hp_l_zimmer_erd_6.SelectedIndex = zimmer(2, 6).raum_selindex
        hp_l_zimmer_erd_7.SelectedIndex = zimmer(2, 7).raum_selindex
        hp_l_zimmer_erd_8.SelectedIndex = zimmer(2, 8).raum_selindex


        hp_l_zimmer_og1_1.SelectedIndex = zimmer(3, 1).raum_selindex
        hp_l_zimmer_og1_2.SelectedIndex = zimmer(3, 2).raum_selindex
        hp_l_zimmer_og1_3.SelectedIndex = zimmer(3, 3).raum_selindex
        hp_l_zimmer_og1_4.SelectedIndex = zimmer(3, 4).raum_selindex
        hp_l_zimmer_og1_5.SelectedIndex = zimmer(3, 5).raum_selindex
        hp_l_zimmer_og1_6.SelectedIndex = zimmer(3, 6).raum_selindex
        hp_l_zimmer_og1_7.SelectedIndex = zimmer(3, 7).raum_selindex
        hp_l_zimmer_og1_8.SelectedIndex = zimmer(3, 8).raum_selindex

        hp_l_zimmer_og2_1.SelectedIndex = zimmer(4, 1).raum_selindex
        hp_l_zimmer_og2_2.SelectedIndex = zimmer(4, 2).raum_selindex
        hp_l_zimmer_og2_3.SelectedIndex = zimmer(4, 3).raum_selindex
        hp_l_zimmer_og2_4.SelectedIndex = zimmer(4, 4).raum_selindex
        hp_l_zimmer_og2_5.SelectedIndex = zimmer(4, 5).raum_selindex
        hp_l_zimmer_og2_6.SelectedIndex = zimmer(4, 6).raum_selindex
        hp_l_zimmer_og2_7.SelectedIndex = zimmer(4, 7).raum_selindex
        hp_l_zimmer_og2_8.SelectedIndex = zimmer(4, 8).raum_selindex


        ' The parts and print tabs are removed so a new offer starts again from the first tab.
        hp_Tab.TabPages.Remove(tabi_3_bauteile)
        hp_Tab.TabPages.Remove(tabi_4_drucken)

        hp_Tab.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Counts the basement rooms in slots 1 to 4 as weighted units: a living room (index 1) counts
    ''' 2 and any other chosen room counts 1. Only one living room is allowed per floor, and the
    ''' total may not reach 5.
    ''' </summary>
    Private Sub hp_l_zimmer_k_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_l_zimmer_k_1.SelectedIndexChanged
        Dim anzahl_w_zimmer As Object
        Dim nachricht As Object
        Dim zeile As Object
        Dim anzahl As Object

        ' Any change to a room marks the offer as changed since the last save.
        angebot_gespeichert = False

        anzahl_w_zimmer = 0
        anzahl = 0


        If hp_l_zimmer_k_1.SelectedIndex > 0 Then
            If hp_l_zimmer_k_1.SelectedIndex = 1 Then
                anzahl = anzahl + 2
                anzahl_w_zimmer = anzahl_w_zimmer + 1
            Else
                anzahl = anzahl + 1
            End If
        End If
        If hp_l_zimmer_k_2.SelectedIndex > 0 Then
            If hp_l_zimmer_k_2.SelectedIndex = 1 Then
                anzahl = anzahl + 2
                anzahl_w_zimmer = anzahl_w_zimmer + 1
            Else
                anzahl = anzahl + 1
            End If
        End If

        If hp_l_zimmer_k_3.SelectedIndex > 0 Then
            If hp_l_zimmer_k_3.SelectedIndex = 1 Then
                anzahl = anzahl + 2
                anzahl_w_zimmer = anzahl_w_zimmer + 1
            Else
                anzahl = anzahl + 1
            End If
        End If
        If hp_l_zimmer_k_4.SelectedIndex > 0 Then
            If hp_l_zimmer_k_4.SelectedIndex = 1 Then
                ' Wohnzimmer
                anzahl = anzahl + 2
                anzahl_w_zimmer = anzahl_w_zimmer + 1

            Else
                anzahl = anzahl + 1
            End If
        End If
        ' A second living room on the floor undoes this box's own selection. Setting SelectedIndex
        ' to 0 raises this handler again, which then recounts without the rejected choice.
        If anzahl_w_zimmer > 1 Then
            nachricht = "Es ist nur ein Wohnzimmer pro Etage möglich" + Chr(13) + "Die Eingabe wird gelöscht"
            zeile = MsgBox(nachricht, MsgBoxStyle.Exclamation, "Fehler")
            hp_l_zimmer_k_1.SelectedIndex = 0
            Exit Sub
        End If
        ' A total of 5 can only be a living room plus three other rooms (2+1+1+1). In that case
        ' slot 4 is cleared and disabled, and the user is warned only if slot 4 actually held the
        ' room that was removed. For example, a living room with two other rooms totals 4 and is
        ' accepted.
        If anzahl = 5 Then

            hp_l_zimmer_k_4.Enabled = False
            If hp_l_zimmer_k_4.SelectedIndex > 0 Then
                nachricht = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " + Chr(13)
                nachricht = nachricht + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                zeile = MsgBox(nachricht, MsgBoxStyle.Exclamation, "Fehler")

            End If

            hp_l_zimmer_k_4.SelectedIndex = 0

        End If
        ' Slot 4 is re-enabled only when no living room is selected on this floor. With a living
        ' room and a total below 5, slot 4 keeps whatever enabled state it already had.
        If anzahl_w_zimmer = 0 Then
            hp_l_zimmer_k_4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same weighted count and rules as the slot 1 handler, but a second living room
    ''' clears slot 2, the box that raised this event.
    ''' </summary>
    Private Sub hp_l_zimmer_k_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_l_zimmer_k_2.SelectedIndexChanged
        Dim anzahl_w_zimmer As Object
        Dim nachricht As Object
        Dim zeile As Object
        Dim anzahl As Object

        angebot_gespeichert = False


        anzahl_w_zimmer = 0
        anzahl = 0

        If hp_l_zimmer_k_1.SelectedIndex > 0 Then
            If hp_l_zimmer_k_1.SelectedIndex = 1 Then
                anzahl = anzahl + 2
                anzahl_w_zimmer = anzahl_w_zimmer + 1
            Else
                anzahl = anzahl + 1
            End If
        End If
        If hp_l_zimmer_k_2.SelectedIndex > 0 Then
            If hp_l_zimmer_k_2.SelectedIndex = 1 Then
                anzahl = anzahl + 2
                anzahl_w_zimmer = anzahl_w_zimmer + 1
            Else
                anzahl = anzahl + 1
            End If
        End If

        If hp_l_zimmer_k_3.SelectedIndex > 0 Then
            If hp_l_zimmer_k_3.SelectedIndex = 1 Then
                anzahl = anzahl + 2
                anzahl_w_zimmer = anzahl_w_zimmer + 1
            Else
                anzahl = anzahl + 1
            End If
        End If
        If hp_l_zimmer_k_4.SelectedIndex > 0 Then
            If hp_l_zimmer_k_4.SelectedIndex = 1 Then
                ' Wohnzimmer
                anzahl = anzahl + 2
                anzahl_w_zimmer = anzahl_w_zimmer + 1

            Else
                anzahl = anzahl + 1
            End If
        End If
        ' Resetting slot 2 to index 0 raises this handler again, so the totals are recounted
        ' without the rejected living room.
        If anzahl_w_zimmer > 1 Then
            nachricht = "Es ist nur ein Wohnzimmer pro Etage möglich" + Chr(13) + "Die Eingabe wird gelöscht"
            zeile = MsgBox(nachricht, MsgBoxStyle.Exclamation, "Fehler")
            hp_l_zimmer_k_2.SelectedIndex = 0
            Exit Sub
        End If
        ' The same limit of 5 units applies here: slot 4 is cleared and disabled, with a warning
        ' only if slot 4 held a room.
        If anzahl = 5 Then

            hp_l_zimmer_k_4.Enabled = False
            If hp_l_zimmer_k_4.SelectedIndex > 0 Then
                nachricht = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " + Chr(13)
                nachricht = nachricht + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                zeile = MsgBox(nachricht, MsgBoxStyle.Exclamation, "Fehler")

            End If

            hp_l_zimmer_k_4.SelectedIndex = 0

        End If
        If anzahl_w_zimmer = 0 Then
            hp_l_zimmer_k_4.Enabled = True
        End If


    End Sub


End Class
