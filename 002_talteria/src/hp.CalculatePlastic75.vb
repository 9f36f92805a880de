' Turns the room data and form fields into a priced parts list for an express calculation. After
' zimmer_einlesen runs, the handler checks the shared zimmer array against the level checkboxes
' and the total of abluft_menge values, and stops with a message box if a check fails. Otherwise
' it picks a 130 or 190 variant, loads the matching rows of the preise table into the shared teile
' array, and adds quantities per variant, per room, and per level relative to hp_l_standort_gerat.
' It then rounds two articles up to whole packs. Only after all counts are final does it call
' alternative_elemente, in_gitter and preis_rechnen and put the parts and print tabs at the end of
' hp_Tab.
Partial Public Class hp
    Inherits System.Windows.Forms.Form

    Private Sub hp_b_berechnen_75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_b_berechnen_75.Click
        ' Cleared at the very start, so every run marks the offer as not saved, including runs
        ' that stop at a validation message or a cancelled dialog.
        angebot_gespeichert = False
        ' Called before anything reads zimmer. This handler only reads that array, so every aktiv,
        ' abluft_menge and raum_name value used below is whatever the array holds after this call.
        Call zimmer_einlesen()

        ' Most locals are declared As Object, so the sums, comparisons and multiplications below
        ' are late-bound; for example, anz_zimmer starts as the Integer 0 and takes on the type of
        ' each abluft_menge added to it.
        Dim anz_zimmer As Object
        Dim artikel_34 As object
        Dim moeglich_1 As Object
        Dim moeglich_2 As Object
        Dim moeglich_3 As Object
        Dim moeglich_4 As Object
        Dim moeglich_5 As Object
        Dim moeglich_6 As Object
        Dim moeglich_7 As Object
        Dim moeglich_8 As Object
        Dim nachricht As String
        Dim nachricht_1 As String
        Dim nachricht_2 As Object
        ' menge_ausgleich is the per-room multiplier. It is 2 for a Wohnzimmer (and, in the
        ' distribution loops, for abluft_menge 40), otherwise 1.
        Dim menge_ausgleich As Object
        Dim anzahl_sauger As Object
        Dim anzahl_wk As Object

        Dim alt_gr As object
        Dim ich As object
        Dim a As object
        Dim zi As Object
        Dim I_pk As object
        Dim l As object
        Dim ii As object
        Dim jj As object
        Dim I As Object
        Dim J As Object
        Dim zl As object
        Dim szl As object
        Dim knr As String

        Dim cmd_preis As System.Data.OleDb.OleDbCommand
        Dim dta As System.Data.OleDb.OleDbDataAdapter
        Dim dts As System.Data.DataSet
        Dim dtrow As System.Data.DataRow
        Dim dtablep As System.Data.DataTable
        Dim preis_vorhanden As Object
        Dim artikel_nr As String
        Dim ausschluss As String
        Dim artikel_bez As object
        Dim einzel_preis As Object

        Dim anz_teile_75 As Integer

        ' A first choice of variant from the house area. Val gives 0 for empty or non-numeric
        ' text, so an empty field picks 130, as does any value up to 130; 131 picks 190. The same
        ' choice is made again once validation passes.
        If Val(hp_e_haus_qm.Text) <= 130 Then
            anz_teile_75 = 130
        Else
            anz_teile_75 = 190
        End If


        ' Resets entries 1 to 1000 of the shared teile array, so counts and article numbers from
        ' an earlier run cannot be matched again. bezeichung_3, bezeichung_4, bild and bezeichung
        ' are not reset here; they are overwritten only for entries that the price query fills
        ' below.
        For I = 1 To 1000
            teile(I).anzahl = 0
            teile(I).artikel_nr = ""
            teile(I).bezeichung_1 = ""
            teile(I).bezeichung_2 = ""
            teile(I).e_preis = 0
            teile(I).g_preis = 0
            teile(I).sort_nr = 0
        Next


        ' moeglich_8 is the stop flag: each failed check sets it to True. nachricht_2 keeps only
        ' the last message assigned, so when several checks fail, the dialog shows the latest one.
        moeglich_8 = False
        nachricht = "Berechnung kann nicht durchgeführt werden." & vbCr
        nachricht_1 = "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
        nachricht_2 = ""
        anzahl_sauger = 0
        anzahl_wk = 0
        anz_zimmer = 0

        'Zimmeranzahl zählen


        For a = 1 To 4

            ' Adds abluft_menge over all 4 levels × 8 slots, whether or not the room is active.
            ' The result is therefore a sum of these values, not a count of rooms: active rooms
            ' with 20, 40 and 0 plus an inactive slot holding 20 give 80.
            For zi = 1 To 8
                anz_zimmer = anz_zimmer + zimmer(a, zi).abluft_menge
            Next
        Next

        ' A total above 190 rules out the express calculation altogether. A total between 131 and
        ' 190 is allowed, but later forces the 190 variant.
        If anz_zimmer > 190 Then
            nachricht_2 = "Achtung !! " & vbCr & "Eine Expressberechnung ist leider nicht möglich." & vbCr & vbCr & vbCr & nachricht_1
            moeglich_8 = True


        End If

        'Ebene aktiviert ?
        moeglich_5 = 0
        ' Two flags per level check. moeglich_3 becomes True once an active room is found on any
        ' checked level. moeglich_4 is set back to True before each level and cleared when that
        ' level has an active room, so if it is still True after the loop, a checked level has no
        ' rooms.
        moeglich_6 = 0
        moeglich_7 = 0
        moeglich_1 = 0
        moeglich_2 = 0
        moeglich_3 = False
        moeglich_4 = True

        ' A level is validated only when its checkbox is ticked. Active rooms on an unticked level
        ' are not checked here, but the parts loops further down look only at aktiv, so those
        ' rooms still add parts.
        If hp_p_keller_da.Checked = True Then


            For zi = 1 To 8

                If zimmer(1, zi).aktiv = True Then
                    moeglich_4 = False
                    moeglich_3 = True
                End If
            Next

            If moeglich_4 = True Then
                ' Index 2 of hp_l_bauart_haus only switches the wording from floor names to
                ' numbered levels; the check itself is the same in both branches.
                If hp_l_bauart_haus.SelectedIndex = 2 Then
                    nachricht_2 = "Achtung !! " & vbCr & "Im Ebene 1 wurden keine Zimmer angegeben." & vbCr & "Bitte deaktivieren Sie die Ebene oder prüfen Sie ihre Eingaben"
                Else
                    nachricht_2 = "Achtung !! " & vbCr & "Im Kellergeschoss wurden keine Zimmer angegeben." & vbCr & "Bitte deaktivieren Sie das Geschoss oder prüfen Sie ihre Eingaben"

                End If

                moeglich_8 = True
            End If
        End If


        ' Reset before level 2, so an empty level 1 cannot be hidden by an active room on level 2,
        ' or the other way round.
        moeglich_4 = True
        If hp_p_erd_da.Checked Then


            For zi = 1 To 8

                If zimmer(2, zi).aktiv = True Then
                    moeglich_4 = False
                    moeglich_3 = True
                End If
            Next

            If moeglich_4 = True Then
                If hp_l_bauart_haus.SelectedIndex = 2 Then
                    nachricht_2 = "Achtung !! " & vbCr & "Im Ebene 2 wurden keine Zimmer angegeben." & vbCr & "Bitte deaktivieren Sie die Ebene oder prüfen Sie ihre Eingaben"
                Else
                    nachricht_2 = "Achtung !! " & vbCr & "Im Erdgeschoss wurden keine Zimmer angegeben." & vbCr & "Bitte deaktivieren Sie das Geschoss oder prüfen Sie ihre Eingaben"

                End If

                moeglich_8 = True
            End If

        End If


        ' Same reset before level 3, keeping each level's empty-check independent.
        moeglich_4 = True
        If hp_p_og1_da.Checked Then


            For zi = 1 To 8

                If zimmer(3, zi).aktiv = True Then
                    moeglich_4 = False
                    moeglich_3 = True
                End If
            Next

            If moeglich_4 = True Then
                If hp_l_bauart_haus.SelectedIndex = 2 Then
                    nachricht_2 = "Achtung !! " & vbCr & "Im Ebene 3 wurden keine Zimmer angegeben." & vbCr & "Bitte deaktivieren Sie die Ebene oder prüfen Sie ihre Eingaben"
                Else
                    nachricht_2 = "Achtung !! " & vbCr & "Im Obergeschoss wurden keine Zimmer angegeben." & vbCr & "Bitte deaktivieren Sie das Geschoss oder prüfen Sie ihre Eingaben"

                End If

                moeglich_8 = True
            End If

        End If


        ' Same reset before level 4.
        moeglich_4 = True
        If hp_p_og2_da.Checked Then


            For zi = 1 To 8

                If zimmer(4, zi).aktiv = True Then
                    moeglich_4 = False
                    moeglich_3 = True
                End If
            Next

            If moeglich_4 = True Then
                If hp_l_bauart_haus.SelectedIndex = 2 Then
                    nachricht_2 = "Achtung !! " & vbCr & "Im Ebene 4 wurden keine Zimmer angegeben." & vbCr & "Bitte deaktivieren Sie die Ebene oder prüfen Sie ihre Eingaben"
                Else
                    nachricht_2 = "Achtung !! " & vbCr & "Im Dachgeschoss wurden keine Zimmer angegeben." & vbCr & "Bitte deaktivieren Sie das Geschoss oder prüfen Sie ihre Eingaben"

                End If

                moeglich_8 = True
            End If

        End If


        If moeglich_3 = False Then
            If hp_l_bauart_haus.SelectedIndex = 2 Then
                nachricht_2 = "Keine gültigen Angaben !!" & vbCr & "Bitte aktivieren Sie mind. eine Ebene und wählen mindestens 1 Zimmer aus."
            Else
                nachricht_2 = "Keine gültigen Angaben !!" & vbCr & "Bitte aktivieren Sie mind. ein Geschoss und wählen mindestens 1 Zimmer aus."
            End If

        End If

        ' On any failed check, the last message is shown and the handler ends. teile stays cleared
        ' and nothing is priced or shown.
        If moeglich_8 = True Then
            MsgBox(nachricht_2, MsgBoxStyle.Critical, "Fehlerhafte Eingaben")

        Else


            'für Profi und Luxus Schalldaten frage ausgeben

            If Val(hp_e_haus_qm.Text) <= 130 Then
                ' formweg is a shared string that mirrors the chosen variant. It is set again
                ' below when the abluft total overrides the area choice.
                anz_teile_75 = 130
                formweg = "130"
            Else
                anz_teile_75 = 190
                formweg = "190"

            End If


            ' The abluft total can force the larger variant. Example: an area of 120 gives 130,
            ' but active rooms summing to 150 exceed 130 and switch to 190. Totals above 190 never
            ' get here.
            If anz_teile_75 = 130 And anz_zimmer > 130 Then
                anz_teile_75 = 190
                formweg = "190"
            End If

            ' Only in the profi and luxus modes is formweg_schall preset to "nein" and hp_grech
            ' shown as a modal dialog before the parts are loaded.
            If prg_modus = "profi" Or prg_modus = "luxus" Then
                formweg_schall = "nein"
                ' Centres the dialog over this form. For example, a form 600 high with a dialog
                ' 200 high gives Top = form Top + 300 − 100 = form Top + 200; Left is worked out
                ' the same way from the widths.
                hp_grech.Top = Me.Top + (Me.Height / 2 - hp_grech.Height / 2)
                hp_grech.Left = Me.Left + ((Me.Width / 2) - (hp_grech.Width / 2))
                hp_grech.ShowDialog()
            End If

            ' Checked in every mode, not only after the dialog. Whatever value form_bewegen holds
            ' when this line runs decides whether the calculation continues; "abbruch" ends it
            ' with teile already cleared.
            If form_bewegen = "abbruch" Then
                Exit Sub
            End If

            'alle kunststoffteile in Array "teile" einlesen

            knr = "SELECT * FROM preise where preise_2014 > 0  order by sort_nr"
            ' Because of the query, only rows with a positive preise_2014 are loaded, and they
            ' arrive in sort_nr order, which becomes the order of entries in teile. The connection
            ' is opened explicitly before Fill and closed only after the row loop.
            cmd_preis = New System.Data.OleDb.OleDbCommand(knr, conn)
            dta = New System.Data.OleDb.OleDbDataAdapter(cmd_preis)
            dts = New System.Data.DataSet
            conn.Open()
            dts.Clear()
            dta.Fill(dts, "preise")
            ' Fill named the table "preise". The lookup with "Preise" still finds it, because
            ' DataSet table lookup ignores case when only one table matches.
            dtablep = dts.Tables("Preise")

            I_pk = 0
            einzel_preis = 0

            ' Each row must pass every filter to be kept: a non-zero price, a WAC value that does
            ' not belong to the other variant, and the kunststoff_75 mark. Kept rows are copied
            ' into teile from index 1 upward, with I_pk counting them.
            For Each dtrow In dtablep.Rows


                preis_vorhanden = True
                ' A null price is treated as 0, which the check below then turns into an
                ' exclusion.
                If DBNull.Value.Equals(dtrow.Item("Preise_2014")) Then
                    einzel_preis = 0
                Else
                    einzel_preis = dtrow.Item("Preise_2014")
                End If

                If DBNull.Value.Equals(dtrow.Item("WAC")) Then
                    artikel_34 = ""
                Else
                    artikel_34 = dtrow.Item("WAC")
                End If

                If einzel_preis = 0 Then
                    preis_vorhanden = False
                End If


                ' WAC marks variant-specific rows. With variant 130, rows marked "190" are
                ' dropped, and with 190, rows marked "130" are dropped; rows with an empty or any
                ' other WAC value are kept for both variants.
                If anz_teile_75 = 130 And artikel_34 = "190" Then
                    preis_vorhanden = False
                End If

                If anz_teile_75 = 190 And artikel_34 = "130" Then
                    preis_vorhanden = False
                End If

                If DBNull.Value.Equals(dtrow.Item("kunststoff_75")) Then
                    ausschluss = ""
                Else
                    ausschluss = dtrow.Item("kunststoff_75")
                End If

                ' Only rows whose kunststoff_75 column holds X, in either letter case, are loaded
                ' into teile. Rows already excluded by the price and WAC checks above stay
                ' excluded.
                If UCase(ausschluss) <> "X" Then
                    preis_vorhanden = False
                End If

                If preis_vorhanden = True Then

                    I_pk = I_pk + 1

                    a = dtrow.Item("id")


                    If DBNull.Value.Equals(dtrow.Item("Art_Nr")) Then
                        teile(I_pk).artikel_nr = ""
                    Else
                        ' Art_Nr is trimmed here and upper-cased on the next line, so stored
                        ' padding or lower case still matches the exact upper-case article numbers
                        ' compared in all the loops below.
                        teile(I_pk).artikel_nr = Trim(dtrow.Item("Art_Nr"))
                    End If

                    teile(I_pk).artikel_nr = UCase(teile(I_pk).artikel_nr)

                    If DBNull.Value.Equals(dtrow.Item("bezeichnung_1")) Then
                        teile(I_pk).bezeichung_1 = ""
                    Else
                        teile(I_pk).bezeichung_1 = Trim(dtrow.Item("bezeichnung_1"))
                    End If

                    If DBNull.Value.Equals(dtrow.Item("bezeichnung_2")) Then
                        teile(I_pk).bezeichung_2 = ""
                    Else
                        teile(I_pk).bezeichung_2 = Trim(dtrow.Item("bezeichnung_2"))
                    End If

                    If DBNull.Value.Equals(dtrow.Item("bezeichnung_3")) Then
                        teile(I_pk).bezeichung_3 = ""
                    Else
                        teile(I_pk).bezeichung_3 = Trim(dtrow.Item("bezeichnung_3"))
                    End If


                    If DBNull.Value.Equals(dtrow.Item("bezeichnung_4")) Then
                        teile(I_pk).bezeichung_4 = ""
                    Else
                        teile(I_pk).bezeichung_4 = Trim(dtrow.Item("bezeichnung_4"))
                    End If

                    If DBNull.Value.Equals(dtrow.Item("bild")) Then
                        teile(I_pk).bild = ""
                    Else
                        teile(I_pk).bild = Trim(dtrow.Item("bild"))
                    End If


                    ' An empty image field is replaced by the fixed name "nicht_da", so every
                    ' loaded entry has a non-empty bild value.
                    If teile(I_pk).bild = "" Then
                        teile(I_pk).bild = "nicht_da"
                    End If

                    teile(I_pk).e_preis = einzel_preis


                    ' Joins the four description parts with single spaces and trims only the ends.
                    ' Inner gaps stay: parts "A", "", "B", "" give "A  B".
                    teile(I_pk).bezeichung = Trim(teile(I_pk).bezeichung_1 & " " & teile(I_pk).bezeichung_2 & " " & teile(I_pk).bezeichung_3 & " " & teile(I_pk).bezeichung_4)

                End If

            Next
            conn.Close()
            ' anz_teile holds the number of loaded rows, and every later loop runs from 1 to
            ' anz_teile. An article number that did not pass the filters is simply never matched,
            ' so its quantity is never added anywhere.
            anz_teile = I_pk

            ' Base parts for the 130 variant. These are fixed counts added once per calculation,
            ' no matter which rooms are set.
            If anz_teile_75 = 130 Then

                For I_pk = 1 To anz_teile
                    'draussen,grau, groesse =0

                    'gitter

                    If teile(I_pk).artikel_nr = "200WAC" Then
                        teile(I_pk).anzahl = teile(I_pk).anzahl + 1


                    End If

                    If teile(I_pk).artikel_nr = "125COMPD" Then
                        teile(I_pk).anzahl = teile(I_pk).anzahl + 4
                    End If


                    If teile(I_pk).artikel_nr = "125224TYP4A" Then
                        teile(I_pk).anzahl = teile(I_pk).anzahl + 3
                    End If

                    If teile(I_pk).artikel_nr = "150REDVZL125" Then
                        teile(I_pk).anzahl = teile(I_pk).anzahl + 2
                    End If

                    If teile(I_pk).artikel_nr = "50KSB" Then
                        teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                    End If

                    If teile(I_pk).artikel_nr = "75VLK010W" Then
                        teile(I_pk).anzahl = teile(I_pk).anzahl + 2
                    End If

                Next

            End If

            ' Base parts for the 190 variant, also fixed counts added once.
            If anz_teile_75 = 190 Then

                For I_pk = 1 To anz_teile
                    'draussen,grau, groesse =0



                    If teile(I_pk).artikel_nr = "150COMPD" Then
                        teile(I_pk).anzahl = teile(I_pk).anzahl + 4
                    End If


                    If teile(I_pk).artikel_nr = "150250TYP4A" Then
                        teile(I_pk).anzahl = teile(I_pk).anzahl + 3
                    End If

                    If teile(I_pk).artikel_nr = "50KSB" Then
                        teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                    End If

                    If teile(I_pk).artikel_nr = "75VLK010W" Then
                        teile(I_pk).anzahl = teile(I_pk).anzahl + 2
                    End If

                Next

            End If


            ' Room-driven parts for every active room on all four levels. abluft_menge 0 counts
            ' one sauger and adds a set scaled by menge_ausgleich. A value of 20 counts one wk and
            ' adds one set; 40 counts two wk. Any other value adds nothing.
            For I = 1 To 4  'Ebene

                For J = 1 To 8   'zimmer

                    If zimmer(I, J).aktiv = True Then

                        ' raum_name is compared with "Wohnzimmer" as an exact string. For such a
                        ' room the set is doubled: for example, 2 × 8 = 16 of 75FLEX50WK and 2 × 2
                        ' = 4 of 75LDWK.
                        If zimmer(I, J).abluft_menge = 0 Then
                            anzahl_sauger = anzahl_sauger + 1

                            If zimmer(I, J).raum_name = "Wohnzimmer" Then
                                menge_ausgleich = 2
                            Else
                                menge_ausgleich = 1
                            End If


                            For I_pk = 1 To anz_teile

                                If teile(I_pk).artikel_nr = "75FLEX50WK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 8 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75LDWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 2 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75RSW" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 2 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75VKDWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75UL90WIX125" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "125ULCK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1 * menge_ausgleich
                                End If
                            Next

                        End If

                        ' The set for a room with 20 includes one each of 75VKDWK, 75UL90WIX125,
                        ' 125URHK and 125FILTAB on top of the flex, 75LDWK and 75RSW counts.
                        If zimmer(I, J).abluft_menge = 20 Then
                            anzahl_wk = anzahl_wk + 1

                            For I_pk = 1 To anz_teile
                                If teile(I_pk).artikel_nr = "75FLEX50WK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 8
                                End If
                                If teile(I_pk).artikel_nr = "75LDWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 2
                                End If
                                If teile(I_pk).artikel_nr = "75RSW" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 2
                                End If
                                If teile(I_pk).artikel_nr = "75VKDWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                                End If
                                If teile(I_pk).artikel_nr = "75UL90WIX125" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                                End If
                                If teile(I_pk).artikel_nr = "125URHK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                                End If
                                If teile(I_pk).artikel_nr = "125FILTAB" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                                End If
                            Next


                        End If

                        ' For 40, flex, 75LDWK and 75RSW are twice the counts for 20 (16, 4, 4),
                        ' while 75UL90WIX125, 125URHK and 125FILTAB stay at one each, and no
                        ' 75VKDWK is added in this branch.
                        If zimmer(I, J).abluft_menge = 40 Then
                            anzahl_wk = anzahl_wk + 2

                            For I_pk = 1 To anz_teile
                                If teile(I_pk).artikel_nr = "75FLEX50WK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 16
                                End If
                                If teile(I_pk).artikel_nr = "75LDWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 4
                                End If
                                If teile(I_pk).artikel_nr = "75RSW" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 4
                                End If
                                If teile(I_pk).artikel_nr = "75UL90WIX125" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                                End If
                                If teile(I_pk).artikel_nr = "125URHK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                                End If
                                If teile(I_pk).artikel_nr = "125FILTAB" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                                End If
                            Next


                        End If

                    End If
                Next


            Next

            ' The flag is reused for a second limit: more than 10 wk or more than 10 sauger stops
            ' the calculation. For example, six active rooms with 40 give 12 wk and fail.
            moeglich_8 = False
            If anzahl_wk > 10 Then
                moeglich_8 = True
            End If

            If anzahl_sauger > 10 Then
                moeglich_8 = True
            End If

            If moeglich_8 = True Then
                nachricht_2 = "Achtung !! " & vbCr & "Eine Expressberechnung ist leider nicht möglich." & vbCr & vbCr & vbCr & nachricht_1
                MsgBox(nachricht_2, MsgBoxStyle.Critical, "Fehlerhafte Eingaben")

            Else

                ' Both additions go to 75VKDWK. Since both totals are at most 10 on this path,
                ' neither term is negative. Example: 3 sauger and 4 wk add 7 + 6 = 13.
                For I_pk = 1 To anz_teile
                    If teile(I_pk).artikel_nr = "75VKDWK" Then
                        teile(I_pk).anzahl = teile(I_pk).anzahl + (10 - anzahl_sauger)
                    End If
                    If teile(I_pk).artikel_nr = "75VKDWK" Then
                        teile(I_pk).anzahl = teile(I_pk).anzahl + (10 - anzahl_wk)
                    End If
                Next


                ' Distribution runs for each active room not on the device's own level, with a
                ' distance factor per level. For Kellergeschoss, flex is 3, 6 or 9 per room on
                ' levels 2, 3 and 4. Each room also adds 1 of 75AVWK and 2 of 75LDWK, and all
                ' three counts are multiplied by menge_ausgleich.
                If hp_l_standort_gerat.Text = "Kellergeschoss" Then

                    For I = 1 To 10 'zimmer für ebene 2
                        If zimmer(2, I).aktiv = True Then

                            ' Here menge_ausgleich becomes 2 for abluft_menge 40 and also for a
                            ' Wohnzimmer. Example: a Wohnzimmer on level 4 adds 9 × 2 = 18 flex, 2
                            ' of 75AVWK and 4 of 75LDWK.
                            If zimmer(2, I).abluft_menge = 40 Then
                                menge_ausgleich = 2
                            Else
                                menge_ausgleich = 1
                            End If

                            If zimmer(2, I).raum_name = "Wohnzimmer" Then
                                menge_ausgleich = 2
                            End If

                            For I_pk = 1 To anz_teile

                                If teile(I_pk).artikel_nr = "75FLEX50WK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 3 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75AVWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75LDWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 2 * menge_ausgleich
                                End If
                            Next
                        End If
                    Next

                    For I = 1 To 10 'zimmer für ebene 3
                        If zimmer(3, I).aktiv = True Then
                            If zimmer(3, I).abluft_menge = 40 Then
                                menge_ausgleich = 2
                            Else
                                menge_ausgleich = 1
                            End If

                            If zimmer(3, I).raum_name = "Wohnzimmer" Then
                                menge_ausgleich = 2
                            End If

                            For I_pk = 1 To anz_teile

                                If teile(I_pk).artikel_nr = "75FLEX50WK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 6 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75AVWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75LDWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 2 * menge_ausgleich
                                End If
                            Next
                        End If
                    Next

                    For I = 1 To 10 'zimmer für ebene 4
                        If zimmer(4, I).aktiv = True Then
                            If zimmer(4, I).abluft_menge = 40 Then
                                menge_ausgleich = 2
                            Else
                                menge_ausgleich = 1
                            End If

                            If zimmer(4, I).raum_name = "Wohnzimmer" Then
                                menge_ausgleich = 2
                            End If

                            For I_pk = 1 To anz_teile

                                If teile(I_pk).artikel_nr = "75FLEX50WK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 9 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75AVWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75LDWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 2 * menge_ausgleich
                                End If
                            Next
                        End If
                    Next

                End If

                ' For Erdgeschoss, the flex factors are 3 for level 1, 3 for level 3 and 6 for
                ' level 4. Level 2 rooms add no distribution parts.
                If hp_l_standort_gerat.Text = "Erdgeschoss" Then

                    For I = 1 To 10 'zimmer für ebene 1
                        If zimmer(1, I).aktiv = True Then

                            If zimmer(1, I).abluft_menge = 40 Then
                                menge_ausgleich = 2
                            Else
                                menge_ausgleich = 1
                            End If

                            If zimmer(1, I).raum_name = "Wohnzimmer" Then
                                menge_ausgleich = 2
                            End If

                            For I_pk = 1 To anz_teile

                                If teile(I_pk).artikel_nr = "75FLEX50WK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 3 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75AVWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75LDWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 2 * menge_ausgleich
                                End If
                            Next
                        End If
                    Next

                    For I = 1 To 10 'zimmer für ebene 3
                        If zimmer(3, I).aktiv = True Then
                            If zimmer(3, I).abluft_menge = 40 Then
                                menge_ausgleich = 2
                            Else
                                menge_ausgleich = 1
                            End If

                            If zimmer(3, I).raum_name = "Wohnzimmer" Then
                                menge_ausgleich = 2
                            End If

                            For I_pk = 1 To anz_teile

                                If teile(I_pk).artikel_nr = "75FLEX50WK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 3 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75AVWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75LDWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 2 * menge_ausgleich
                                End If
                            Next
                        End If
                    Next

                    For I = 1 To 10 'zimmer für ebene 4
                        If zimmer(4, I).aktiv = True Then
                            If zimmer(4, I).abluft_menge = 40 Then
                                menge_ausgleich = 2
                            Else
                                menge_ausgleich = 1
                            End If

                            If zimmer(4, I).raum_name = "Wohnzimmer" Then
                                menge_ausgleich = 2
                            End If

                            For I_pk = 1 To anz_teile

                                If teile(I_pk).artikel_nr = "75FLEX50WK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 6 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75AVWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75LDWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 2 * menge_ausgleich
                                End If
                            Next
                        End If
                    Next

                End If

                ' For Dachgeschoss, the flex factors are 9 for level 1, 6 for level 2 and 3 for
                ' level 3. Level 4 rooms add no distribution parts. The locations "Rohr als Muffe"
                ' and "Wohnung" get no distribution parts at all.
                If hp_l_standort_gerat.Text = "Dachgeschoss" Then

                    For I = 1 To 10 'zimmer für ebene 1
                        If zimmer(1, I).aktiv = True Then

                            If zimmer(1, I).abluft_menge = 40 Then
                                menge_ausgleich = 2
                            Else
                                menge_ausgleich = 1
                            End If

                            If zimmer(1, I).raum_name = "Wohnzimmer" Then
                                menge_ausgleich = 2
                            End If

                            For I_pk = 1 To anz_teile

                                If teile(I_pk).artikel_nr = "75FLEX50WK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 9 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75AVWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75LDWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 2 * menge_ausgleich
                                End If
                            Next
                        End If
                    Next

                    For I = 1 To 10 'zimmer für ebene 2
                        If zimmer(2, I).aktiv = True Then

                            If zimmer(2, I).abluft_menge = 40 Then
                                menge_ausgleich = 2
                            Else
                                menge_ausgleich = 1
                            End If

                            If zimmer(2, I).raum_name = "Wohnzimmer" Then
                                menge_ausgleich = 2
                            End If

                            For I_pk = 1 To anz_teile

                                If teile(I_pk).artikel_nr = "75FLEX50WK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 6 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75AVWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75LDWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 2 * menge_ausgleich
                                End If
                            Next
                        End If
                    Next

                    For I = 1 To 10 'zimmer für ebene 3
                        If zimmer(3, I).aktiv = True Then
                            If zimmer(3, I).abluft_menge = 40 Then
                                menge_ausgleich = 2
                            Else
                                menge_ausgleich = 1
                            End If

                            If zimmer(3, I).raum_name = "Wohnzimmer" Then
                                menge_ausgleich = 2
                            End If

                            For I_pk = 1 To anz_teile

                                If teile(I_pk).artikel_nr = "75FLEX50WK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 3 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75AVWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 1 * menge_ausgleich
                                End If
                                If teile(I_pk).artikel_nr = "75LDWK" Then
                                    teile(I_pk).anzahl = teile(I_pk).anzahl + 2 * menge_ausgleich
                                End If
                            Next
                        End If
                    Next

                End If

                ' Fittings tied to the device location and variant follow. For Kellergeschoss,
                ' both variants add the same three articles in the same counts.
                If hp_l_standort_gerat.Text = "Kellergeschoss" Then

                    If anz_teile_75 = 130 Then

                        For I_pk = 1 To anz_teile
                            'Grauteile Z
                            'Z.B. 75draussen, weisss,YH 75cm wen entlueftung vom Gerät
                            'als Wand
                            If teile(I_pk).artikel_nr = "200LD001" Then
                                teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                            End If


                            If teile(I_pk).artikel_nr = "200LE008" Then
                                teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                            End If

                            If teile(I_pk).artikel_nr = "200REVIX150" Then
                                teile(I_pk).anzahl = teile(I_pk).anzahl + 2
                            End If

                        Next

                    End If

                    If anz_teile_75 = 190 Then

                        For I_pk = 1 To anz_teile
                            'Grauteile Z
                            'Z.B. 75draussen, weisss,YH 75cm wen entlueftung vom Gerät
                            'als Wand
                            If teile(I_pk).artikel_nr = "200LD001" Then
                                teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                            End If


                            If teile(I_pk).artikel_nr = "200LE008" Then
                                teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                            End If

                            If teile(I_pk).artikel_nr = "200REVIX150" Then
                                teile(I_pk).anzahl = teile(I_pk).anzahl + 2
                            End If

                        Next

                    End If

                End If

                ' "Rohr als Muffe" adds fittings only for the 130 variant; with 190, nothing is
                ' added for this location.
                If hp_l_standort_gerat.Text = "Rohr als Muffe" Then

                    If anz_teile_75 = 130 Then

                        For I_pk = 1 To anz_teile
                            'Grauteile
                            If teile(I_pk).artikel_nr = "150COMPD" Then
                                teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                                'Z.B. 75draussen, weisss,YH 75cm wen entlueftung vom Gerät
                                'als Wand
                            End If

                            If teile(I_pk).artikel_nr = "200REDVZL125" Then
                                teile(I_pk).anzahl = teile(I_pk).anzahl + 2
                            End If


                        Next

                    End If
                End If

                ' Erdgeschoss adds one 125LG001 for the 130 variant and two 200LG002 for 190.
                If hp_l_standort_gerat.Text = "Erdgeschoss" Then

                    If anz_teile_75 = 130 Then

                        For I_pk = 1 To anz_teile
                            'Grauteile
                            If teile(I_pk).artikel_nr = "125LG001" Then
                                teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                                'Z.B. 75draussen, weisss,YH 75cm wen entlueftung vom Gerät
                                'als Wand
                            End If


                        Next

                    End If

                    If anz_teile_75 = 190 Then

                        For I_pk = 1 To anz_teile
                            'Grauteile
                            If teile(I_pk).artikel_nr = "200LG002" Then
                                teile(I_pk).anzahl = teile(I_pk).anzahl + 2
                                'Z.B. 75draussen, weisss,YH 75cm wen entlueftung vom Gerät
                                'als Wand
                            End If


                        Next

                    End If

                End If

                ' Dachgeschoss adds one 125LG001 for 130; for 190 it adds one 200LG002 and one
                ' 200DDF003.
                If hp_l_standort_gerat.Text = "Dachgeschoss" Then

                    If anz_teile_75 = 130 Then

                        For I_pk = 1 To anz_teile
                            'Grauteile Z
                            'Z.B. 75draussen, weisss,YH 75cm wen entlueftung vom Gerät
                            'als Wand
                            If teile(I_pk).artikel_nr = "125LG001" Then
                                teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                            End If

                        Next

                    End If

                    If anz_teile_75 = 190 Then

                        For I_pk = 1 To anz_teile
                            'Grauteile Z
                            'Z.B. 75draussen, weisss,YH 75cm wen entlueftung vom Gerät
                            'als Wand
                            If teile(I_pk).artikel_nr = "200LG002" Then
                                teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                            End If


                            If teile(I_pk).artikel_nr = "200DDF003" Then
                                teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                            End If

                        Next

                    End If

                End If

                ' Wohnung adds one 125LG001 for 130 and one 200LG002 for 190.
                If hp_l_standort_gerat.Text = "Wohnung" Then

                    If anz_teile_75 = 130 Then

                        For I_pk = 1 To anz_teile
                            'Grauteile Z
                            'Z.B. 75draussen, weisss,YH 75cm wen entlueftung vom Gerät
                            'als Wand
                            If teile(I_pk).artikel_nr = "125LG001" Then
                                teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                            End If


                        Next

                    End If

                    If anz_teile_75 = 190 Then

                        For I_pk = 1 To anz_teile
                            'Grauteile Z
                            'Z.B. 75draussen, weisss,YH 75cm wen entlueftung vom Gerät
                            'als Wand
                            If teile(I_pk).artikel_nr = "200LG002" Then
                                teile(I_pk).anzahl = teile(I_pk).anzahl + 1
                            End If


                        Next

                    End If

                End If
                ' Converts two piece counts into whole packs by rounding up. This must run after
                ' all additions, because anything added later would be counted in pieces, not
                ' packs. A count of 0 is left unchanged.
                For I_pk = 1 To anz_teile

                    If teile(I_pk).artikel_nr = "75FLEX50WK" Then
                        ich = teile(I_pk).anzahl
                        If ich > 0 Then
                            ' Example for packs of 50: 123 pieces give Int(2.46) = 2 with a
                            ' remainder of 23, so 3 packs; exactly 100 gives 2 with no remainder,
                            ' so 2 packs.
                            ii = Int(ich / 50)
                            jj = ich - (ii * 50)
                            If jj > 0 Then
                                ii = ii + 1
                            End If

                            teile(I_pk).anzahl = ii
                        End If
                    End If
                    If teile(I_pk).artikel_nr = "125FILTAB" Then
                        ich = teile(I_pk).anzahl
                        If ich > 0 Then
                            ' The same rounding with packs of 5: 7 gives Int(1.4) = 1 with a
                            ' remainder of 2, so 2 packs; 5 gives exactly 1.
                            ii = Int(ich / 5)
                            jj = ich - (ii * 5)
                            If jj > 0 Then
                                ii = ii + 1
                            End If

                            teile(I_pk).anzahl = ii
                        End If
                    End If

                Next

                ' The follow-up calls run only after every quantity in teile is final.
                ' alternative_elemente gets the chosen variant as a string, and in_gitter("neu")
                ' and preis_rechnen run after it in that order.
                If anz_teile_75 = 130 Then
                    alternative_elemente("130")

                Else
                    alternative_elemente("190")
                End If

                in_gitter("neu")
                preis_rechnen()
                ' Val gives 0 for empty or non-numeric text, so the hint is shown only when
                ' hp_e_wohneinheiten holds a non-zero number.
                If Val(hp_e_wohneinheiten.Text) = 0 Then
                    hp_a_hinweis_wohneinheit.Visible = False
                Else
                    hp_a_hinweis_wohneinheit.Visible = True
                End If


                ' Removing and re-adding the two pages moves them to the end of hp_Tab in this
                ' order. SelectedIndex 2 then selects tabi_3_bauteile when exactly two other pages
                ' come before them.
                hp_Tab.TabPages.Remove(tabi_3_bauteile)
                hp_Tab.TabPages.Remove(tabi_4_drucken)
                hp_Tab.TabPages.Add(tabi_3_bauteile)
                hp_Tab.TabPages.Add(tabi_4_drucken)
                hp_Tab.SelectedIndex = 2

            End If
        End If

    End Sub

End Class
