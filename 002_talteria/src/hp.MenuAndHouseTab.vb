' Menu and tab handlers of the main form hp. One shows an info box with the timestamps of the
' program and price-database files. One loads a saved offer (.ang, in sections and keys read
' through my_ini_lesen) into the form's controls and the shared arrays teile, so_teile and zimmer.
' Others lock or unlock the offer, check the base data before the room tab is reached, and clear
' the cellar room choices when no cellar is chosen. Loading reads form_bewegen after the hp_load
' dialog closes: "abbruch" cancels, "org" fixes the offer date and locks the offer, and "ändern"
' unlocks it.
Imports System.IO
Partial Public Class hp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one message from the last-write times of p-luft.exe and preise_luft.mdb in the
    ''' startup folder, and adds the grund.dat path only when testmode is on.
    ''' </summary>
    Private Sub uberKissToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles uberKissToolStripMenuItem.Click
        Dim pfad As String
        Dim datei As System.IO.FileInfo
        Dim info As String = "Angebotssoftware WAC - Rennelia air control" & vbCr & vbCr

        pfad = Application.StartupPath() & "\p-luft.exe"
        datei = New IO.FileInfo(pfad)

        ' Concatenating a Date with a String converts it using the current culture's date format.
        info = info & "Datum der Programm-Datei :" & datei.LastWriteTime & vbCr

        pfad = Application.StartupPath() & "\preise_luft.mdb"
        datei = New IO.FileInfo(pfad)

        info = info & "Datum der Datenbank-Datei :" & datei.LastWriteTime & vbCr


        If testmode = True Then
            pfad = System.IO.Path.Combine(Application.StartupPath(), "grund.dat")
            info = info & "Pfad der Steuerung : " & pfad

        End If
        MsgBox(info, MsgBoxStyle.Exclamation, "Information")

    End Sub

    ''' <summary>
    ''' Shows hp_load first, then lets the user pick an .ang file and copies its values into the
    ''' controls and arrays, section by section. The lock state and recalculation come last, once
    ''' all values are in place.
    ''' </summary>
    Private Sub AngebotLadenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AngebotLadenToolStripMenuItem.Click

        Dim i As Object
        Dim input As String, t_nr As String, pfad1 As String
        Dim dat As System.IO.FileInfo
        Dim fak_1 As Object, load_file As String, fak_2 As Object

        fak_1 = Me.Width / 630
        fak_2 = Me.Height / 430


        ' Centres a 630 x 430 dialog on this form. For example, a form 860 high at Top 100 gives
        ' 100 + 430 - 215 = 315.
        hp_load.Top = Me.Top + (Me.Height / 2 - 215)
        hp_load.Left = Me.Left + ((Me.Width / 2) - 315)

        hp_load.ShowDialog()

        ' The VAT rate is re-read from grund.dat even when the user then cancels, because this
        ' line runs before the abort check.
        my_mwst = Val(my_ini_lesen("grund.dat", "Optionen", "Mwst"))

        ' Clears the flag before leaving, so a stale "abbruch" cannot cancel the next load.
        If form_bewegen = "abbruch" Then form_bewegen = "" : Exit Sub
        Dim OpenFileDialog1 As New OpenFileDialog()


        With OpenFileDialog1
            .Filter = "Angebotsdateien(*.ang)|*.ang"
            .FilterIndex = 2

            ' The start folder comes from the speicherpfad_talteria key in grund.dat; an empty
            ' value falls back to the startup folder.
            pfad1 = my_ini_lesen("grund.dat", "Optionen", "speicherpfad_talteria")
            If pfad1 = "" Then
                pfad1 = System.IO.Path.Combine(Application.StartupPath)
            End If

            .InitialDirectory = pfad1

            ' Hier Bereich ini

            If .ShowDialog() = DialogResult.OK Then
                load_file = OpenFileDialog1.FileName

                hp_6_wert_baui.Text = my_ini_lesen(load_file, "Kundendaten", "Bauvorhaben")
                hp_6_wert_auftrags_nr.Text = my_ini_lesen(load_file, "Angebotsdaten", "auftrag_nr")


                ' The offer date is taken only in "org" mode; in "ändern" mode angebot_datum keeps
                ' whatever value it already had.
                input = my_ini_lesen(load_file, "Angebotsdaten", "angebot_datum")
                If form_bewegen = "org" Then
                    ' originale datei
                    If Len(input) > 0 Then
                        ' Keeps only the first ten characters, which drops any time part that
                        ' follows a ten-character date.
                        angebot_datum = Mid(input, 1, 10)
                    Else

                        ' input lesen 
                        dat = New IO.FileInfo(load_file)
                        ' Without a stored date, the file's last-write time is converted to a
                        ' string and cut to ten characters in the same way.
                        input = dat.LastWriteTime

                        angebot_datum = Mid(input, 1, 10)
                    End If

                End If
                hp_6_wert_name1.Text = my_ini_lesen(load_file, "Kundendaten", "name_1")
                hp_6_wert_name2.Text = my_ini_lesen(load_file, "Kundendaten", "name_2")
                hp_6_wert_strasse.Text = my_ini_lesen(load_file, "Kundendaten", "Strasse")
                hp_6_wert_plz.Text = my_ini_lesen(load_file, "Kundendaten", "plz")
                hp_6_wert_ort.Text = my_ini_lesen(load_file, "Kundendaten", "ort")
                hp_6_wert_handy.Text = my_ini_lesen(load_file, "Kundendaten", "handy")
                hp_6_wert_tele.Text = my_ini_lesen(load_file, "Kundendaten", "telefon")
                hp_6_wert_fax.Text = my_ini_lesen(load_file, "Kundendaten", "fax")
                hp_6_wert_mail.Text = my_ini_lesen(load_file, "Kundendaten", "Email")


                hp_6_e_anmerkungen_1.Text = my_ini_lesen(load_file, "Anmerkungen", "zeile_1")
                hp_6_e_anmerkungen_2.Text = my_ini_lesen(load_file, "Anmerkungen", "zeile_2")

                ' The stored string is converted implicitly to an integer index into the
                ' house-type list.
                hp_l_bauart_haus.SelectedIndex = my_ini_lesen(load_file, "Angebotsdaten", "bauart_haus")
                hp_e_wohneinheiten.Text = my_ini_lesen(load_file, "Angebotsdaten", "Wohneinheiten")
                hp_e_haus_qm.Text = my_ini_lesen(load_file, "Angebotsdaten", "gross_wohnung")

                hp_l_standort_gerat.Text = my_ini_lesen(load_file, "Angebotsdaten", "standort_g")
                hp_e_rabatt.Text = my_ini_lesen(load_file, "Rabatte", "Rabatt")

                ' Val yields 0 for a missing or non-numeric surcharge.
                load_zuschlag = Val(my_ini_lesen(load_file, "Rabatte", "zuschlag"))

                input = my_ini_lesen(load_file, "Angebotsdaten", "Anzahl_teile")

                ' A missing or zero Anzahl_teile skips the loop, so the entries of teile beyond
                ' the count keep their earlier contents. The arrays are filled from index 1, and
                ' each part comes from its own section Teil_1, Teil_2 and so on.
                anz_teile = Val(Trim(input))
                For i = 1 To anz_teile
                    ' Str puts a leading space before positive numbers (Str(3) is " 3"), so Trim
                    ' is needed to get "Teil_3".
                    t_nr = "Teil_" & Trim(Str(i))
                    teile(i).anzahl = Val(Trim(my_ini_lesen(load_file, t_nr, "Anzahl")))
                    teile(i).artikel_nr = my_ini_lesen(load_file, t_nr, "Art_nr")
                    teile(i).pos_nr = my_ini_lesen(load_file, t_nr, "Pos_nr")
                    teile(i).bezeichung = my_ini_lesen(load_file, t_nr, "Bezeichnung")
                    teile(i).bezeichung_1 = my_ini_lesen(load_file, t_nr, "Bezeichnung_1")
                    teile(i).bezeichung_2 = my_ini_lesen(load_file, t_nr, "Bezeichnung_2")
                    teile(i).bezeichung_3 = my_ini_lesen(load_file, t_nr, "Bezeichnung_3")
                    teile(i).bezeichung_4 = my_ini_lesen(load_file, t_nr, "Bezeichnung_4")
                    teile(i).e_preis = Val(Trim(my_ini_lesen(load_file, t_nr, "e_preis")))
                    teile(i).g_preis = Val(Trim(my_ini_lesen(load_file, t_nr, "g_preis")))
                    teile(i).bild = my_ini_lesen(load_file, t_nr, "bild")

                Next
                ' Special parts use the same scheme with sections Teil_so_1, Teil_so_2 and so on,
                ' and carry five description lines instead of a position number and picture.
                anz_so_teile = Val(Trim(my_ini_lesen(load_file, "Angebotsdaten", "Anzahl_so_teile")))
                For i = 1 To anz_so_teile
                    t_nr = "Teil_so_" & Trim(Str(i))

                    so_teile(i).anzahl = Val(Trim(my_ini_lesen(load_file, t_nr, "Anzahl")))
                    so_teile(i).artikel_nr = my_ini_lesen(load_file, t_nr, "Art_nr")

                    so_teile(i).bezeichnung_1 = my_ini_lesen(load_file, t_nr, "Bezeichnung_1")
                    so_teile(i).bezeichnung_2 = my_ini_lesen(load_file, t_nr, "Bezeichnung_2")
                    so_teile(i).bezeichnung_3 = my_ini_lesen(load_file, t_nr, "Bezeichnung_3")
                    so_teile(i).bezeichnung_4 = my_ini_lesen(load_file, t_nr, "Bezeichnung_4")
                    so_teile(i).bezeichnung_5 = my_ini_lesen(load_file, t_nr, "Bezeichnung_5")
                    so_teile(i).e_preis = Val(Trim(my_ini_lesen(load_file, t_nr, "e_preis")))
                    so_teile(i).g_preis = Val(Trim(my_ini_lesen(load_file, t_nr, "g_preis")))
                Next


                ' zimmer holds four floors of eight rooms each. Its rows 1 to 4 come from the keys
                ' keller_, Erdgeschoss_, OG_ and dach_, and they match the combo groups k, erd,
                ' og1 and og2 below.
                For i = 1 To 8
                    zimmer(1, i).raum_selindex = my_ini_lesen(load_file, "zimmerdaten", "keller_" & Trim(Str(i)))
                Next
                For i = 1 To 8
                    zimmer(2, i).raum_selindex = my_ini_lesen(load_file, "zimmerdaten", "Erdgeschoss_" & Trim(Str(i)))
                Next
                For i = 1 To 8
                    zimmer(3, i).raum_selindex = my_ini_lesen(load_file, "zimmerdaten", "OG_" & Trim(Str(i)))
                Next
                For i = 1 To 8
                    zimmer(4, i).raum_selindex = my_ini_lesen(load_file, "zimmerdaten", "dach_" & Trim(Str(i)))
                Next
                ' The room lists are set before the floor radio buttons. Checking hp_p_keller_noda
                ' afterwards fires its handler, which sets the cellar lists back to 0 and hides
                ' them, but leaves zimmer untouched.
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

                input = my_ini_lesen(load_file, "zimmerdaten", "keller_da")
                ' Only the exact value "ja" marks a floor as present; a missing key or any other
                ' text selects the "noda" button.
                If input = "ja" Then
                    hp_p_keller_da.Checked = True
                Else
                    hp_p_keller_noda.Checked = True
                End If

                input = my_ini_lesen(load_file, "zimmerdaten", "erd_da")
                If input = "ja" Then
                    hp_p_erd_da.Checked = True
                Else
                    hp_p_erd_noda.Checked = True
                End If

                input = my_ini_lesen(load_file, "zimmerdaten", "og_1_da")
                If input = "ja" Then
                    hp_p_og1_da.Checked = True
                Else
                    hp_p_og1_noda.Checked = True
                End If

                input = my_ini_lesen(load_file, "zimmerdaten", "dach_da")
                If input = "ja" Then
                    hp_p_og2_da.Checked = True
                Else
                    hp_p_og2_noda.Checked = True
                End If

                ' Removing before adding keeps each page in the tab control only once and places
                ' both pages at the end.
                hp_Tab.TabPages.Remove(tabi_3_bauteile)
                hp_Tab.TabPages.Remove(tabi_4_drucken)

                hp_Tab.TabPages.Add(tabi_3_bauteile)
                hp_Tab.TabPages.Add(tabi_4_drucken)

                ' "org" opens the offer locked and "ändern" opens it editable; any other value
                ' leaves the lock state as it was.
                If form_bewegen = "org" Then
                    Call system_sperren("sperren")
                End If

                If form_bewegen = "ändern" Then
                    Call system_sperren("frei")
                End If


                ' These run only after every control and array above holds the loaded values.
                Call zimmer_einlesen()
                Call preis_rechnen()
                Call in_gitter("neu")

                ' Jumps to the third tab page and clears the picture preview and the four room
                ' description fields.
                hp_Tab.SelectedIndex = 2
                pic_lupe_teile.Visible = False
                bildbox.Visible = False


                ' zimmer starten
                hp_a_beschreibung_1.Text = ""
                hp_a_beschreibung_2.Text = ""
                hp_a_beschreibung_3.Text = ""
                hp_a_beschreibung_4.Text = ""

            End If


        End With

    End Sub
    ''' <summary>
    ''' Switches the offer between locked and editable. It sets angebot_sperren and toggles the
    ''' first two tab pages, the discount box, grid column 2 and all customer fields and buttons.
    ''' </summary>
    Sub system_sperren(ByVal status As String)

        ' Both "sperren" and "sperre" lock. Any status other than these or "frei" changes nothing.
        If status = "sperren" Or status = "sperre" Then
            angebot_sperren = True
            tabi_1_grund.Enabled = False
            tabi_2_zimmer.Enabled = False

            hp_e_rabatt.ReadOnly = True

            ' Column index 2 is the third grid column, the only one whose edit state is switched
            ' here.
            gg.Columns(2).ReadOnly = True


            ' Kunden sperren
            hp_6_wert_baui.ReadOnly = True
            hp_6_wert_auftrags_nr.ReadOnly = True
            hp_6_wert_name1.ReadOnly = True
            hp_6_wert_name2.ReadOnly = True
            hp_6_wert_strasse.ReadOnly = True
            hp_6_wert_plz.ReadOnly = True
            hp_6_wert_ort.ReadOnly = True
            hp_6_wert_handy.ReadOnly = True
            hp_6_wert_tele.ReadOnly = True
            hp_6_wert_fax.ReadOnly = True
            hp_6_wert_mail.ReadOnly = True
            hp_6_e_anmerkungen_1.ReadOnly = True
            hp_6_e_anmerkungen_2.ReadOnly = True
            hp_6_b_kunden_db_load.Enabled = False
            hp_6_b_kunden_db_save.Enabled = False
            menu_Kundendatenbank.Enabled = False

        End If
        ' Undoes every setting of the lock branch, so calling "sperren" and then "frei" returns
        ' all of these controls to editable.
        If status = "frei" Then
            angebot_sperren = False
            tabi_1_grund.Enabled = True
            tabi_2_zimmer.Enabled = True

            hp_e_rabatt.ReadOnly = False

            gg.Columns(2).ReadOnly = False

            ' Kunden freischalten
            hp_6_wert_baui.ReadOnly = False
            hp_6_wert_auftrags_nr.ReadOnly = False
            hp_6_wert_name1.ReadOnly = False
            hp_6_wert_name2.ReadOnly = False
            hp_6_wert_strasse.ReadOnly = False
            hp_6_wert_plz.ReadOnly = False
            hp_6_wert_ort.ReadOnly = False
            hp_6_wert_handy.ReadOnly = False
            hp_6_wert_tele.ReadOnly = False
            hp_6_wert_fax.ReadOnly = False
            hp_6_wert_mail.ReadOnly = False
            hp_6_e_anmerkungen_1.ReadOnly = False
            hp_6_e_anmerkungen_2.ReadOnly = False
            hp_6_b_kunden_db_load.Enabled = True
            hp_6_b_kunden_db_save.Enabled = True
            menu_Kundendatenbank.Enabled = True

        End If

    End Sub
    Private Sub MenuStrip1_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Checks the base data before moving on to the room tab. The later tabs are removed, and only
    ''' the room tab is added back, so parts and printing stay hidden until an offer is loaded.
    ''' </summary>
    Private Sub tab_1_b_weiter_Click(sender As System.Object, e As System.EventArgs) Handles tab_1_b_weiter.Click

        ' Grunddaten prüfen
        Dim status As Object = False
        Dim fehler As Object
        Dim fehler_grund As String, fehler_headline As String


        ' Bereich tab_1
        hp_Tab.TabPages.Remove(tabi_2_zimmer)
        hp_Tab.TabPages.Remove(tabi_3_bauteile)
        hp_Tab.TabPages.Remove(tabi_4_drucken)
        ' Only the area messages end with the headline that refers the user to the factory; the
        ' selection messages stop after fehler_grund.
        fehler_grund = "Berechnung kann nicht durchgeführt werden." & vbCr
        fehler_headline = "Bitte wenden Sie sich für die Angebotserstellung ans Werk"

        fehler = ""

        hp_Tab.TabPages.Add(tabi_2_zimmer)


        ' Val gives 0 for empty or non-numeric text, so such input fails the 40 m² minimum. For
        ' example, "120" passes both limits and "30" fails the lower one.
        If Val(hp_e_haus_qm.Text) > 190 Then
            fehler = "Achtung !! " & vbCr & "Die Wohnfläche ist grösser 190 Quadratmeter." & vbCr & vbCr & fehler_grund & vbCr & fehler_headline
            status = True
        End If
        If Val(hp_e_haus_qm.Text) < 40 Then
            fehler = "Achtung !! " & vbCr & "Die Mindestgröße der Wohneinheit beträgt 40 Quadartmeter " & vbCr & vbCr & fehler_grund & vbCr & fehler_headline
            status = True
        End If

        ' Index 0 in both lists counts as "nothing chosen".
        If hp_l_bauart_haus.SelectedIndex = 0 Then
            fehler = "Achtung !! " & vbCr & "Bitte wählen Sie die Bauart des Hauses aus." & vbCr & vbCr & fehler_grund
            status = True

        End If

        If hp_l_standort_gerat.SelectedIndex = 0 Then
            fehler = "Achtung !! " & vbCr & "Bitte wählen Sie den Standort des Gerätes aus." & vbCr & vbCr & fehler_grund
            status = True

        End If

        ' Only house type index 2 needs a number of housing units; a 0 or blank count is rejected
        ' there.
        If hp_l_bauart_haus.SelectedIndex = 2 And Val(hp_e_wohneinheiten.Text) = 0 Then
            fehler = "Achtung !! " & vbCr & "Bitte wählen Sie die Anzahl der Wohneinheiten aus" & vbCr & vbCr & fehler_grund
            status = True

        End If

        ' Each failing check overwrites fehler, so only the last failure found is shown. An area
        ' of 30 with no house type chosen reports the missing house type.
        If status = True Then
            MsgBox(fehler, MsgBoxStyle.Critical, "Fehlerhafte Eingaben")

        Else

            ' freigeben der Kellerdaten
            Call button_schalten()
            ' Shows the room tab, which sits at index 1 after the removals and the re-add above.
            hp_Tab.SelectedIndex = 1

        End If


    End Sub

    ''' <summary>
    ''' Acts only when the button becomes checked: it sets every cellar room list back to index 0
    ''' and hides both the lists and their labels. Unchecking it does nothing here, so the lists
    ''' stay hidden until other code shows them again.
    ''' </summary>
    Private Sub hp_p_keller_noda_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles hp_p_keller_noda.CheckedChanged
        If hp_p_keller_noda.Checked = True Then
            hp_l_zimmer_k_1.SelectedIndex = 0
            hp_l_zimmer_k_2.SelectedIndex = 0
            hp_l_zimmer_k_3.SelectedIndex = 0
            hp_l_zimmer_k_4.SelectedIndex = 0
            hp_l_zimmer_k_5.SelectedIndex = 0
            hp_l_zimmer_k_6.SelectedIndex = 0
            hp_l_zimmer_k_7.SelectedIndex = 0
            hp_l_zimmer_k_8.SelectedIndex = 0
            ' The lists are reset before they are hidden, so hidden cellar rooms still hold index
            ' 0 when they are later read.
            hp_l_zimmer_k_1.Visible = False
            hp_l_zimmer_k_2.Visible = False
            hp_l_zimmer_k_3.Visible = False
            hp_l_zimmer_k_4.Visible = False
            hp_l_zimmer_k_5.Visible = False
            hp_l_zimmer_k_6.Visible = False
            hp_l_zimmer_k_7.Visible = False
            hp_l_zimmer_k_8.Visible = False

            hp_a_zimmer_k_1.Visible = False
            hp_a_zimmer_k_2.Visible = False
            hp_a_zimmer_k_3.Visible = False
            hp_a_zimmer_k_4.Visible = False
            hp_a_zimmer_k_5.Visible = False
            hp_a_zimmer_k_6.Visible = False
            hp_a_zimmer_k_7.Visible = False
            hp_a_zimmer_k_8.Visible = False
        End If

    End Sub
End Class
