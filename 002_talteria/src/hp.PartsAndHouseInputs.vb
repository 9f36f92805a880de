' Partial form code that adjusts the shared parts list and handles the offer form's input events.
' alternative_elemente changes quantities in the teile array (indexes 1 to anz_teile) from
' prg_modus, typi and the alternative settings. Selecting a grid row shows that part's picture,
' descriptions and position number. The discount box is filtered key by key, checked against a
' limit when it loses focus, and then preis_rechnen runs. Edits to the house inputs set
' angebot_gespeichert to False and remove the parts and print tab pages.
Option Strict Off
Option Explicit On
Partial Public Class hp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' typi is compared both with numbers (130) and with strings ("130"); under Option Strict Off
    ''' both forms match when typi is "130" or "190". Every increment below adds to the current
    ''' anzahl, so calling this twice on the same list adds the extras twice.
    ''' </summary>
    Sub alternative_elemente(ByVal typi As String)
        Dim i, i2 As Object
        Dim check_ofen As String
        If prg_modus = "profi" Then
            hp_b_extra_teile.Visible = True
        Else
            hp_b_extra_teile.Visible = False
        End If
        ' Rounds fractional quantities of this part up to a whole number: 2.3 gives Int 2, which
        ' differs, so it becomes 3; an exact 4 stays 4. The next loop does the same for 150COMPD.
        For i2 = 1 To anz_teile
            If teile(i2).artikel_nr = "125COMPD" Then
                If Int(teile(i2).anzahl) <> teile(i2).anzahl Then
                    teile(i2).anzahl = Int(teile(i2).anzahl) + 1
                End If
            End If
        Next i2
        For i2 = 1 To anz_teile
            If teile(i2).artikel_nr = "150COMPD" Then
                If Int(teile(i2).anzahl) <> teile(i2).anzahl Then
                    teile(i2).anzahl = Int(teile(i2).anzahl) + 1
                End If
            End If
        Next i2
        ' Basic mode forces the insulated pipe and heating options to "nein", so the blocks that
        ' add those parts further down do nothing in this mode.
        If prg_modus = "basic" Then
            alternative.rohr_iso = "nein"
            alternative.heizen = "nein"
            If typi = 130 Then alternative.ofen = "200 WAC"
            If typi = 190 Then alternative.ofen = "350 WAC"
        End If
        ' In luxus and profi mode only typi 130 sets the oven; for 190 the oven already held in
        ' alternative.ofen is kept.
        If prg_modus = "luxus" Or prg_modus = "profi" Then
            If typi = 130 Then alternative.ofen = "200 WAC"
        End If
        ' Turns the oven name into its article number by dropping the space, so "350 WAC" becomes
        ' "350WAC". Names other than these four match none of them.
        check_ofen = ""
        If alternative.ofen = "200 WAC" Then check_ofen = "200WAC"
        If alternative.ofen = "430 WAC" Then check_ofen = "430WAC"
        If alternative.ofen = "350 WAC" Then check_ofen = "350WAC"
        If alternative.ofen = "351 WAC" Then check_ofen = "351WAC"
        ' A 350 WAC oven outside basic mode adds 4 of 355SAAP160. A 351 WAC oven adds 1 of
        ' 200COMPD and 4 of 200REDVZL150.
        For i = 1 To anz_teile
            If check_ofen = "350WAC" And prg_modus <> "basic" Then
                If teile(i).artikel_nr = "355SAAP160" Then
                    teile(i).anzahl = teile(i).anzahl + 4
                End If
            End If
            If check_ofen = "351WAC" Then
                If teile(i).artikel_nr = "200COMPD" Then
                    teile(i).anzahl = teile(i).anzahl + 1
                End If
                If teile(i).artikel_nr = "200REDVZL150" Then
                    teile(i).anzahl = teile(i).anzahl + 4
                End If
            End If
            ' The oven part is set, not incremented, so its quantity ends at 1 whatever it held
            ' before.
            If teile(i).artikel_nr = check_ofen Then
                teile(i).anzahl = 1
            End If
        Next i
        ' L-Rohr isoliert
        If typi = "130" Then
            If alternative.rohr_iso = "ja" Then
                For i = 1 To anz_teile
                    If teile(i).artikel_nr = "125155LWK" Then
                        teile(i).anzahl = teile(i).anzahl + 8
                    End If
                    If teile(i).artikel_nr = "125155B90WK" Then
                        teile(i).anzahl = teile(i).anzahl + 4
                    End If
                    If teile(i).artikel_nr = "125155STMWK" Then
                        teile(i).anzahl = teile(i).anzahl + 12
                    End If
                Next i
            End If
            For i = 1 To anz_teile
            Next i
        End If
        If typi = "190" Then
            If alternative.rohr_iso = "ja" Then
                For i = 1 To anz_teile
                    If teile(i).artikel_nr = "150180LWK" Then
                        teile(i).anzahl = teile(i).anzahl + 8
                    End If
                    If teile(i).artikel_nr = "150180B90WK" Then
                        teile(i).anzahl = teile(i).anzahl + 4
                    End If
                    If teile(i).artikel_nr = "150180STMWK" Then
                        teile(i).anzahl = teile(i).anzahl + 12
                    End If
                Next i
            Else
                For i = 1 To anz_teile
                Next i
            End If
        End If
        ' The heating option adds one heating part: 200EHR for typi 130, 300EHR for typi 190.
        If typi = "130" Then
            For i = 1 To anz_teile
                If alternative.heizen = "ja" Then
                    If teile(i).artikel_nr = "200EHR" Then
                        teile(i).anzahl = teile(i).anzahl + 1
                    End If
                End If

            Next i
        End If
        If typi = "190" Then
            For i = 1 To anz_teile
                If alternative.heizen = "ja" Then
                    If teile(i).artikel_nr = "300EHR" Then
                        teile(i).anzahl = teile(i).anzahl + 1
                    End If
                End If

            Next i
        End If
    End Sub

    Private Sub gg_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gg.SelectionChanged
        Dim file_bild As String
        Dim exit_bildschirm As String
        Dim zeile, spalte, i As Object
        Dim datei_bild As String
        If gg.CurrentCell Is Nothing Then Exit Sub
        zeile = gg.CurrentCell.RowIndex
        ' Column 5 of the grid row holds the index into teile, not a display value.
        i = gg.Rows(zeile).Cells(5).Value
        file_bild = LCase(teile(i).bild)

        If Len(file_bild) = 0 Then Exit Sub
        ' A name that starts with a digit gets the prefix "b_": "3abc" becomes "b_3abc". Other
        ' names are used as they are, in lower case.
        exit_bildschirm = my_Left(file_bild, 1)
        If exit_bildschirm = "0" Then file_bild = "b_" & file_bild
        If exit_bildschirm = "1" Then file_bild = "b_" & file_bild
        If exit_bildschirm = "2" Then file_bild = "b_" & file_bild
        If exit_bildschirm = "3" Then file_bild = "b_" & file_bild
        If exit_bildschirm = "4" Then file_bild = "b_" & file_bild
        If exit_bildschirm = "5" Then file_bild = "b_" & file_bild
        If exit_bildschirm = "6" Then file_bild = "b_" & file_bild
        If exit_bildschirm = "7" Then file_bild = "b_" & file_bild
        If exit_bildschirm = "8" Then file_bild = "b_" & file_bild
        If exit_bildschirm = "9" Then file_bild = "b_" & file_bild

        ' Because spalte is set to False just here, the picture is taken from the embedded
        ' resources by name, and a missing resource shows "nicht_da" instead.
        spalte = False
        datei_bild = Application.StartupPath & "\bilder\" & file_bild
        If spalte = True Then
            Dim datei_exist As Boolean
            datei_exist = My.Computer.FileSystem.FileExists(datei_bild)
            If datei_exist = True Then
                bildbox.Image = New System.Drawing.Bitmap(datei_bild)
            Else
                bildbox.Image = My.Resources.ResourceManager.GetObject("nicht_da")
            End If
        Else
            bildbox.Visible = True
            pic_lupe_teile.Visible = True
            bildbox.Image = My.Resources.ResourceManager.GetObject(file_bild)
            If bildbox.Image Is Nothing Then
                bildbox.Image = My.Resources.ResourceManager.GetObject("nicht_da")
            End If
        End If

        hp_a_beschreibung_1.Text = teile(i).bezeichung_1
        hp_a_beschreibung_2.Text = teile(i).bezeichung_2
        hp_a_beschreibung_3.Text = teile(i).bezeichung_3
        hp_a_beschreibung_4.Text = teile(i).bezeichung_4
        ' The position label and its value are shown only when the part has a pos_nr; otherwise
        ' both are hidden and the text is cleared.
        If Len(teile(i).pos_nr) > 0 Then
            hp_a_pos_nr.Visible = True
            hp_a_pos_nr_ausgabe.Visible = True
            hp_a_pos_nr_ausgabe.Text = teile(i).pos_nr
        Else
            hp_a_pos_nr.Visible = False
            hp_a_pos_nr_ausgabe.Visible = False
            hp_a_pos_nr_ausgabe.Text = ""
        End If
        exit_bildschirm = 1
    End Sub

    ''' <summary>
    ''' Digits and backspace pass. A comma becomes a period and a period is allowed once. Enter
    ''' recalculates the price, and any other key is suppressed by setting KeyChar to Chr(0).
    ''' </summary>
    Private Sub hp_e_rabatt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_e_rabatt.KeyPress

        Dim zeichen As Object
        Dim akt_text As String
        akt_text = hp_e_rabatt.Text
        zeichen = Convert.ToString(e.KeyChar)


        ' Überprüfe, ob das gedrückte Zeichen eine Zahl oder sonstiges Steuerzeichen ist.
        If CStr(zeichen) < "0" Or CStr(zeichen) > "9" Then
            ' Das Zeichen ist keine Zahl !
            If zeichen = Chr(8) Then
                ' 8 = Backspace. Das Zeichen wird nicht unterdrückt.

            ElseIf CStr(zeichen) = "," Then
                ' Only the text before the key is checked, so a second separator is blocked
                ' whichever of comma or period is typed.
                If InStr(akt_text, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)  ' Zeichen unterdrücken
                Else
                    e.KeyChar = Convert.ToChar(46)  ' Komma durch Punkt ersetzen
                End If
            ElseIf CStr(zeichen) = "." Then
                If InStr(akt_text, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)  ' Zeichen unterdrücken
                End If

            ElseIf zeichen = Chr(13) Then
                preis_rechnen()
            Else
                e.KeyChar = Convert.ToChar(0)  ' Zeichen unterdrücken

            End If
        Else
            ' The test uses the text before the new digit, so digits are refused once the value is
            ' already 99 or more. Smaller entries are limited on LostFocus.
            If Val(hp_e_rabatt.Text) >= 99 Then
                e.KeyChar = Convert.ToChar(0)
            End If
        End If

    End Sub

    Private Sub hp_e_rabatt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_e_rabatt.LostFocus
        Dim hinweis As Object
        Dim rabatt_max As Object
        ' The effective limit is the smaller of rabatt_luft from grund.dat and 90. For example,
        ' with rabatt_luft 30, an entry of 35 is refused and cleared, and so is 95 with
        ' rabatt_luft 100.
        rabatt_max = Val(my_ini_lesen("grund.dat", "rabatt", "rabatt_luft"))
        If Val(hp_e_rabatt.Text) > rabatt_max Or Val(hp_e_rabatt.Text) > 90 Then
            hinweis = "Der angebenene Rabatt überschreiten den max. Rabatt." & Chr(13) & "Die Eingabe wird gelöscht."
            MsgBox(hinweis, MsgBoxStyle.Exclamation, "Hinweis")
            ' A rejected value is cleared, and the price is worked out without it.
            hp_e_rabatt.Text = ""
        End If
        ' Runs for both accepted and cleared entries, so the price always reflects what is left in
        ' the box.
        preis_rechnen()
    End Sub


    Private Sub hp_6_b_kunden_db_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_b_kunden_db_load.Click
        Dim dx, dy As Object
        ' Scales the dialog by the form's size relative to 940×720. A form 1880 wide gives dx 2
        ' and a dialog 1260 wide, which is then centred on the form.
        dx = Me.Width / 940
        dy = Me.Height / 720
        hp_kunden_db.Width = 630 * dx
        hp_kunden_db.Height = 560 * dy
        hp_kunden_db.Top = Me.Top + (Me.Height / 2 - hp_kunden_db.Height / 2)
        hp_kunden_db.Left = Me.Left + (Me.Width / 2) - (hp_kunden_db.Width / 2)
        ' datenbank_aufruf is shared state set just before the modal dialog opens.
        datenbank_aufruf = "kunde suchen"
        hp_kunden_db.ShowDialog()
    End Sub

    Private Sub tabi_4_drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabi_4_drucken.Click

    End Sub

    Private Sub hp_6_b_drucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_b_drucken.Click
        ' The price is recalculated before the print dialog opens, so that dialog starts from
        ' current values.
        preis_rechnen()
        hp_druck.Top = Me.Top + (Me.Height / 2 - hp_druck.Height / 2)
        hp_druck.Left = Me.Left + (Me.Width / 2) - (hp_druck.Width / 2)
        hp_druck.ShowDialog()
    End Sub

    Private Sub hp_b_weiter_bauteile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_b_weiter_bauteile.Click
        Dim jahr, monat, tag, auftrags_nr, kurzzeichen, zeit As String
        ' Offers ("ang") jump to tab index 3, and anything else jumps to index 1.
        If angebots_art = "ang" Then
            hp_Tab.SelectedIndex = 3
        Else
            hp_Tab.SelectedIndex = 1
        End If
        auftrags_nr = hp_6_wert_auftrags_nr.Text
        ' An order number is made only when the field is blank, so an existing one is kept. Its
        ' format is year-month-day, the user's initials from grund.dat, then HH:MM. The month is
        ' padded to two digits, the day is not, and an 8-character TimeString is cut to its first
        ' 5 characters.
        If Len(Trim(auftrags_nr)) = 0 Then
            jahr = DateTime.Now.Year
            monat = DateTime.Now.Month
            If Len(monat) = 1 Then monat = "0" & monat
            tag = DateTime.Now.Day
            zeit = TimeString
            If Len(zeit) = 8 Then zeit = Mid(zeit, 1, 5)
            kurzzeichen = my_ini_lesen("grund.dat", "Benutzer", "kurzzeichen")
            auftrags_nr = jahr & "-" & monat & "-" & tag & " " & kurzzeichen & " " & zeit
            hp_6_wert_auftrags_nr.Text = auftrags_nr
        End If
    End Sub

    Private Sub hp_e_haus_qm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_e_haus_qm.TextChanged
        ' Any change to the floor area marks the offer unsaved and takes away the parts and print
        ' tabs. The unit and location handlers below do the same.
        angebot_gespeichert = False
        hp_Tab.TabPages.Remove(tabi_3_bauteile)
        hp_Tab.TabPages.Remove(tabi_4_drucken)
    End Sub

    Private Sub hp_e_wohneinheiten_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_e_wohneinheiten.LostFocus

    End Sub

    Private Sub hp_e_wohneinheiten_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_e_wohneinheiten.TextChanged
        angebot_gespeichert = False
        hp_Tab.TabPages.Remove(tabi_3_bauteile)
        hp_Tab.TabPages.Remove(tabi_4_drucken)
        ' The unit hint is shown for any positive number of units; non-numeric text gives 0 and
        ' hides it.
        If Val(hp_e_wohneinheiten.Text) > 0 Then
            hp_a_hinweis_wohneinheit.Visible = True
        Else
            hp_a_hinweis_wohneinheit.Visible = False
        End If
    End Sub

    Private Sub hp_l_standort_gerat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_l_standort_gerat.SelectedIndexChanged
        angebot_gespeichert = False
        hp_Tab.TabPages.Remove(tabi_3_bauteile)
        hp_Tab.TabPages.Remove(tabi_4_drucken)
    End Sub

    Private Sub tabi_1_grund_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabi_1_grund.Click

    End Sub
End Class
