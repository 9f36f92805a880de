' Runs the main form's menu commands and the system selection: it opens the settings dialog scaled
' to the main window, shows file dates, quits, clears the offer, and saves or loads an offer as an
' INI-style .ang file through my_ini_schreiben and my_ini_lesen. Saving and loading use the same
' sections and keys, and store the part arrays teile and teile_v one section per entry, numbered
' from 1 up to anz_teile and anz_teile_v. After clearing or loading, the grids are rebuilt through
' in_gitter and in_gitter_v. The system selection handler shares alter_select_sys_index,
' alter_select_du_index and form_geladen with the menu handlers. Those handlers set these fields
' before changing a selection, so the system handler can tell a user's choice, which gets a
' message or a question, from a reset made in code.
Namespace hp
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Main Menu"


    Private Sub GrundeinstellungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrundeinstellungenToolStripMenuItem.Click
        Dim fx, fy As Object


        ' The dialog is hidden before it is resized, because ShowDialog cannot be called on a form
        ' that is already visible.
        My.Forms.hp_grund.Visible = False
        ' The scale factors compare the main window with a base size of 940 x 720. A main window
        ' of 1880 x 1440 gives fx = 2 and fy = 2, so the dialog becomes 1380 x 1260.
        fx = Me.Width / 940
        fy = Me.Height / 720
        ' The stored settings are read into the dialog before it opens, so it shows the current
        ' values.
        My.Forms.hp_grund.hp_grund_einstellungen_lesen()
        My.Forms.hp_grund.Width = 690 * fx
        My.Forms.hp_grund.Height = 630 * fy
        ' The dialog is centred on the main window. For a main window at Top 100 with Height 720
        ' and a dialog 630 high, Top = 100 + (360 - 315) = 145.
        My.Forms.hp_grund.Top = Me.Top + (Me.Height / 2 - My.Forms.hp_grund.Height / 2)
        My.Forms.hp_grund.Left = Me.Left + Me.Width / 2 - My.Forms.hp_grund.Width / 2
        My.Forms.hp_grund.ShowDialog()
    End Sub

    Private Sub ÜberDasProgrammToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÜberDasProgrammToolStripMenuItem1.Click
        Dim msg, dn As String
        Dim fi As System.IO.FileInfo

        dn = Application.StartupPath & "\rennelia.exe"


        fi = New System.IO.FileInfo(dn)
        ' FileInfo.LastWriteTime gives the last time the file was written; Chr(13) puts each entry
        ' on its own line of the message box.
        msg = "Datum der Programm-Datei :" & CStr(fi.LastWriteTime) & Chr(13)
        dn = Application.StartupPath & "\Preise-rennelia.mdb"
        fi = New System.IO.FileInfo(dn)
        msg = msg & "Datum der Datenbank-Datei :" & CStr(fi.LastWriteTime) & Chr(13)
        ' The location of grund.dat is added only when testmode is set.
        If testmode = True Then
            dn = System.IO.Path.Combine(Application.StartupPath, "grund.dat")
            msg = msg & "Pfad der Steuerung : " & dn
        End If
        MsgBox(msg, MsgBoxStyle.Exclamation, "Information über Rennelia 2.0")

    End Sub

    ''' <summary>
    ''' End stops the whole application at once; form Closing events do not run first.
    ''' </summary>
    Private Sub ProgrammBeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgrammBeendenToolStripMenuItem.Click
        End
    End Sub

    Private Sub NeuesAngebotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuesAngebotToolStripMenuItem.Click
        Dim a As Object
        Dim r As Object
        Dim msg As String


        msg = "Damit verlieren Sie alle eingebenen Daten" & Chr(13) & Chr(13) & "Sind sie Sicher ?"
        r = MsgBox(msg, vbYesNo, "Frage")
        If r = vbYes Then
            ' Back to the placeholder lines as at the start, without the invalid-selection message.
            form_geladen = "" : alter_select_du_index = 0 : alter_select_sys_index = 0
            ' alter_select_sys_index has been set to 0, so when the change of hp_l_system below
            ' raises the system handler, that handler takes its first-choice branch. It rebuilds
            ' the diameter list and clears ItemGrid without asking. The event is raised only if
            ' the index actually changes.
            DiameterComboBox.SelectedIndex = 0
            hp_l_system.SelectedIndex = 0
            form_geladen = "ja"
            ' Only the quantities are set to zero. Article numbers, texts and prices stay in teile
            ' and teile_v, and the counts anz_teile and anz_teile_v are not changed.
            For a = 1 To anz_teile
                teile(a).anzahl = 0
            Next
            For a = 1 To anz_teile_v
                teile_v(a).anzahl = 0
            Next
            ' The grids are rebuilt with "neu" first and then filled with "update", the same order
            ' used after loading.
            in_gitter("neu")
            in_gitter("update")
            in_gitter_v("neu")
            in_gitter_v("update")
            hp_e_r_name1.Text = ""
            hp_e_r_name2.Text = ""
            hp_e_r_strasse.Text = ""
            RecipientCityBox.Text = ""
            RecipientPostCode.Text = ""
            hp_e_r_tele.Text = ""
            RecipientFax.Text = ""
            hp_e_r_mail.Text = ""
            hp_e_r_handy.Text = ""
            hp_e_rabatt.Text = ""
            hp_e_rabatt_v.Text = ""
            hp_e_bauvorhaben.Text = ""
            hp_e_anmerkungen_1.Text = "" : hp_e_anmerkungen_2.Text = "" : hp_e_anmerkungen_3.Text = ""
            hp_e_anmerkungen_4.Text = "" : hp_e_anmerkungen_5.Text = ""
            ' The flag is cleared so the form no longer counts as holding a loaded offer.
            angebot_geladen = False
        End If

    End Sub

    Private Sub AngebotSpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AngebotSpeichernToolStripMenuItem.Click
        Dim x, ini_datei_name As String
        Dim myStream As Object
        Dim saveFileDialog1 As New SaveFileDialog()
        Dim i, j As Object


        saveFileDialog1.Filter = "Angebotsdateien(*.ang)|*.ang"
        saveFileDialog1.FilterIndex = 2
        saveFileDialog1.RestoreDirectory = True
        saveFileDialog1.InitialDirectory = Application.StartupPath
        If saveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The saving indicator is repainted at once with Refresh, because the writes that
            ' follow run on the UI thread and would otherwise block painting.
            ang_save_anzeige.Visible = True
            ang_save_anzeige.Refresh()
            ' SaveFileDialog.OpenFile creates or truncates the chosen file, and it is closed
            ' straight away. The keys are then written into an empty file, so no entries from an
            ' earlier file of the same name remain.
            myStream = saveFileDialog1.OpenFile()
            If (myStream IsNot Nothing) Then
                myStream.Close()
                ini_datei_name = saveFileDialog1.FileName
                my_ini_schreiben(ini_datei_name, "Rechnungsanschrift", "name_1", hp_e_r_name1.Text)
                my_ini_schreiben(ini_datei_name, "Rechnungsanschrift", "name_2", hp_e_r_name2.Text)
                my_ini_schreiben(ini_datei_name, "Rechnungsanschrift", "Strasse", hp_e_r_strasse.Text)
                my_ini_schreiben(ini_datei_name, "Rechnungsanschrift", "plz", RecipientPostCode.Text)
                my_ini_schreiben(ini_datei_name, "Rechnungsanschrift", "ort", RecipientCityBox.Text)
                my_ini_schreiben(ini_datei_name, "Rechnungsanschrift", "handy", hp_e_r_handy.Text)
                my_ini_schreiben(ini_datei_name, "Rechnungsanschrift", "telefon", hp_e_r_tele.Text)
                my_ini_schreiben(ini_datei_name, "Rechnungsanschrift", "fax", RecipientFax.Text)
                my_ini_schreiben(ini_datei_name, "Rechnungsanschrift", "Email", hp_e_r_mail.Text)
                ' The display texts are written, but the load handler restores the selections only
                ' from the index keys written next.
                my_ini_schreiben(ini_datei_name, "Bauart", "Durchmesser", DiameterComboBox.Text)
                my_ini_schreiben(ini_datei_name, "Bauart", "System", hp_l_system.Text)
                my_ini_schreiben(ini_datei_name, "Bauart", "Durchmesser_idx", DiameterComboBox.SelectedIndex)
                my_ini_schreiben(ini_datei_name, "Bauart", "system_idx", hp_l_system.SelectedIndex)
                my_ini_schreiben(ini_datei_name, "Bauart", "Durchmesser_v", SecondaryDiameterList.Text)
                my_ini_schreiben(ini_datei_name, "Bauart", "System_v", hp_l_system_v.Text)
                my_ini_schreiben(ini_datei_name, "Bauart", "Durchmesser_idx_v", SecondaryDiameterList.SelectedIndex)
                my_ini_schreiben(ini_datei_name, "Bauart", "system_idx_v", hp_l_system_v.SelectedIndex)
                my_ini_schreiben(ini_datei_name, "Rabatt", "rabatt", hp_e_rabatt.Text)
                my_ini_schreiben(ini_datei_name, "Rabatt", "rabatt_v", hp_e_rabatt_v.Text)
                my_ini_schreiben(ini_datei_name, "Zusatzdaten", "Bauvorhaben", hp_e_bauvorhaben.Text)
                ' Str puts a leading space before positive numbers, so 12 is stored as " 12". The
                ' load handler reads it back with Val, which ignores the space.
                my_ini_schreiben(ini_datei_name, "Teile", "Anz_teile", Str(anz_teile))
                my_ini_schreiben(ini_datei_name, "Teile", "Anz_teile_v", Str(anz_teile_v))
                my_ini_schreiben(ini_datei_name, "Anmerkungen", "Zeile_1", hp_e_anmerkungen_1.Text)
                my_ini_schreiben(ini_datei_name, "Anmerkungen", "Zeile_2", hp_e_anmerkungen_2.Text)
                my_ini_schreiben(ini_datei_name, "Anmerkungen", "Zeile_3", hp_e_anmerkungen_3.Text)
                my_ini_schreiben(ini_datei_name, "Anmerkungen", "Zeile_4", hp_e_anmerkungen_4.Text)
                my_ini_schreiben(ini_datei_name, "Anmerkungen", "Zeile_5", hp_e_anmerkungen_5.Text)
                ' Each part gets its own section, Teile_1 up to Teile_n. Trim removes the space
                ' from Str, so Str(3) = " 3" gives "Teile_3" and not "Teile_ 3".
                For i = 1 To anz_teile
                    x = "Teile_" & Trim(Str(i))
                    my_ini_schreiben(ini_datei_name, x, "Art_nr", teile(i).artikel_nr)
                    my_ini_schreiben(ini_datei_name, x, "Bezeichnung", teile(i).bezeichnung)
                    my_ini_schreiben(ini_datei_name, x, "Bezeichnung_1", teile(i).bezeichnung_1)
                    my_ini_schreiben(ini_datei_name, x, "Bezeichnung_2", teile(i).bezeichnung_2)
                    my_ini_schreiben(ini_datei_name, x, "Anzahl", teile(i).anzahl)
                    my_ini_schreiben(ini_datei_name, x, "e_preis", teile(i).e_preis)
                    my_ini_schreiben(ini_datei_name, x, "g_preis", teile(i).g_preis)
                    my_ini_schreiben(ini_datei_name, x, "bild", teile(i).bild)
                    my_ini_schreiben(ini_datei_name, x, "system", teile(i).system)
                Next

                ' The secondary parts use sections Teile_v_n, and each of their keys ends in _v.
                For j = 1 To anz_teile_v
                    x = "Teile_v_" & Trim(Str(j))
                    my_ini_schreiben(ini_datei_name, x, "Art_nr_v", teile_v(j).artikel_nr)
                    my_ini_schreiben(ini_datei_name, x, "Bezeichnung_v", teile_v(j).bezeichnung)
                    my_ini_schreiben(ini_datei_name, x, "Bezeichnung_1_v", teile_v(j).bezeichnung_1)
                    my_ini_schreiben(ini_datei_name, x, "Bezeichnung_2_v", teile_v(j).bezeichnung_2)
                    my_ini_schreiben(ini_datei_name, x, "Anzahl_v", teile_v(j).anzahl)
                    my_ini_schreiben(ini_datei_name, x, "e_preis_v", teile_v(j).e_preis)
                    my_ini_schreiben(ini_datei_name, x, "g_preis_v", teile_v(j).g_preis)
                    my_ini_schreiben(ini_datei_name, x, "bild_v", teile_v(j).bild)
                    my_ini_schreiben(ini_datei_name, x, "system_v", teile_v(j).system)
                Next
            End If
        End If
        ' The indicator is hidden on every path, including when the dialog is cancelled.
        ang_save_anzeige.Visible = False
    End Sub

    Private Sub AngebotLadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AngebotLadenToolStripMenuItem.Click
        Dim r As Object
        Dim msg As String
        Dim i As Object
        Dim datei_name As String
        Dim x As String
        Dim port As String
        Dim OpenFileDialog1 As OpenFileDialog
        Dim k As Object

        msg = "Damit verlieren Sie alle eingebenen Daten" & Chr(13) & Chr(13) & "Sind sie Sicher ?"
        r = MsgBox(msg, vbYesNo, "Frage")

        If r = vbYes Then
            OpenFileDialog1 = New OpenFileDialog()

            OpenFileDialog1.Filter = "Angebotsdateien(*.ang)|*.ang"
            OpenFileDialog1.FilterIndex = 2
            OpenFileDialog1.RestoreDirectory = True
            OpenFileDialog1.InitialDirectory = Application.StartupPath

            If (OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                ' angebot_geladen stays True while the fields are filled and is cleared only after
                ' berechnen has run.
                angebot_geladen = True
                datei_name = OpenFileDialog1.FileName
                hp_e_r_name1.Text = my_ini_lesen(datei_name, "Rechnungsanschrift", "name_1")
                hp_e_r_name2.Text = my_ini_lesen(datei_name, "Rechnungsanschrift", "name_2")
                hp_e_r_strasse.Text = my_ini_lesen(datei_name, "Rechnungsanschrift", "Strasse")
                RecipientPostCode.Text = my_ini_lesen(datei_name, "Rechnungsanschrift", "plz")
                RecipientCityBox.Text = my_ini_lesen(datei_name, "Rechnungsanschrift", "ort")
                hp_e_r_handy.Text = my_ini_lesen(datei_name, "Rechnungsanschrift", "handy")
                hp_e_r_tele.Text = my_ini_lesen(datei_name, "Rechnungsanschrift", "telefon")
                RecipientFax.Text = my_ini_lesen(datei_name, "Rechnungsanschrift", "fax")
                hp_e_r_mail.Text = my_ini_lesen(datei_name, "Rechnungsanschrift", "Email")
                ' The system is set before the diameter, because setting it raises the system
                ' handler, which refills DiameterComboBox for that system. Only then can the saved
                ' diameter index select an entry. If the current system is non-zero and differs
                ' from the loaded one, the handler asks its question first. If it is zero, the
                ' list is rebuilt without a question.
                hp_l_system.SelectedIndex = my_ini_lesen(datei_name, "Bauart", "system_idx")
                DiameterComboBox.SelectedIndex = my_ini_lesen(datei_name, "Bauart", "Durchmesser_idx")
                ' The remembered indices are set to the loaded selection, so later changes are
                ' compared with the offer as loaded.
                alter_select_du_index = DiameterComboBox.SelectedIndex
                alter_select_sys_index = hp_l_system.SelectedIndex
                ' A file without the secondary keys returns an empty string, and the list then
                ' falls back to index 0. Otherwise the string is converted implicitly to an
                ' integer index.
                port = my_ini_lesen(datei_name, "Bauart", "system_idx_v")
                If port = "" Then
                    hp_l_system_v.SelectedIndex = 0
                Else
                    hp_l_system_v.SelectedIndex = port
                End If
                port = my_ini_lesen(datei_name, "Bauart", "Durchmesser_idx_v")
                If port = "" Then
                    SecondaryDiameterList.SelectedIndex = 0
                Else
                    SecondaryDiameterList.SelectedIndex = port
                End If
                alter_select_du_index_v = SecondaryDiameterList.SelectedIndex
                alter_select_sys_index_v = hp_l_system_v.SelectedIndex
                hp_e_rabatt.Text = my_ini_lesen(datei_name, "rabatt", "rabatt")
                hp_e_rabatt_v.Text = my_ini_lesen(datei_name, "rabatt", "rabatt_v")
                hp_e_anmerkungen_1.Text = my_ini_lesen(datei_name, "Anmerkungen", "Zeile_1")
                hp_e_anmerkungen_2.Text = my_ini_lesen(datei_name, "Anmerkungen", "Zeile_2")
                hp_e_anmerkungen_3.Text = my_ini_lesen(datei_name, "Anmerkungen", "Zeile_3")
                hp_e_anmerkungen_4.Text = my_ini_lesen(datei_name, "Anmerkungen", "Zeile_4")
                hp_e_anmerkungen_5.Text = my_ini_lesen(datei_name, "Anmerkungen", "Zeile_5")
                ' Val returns 0 when a count is missing, so the loops below do not run for that
                ' list.
                anz_teile = Val(my_ini_lesen(datei_name, "Teile", "Anz_teile"))
                anz_teile_v = Val(my_ini_lesen(datei_name, "Teile", "Anz_teile_v"))
                hp_e_bauvorhaben.Text = my_ini_lesen(datei_name, "Zusatzdaten", "Bauvorhaben")
                For i = 1 To anz_teile
                    x = "Teile_" & Trim(Str(i))
                    teile(i).artikel_nr = my_ini_lesen(datei_name, x, "Art_nr")
                    teile(i).bezeichnung = my_ini_lesen(datei_name, x, "Bezeichnung")
                    teile(i).bezeichnung_1 = my_ini_lesen(datei_name, x, "Bezeichnung_1")
                    teile(i).bezeichnung_2 = my_ini_lesen(datei_name, x, "Bezeichnung_2")
                    ' Quantities and prices are assigned from the strings that my_ini_lesen
                    ' returns, converted implicitly to the field types of the part entries.
                    teile(i).anzahl = my_ini_lesen(datei_name, x, "Anzahl")
                    teile(i).e_preis = my_ini_lesen(datei_name, x, "e_preis")
                    teile(i).g_preis = my_ini_lesen(datei_name, x, "g_preis")
                    teile(i).bild = my_ini_lesen(datei_name, x, "bild")
                    teile(i).system = my_ini_lesen(datei_name, x, "system")
                Next
                For k = 1 To anz_teile_v
                    x = "Teile_v_" & Trim(Str(k))
                    teile_v(k).artikel_nr = my_ini_lesen(datei_name, x, "Art_nr_v")
                    teile_v(k).bezeichnung = my_ini_lesen(datei_name, x, "Bezeichnung_v")
                    teile_v(k).bezeichnung_1 = my_ini_lesen(datei_name, x, "Bezeichnung_1_v")
                    teile_v(k).bezeichnung_2 = my_ini_lesen(datei_name, x, "Bezeichnung_2_v")
                    teile_v(k).anzahl = my_ini_lesen(datei_name, x, "Anzahl_v")
                    teile_v(k).e_preis = my_ini_lesen(datei_name, x, "e_preis_v")
                    teile_v(k).g_preis = my_ini_lesen(datei_name, x, "g_preis_v")
                    teile_v(k).bild = my_ini_lesen(datei_name, x, "bild_v")
                    teile_v(k).system = my_ini_lesen(datei_name, x, "system_v")
                Next
                ' Like the New offer command, each grid is rebuilt with "neu" and then filled with
                ' "update" from the arrays. berechnen runs only after both grids hold the loaded
                ' parts.
                in_gitter("neu")
                in_gitter("update")
                in_gitter_v("neu")
                in_gitter_v("update")
                berechnen()
                angebot_geladen = False
            End If
        End If
    End Sub

#End Region

    Private Sub hp_l_system_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_l_system.SelectedIndexChanged
        Dim msg, du As String
        Dim r, i, p1 As Object
        Dim test, test1 As Object

        ' Index 0 counts as no system. The message appears only when form_geladen is "ja", so code
        ' that blanks form_geladen can reset the list without it. Going back to the previous
        ' choice raises this handler again with indices that match, so nothing more happens. If
        ' there was no previous choice, the list stays at 0.
        If hp_l_system.SelectedIndex = 0 And form_geladen = "ja" Then
            r = MsgBox("Ungültige Auswahl.  Bitte wählen Sie ein System aus ")
            If alter_select_sys_index > 0 Then
                hp_l_system.SelectedIndex = alter_select_sys_index
            End If
            Exit Sub
        End If
        test = False
        ' A question is needed only when the new index differs from the remembered one. The
        ' first-choice branch below clears the flag again.
        If hp_l_system.SelectedIndex <> alter_select_sys_index Then
            test = True
        End If
        ' With no system chosen yet there are no parts to lose, so the diameter list is rebuilt
        ' without asking.
        If alter_select_sys_index = 0 Then
            test = False
            ' all_du holds diameters in 4-character steps, and the first 3 characters of each step
            ' are used. For "080,100,120" (length 11), Len/4 = 2.75, so i runs 0 to 2 with p1 = 1,
            ' 5, 9, giving "080 mm", "100 mm" and "120 mm". If the length is an exact multiple of
            ' 4, the last pass reads past the end. Mid then returns "", which the length check
            ' skips.
            du = sysi(hp_l_system.SelectedIndex).all_du
            Me.DiameterComboBox.Items.Clear()
            DiameterComboBox.Items.Add("--------")
            For i = 0 To Len(du) / 4
                p1 = (i * 4) + 1
                msg = Mid(du, p1, 3)
                If Len(msg) > 0 Then
                    msg = msg & " mm"
                    DiameterComboBox.Items.Add(msg)
                End If
            Next
            ItemGrid.Rows.Clear()
            ' The new system is remembered, and the diameter is reset to "none chosen" to match
            ' the placeholder line selected below.
            alter_select_sys_index = hp_l_system.SelectedIndex
            alter_select_du_index = 0
            ' Back to the placeholder line as New offer does, without the invalid-selection message.
            Dim geladen = form_geladen : form_geladen = "" : DiameterComboBox.SelectedIndex = 0 : form_geladen = geladen
        End If
        ' If the user says Yes, the same rebuild as the first-choice branch runs, and ItemGrid is
        ' cleared. If the user says No, the old index is restored. That raises this handler again
        ' with matching indices and a non-zero remembered system, so it does nothing more.
        If test = True Then
            msg = "Damit verlieren Sie alle eingegeben Bauteile. Sind sie Sicher ? "
            test1 = MsgBox(msg, vbYesNo, "Frage")
            If test1 = vbYes Then
                du = sysi(hp_l_system.SelectedIndex).all_du
                Me.DiameterComboBox.Items.Clear()
                DiameterComboBox.Items.Add("--------")
                For i = 0 To Len(du) / 4
                    p1 = (i * 4) + 1
                    msg = Mid(du, p1, 3)
                    If Len(msg) > 0 Then
                        msg = msg & " mm"
                        DiameterComboBox.Items.Add(msg)
                    End If
                Next
                ItemGrid.Rows.Clear()
                alter_select_sys_index = hp_l_system.SelectedIndex
                alter_select_du_index = 0
                ' As in the first-choice branch, form_geladen is blanked only for this one
                ' assignment and then restored to the value it had before.
                Dim geladen = form_geladen : form_geladen = "" : DiameterComboBox.SelectedIndex = 0 : form_geladen = geladen
            Else
                hp_l_system.SelectedIndex = alter_select_sys_index
            End If
        End If
    End Sub

End Class
End Namespace
