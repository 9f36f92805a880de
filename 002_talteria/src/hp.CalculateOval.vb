' Builds the parts list for an offer from the rooms entered on this form, then prices it and
' brings the result tabs forward. The Click handler first checks the room input for each ticked
' level and stops with a single message box on any error. It then picks duct form 130 or 190 from
' the house area and the summed abluft_menge, and loads the parts flagged in the oval column from
' the preise table through the shared connection conn into teile. Quantities are added rule by
' rule, and the grille and filter pack sizes are rounded last. Only then do alternative_elemente,
' in_gitter and preis_rechnen run. The handler reads and writes shared state: zimmer, teile,
' anz_teile, formweg, formweg_schall and form_bewegen.
Imports System.Data.OleDb

Partial Public Class hp
    Inherits System.Windows.Forms.Form

    Private Sub hp_b_berechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_b_berechnen.Click
        ' The counters are declared As Object, so sums and comparisons on them are late-bound. A
        ' value such as i5 only compares equal to 1 or 3 after the late-bound additions.
        Dim ai, i, e1, i1, i2, i4, i5, a, l, wmueheinheiten, err, ok, ausgabe_geschoss, anz As Object
        Dim err_ausgabe, err_hinweis As String

        ' The flag is cleared before any validation, so even a calculation rejected below leaves
        ' it False.
        angebot_gespeichert = False

        ' Called before anything reads zimmer. Every later step works on the zimmer(level 1..4,
        ' slot 1..8) array.
        zimmer_einlesen()

        Dim leiste_form As Integer

        If Val(hp_e_haus_qm.Text) <= 130 Then
            leiste_form = 130
        Else
            leiste_form = 190
        End If

        ' Quantities must start at zero because every rule below adds to anzahl with +. Fields not
        ' cleared here (bezeichung_3/4, bild, bezeichung) are overwritten for every row loaded
        ' later.
        For e1 = 1 To 1000
            teile(e1).anzahl = 0
            teile(e1).artikel_nr = ""
            teile(e1).bezeichung_1 = ""
            teile(e1).bezeichung_2 = ""
            teile(e1).e_preis = 0
            teile(e1).g_preis = 0
            teile(e1).sort_nr = 0
        Next e1

        err = False
        err_ausgabe = "Berechnung kann nicht durchgeführt werden." & Chr(13)
        err_hinweis = "Bitte wenden Sie sich für die Angebotserstellung ans Werk"

        ausgabe_geschoss = ""
        l = 0

        ' Adds abluft_menge over all 32 slots without checking aktiv or the level checkboxes.
        For i = 1 To 4
            For i2 = 1 To 8
                l = l + zimmer(i, i2).abluft_menge
            Next i2
        Next i

        ' A total above 190 rejects the calculation. This also caps l for the form choice further
        ' down, so l never exceeds 190 there.
        If l > 190 Then
            ausgabe_geschoss = "Achtung !! " & Chr(13) & "Eine Expressberechnung ist leider nicht möglich." & Chr(13) & Chr(13) & Chr(13) & err_hinweis
            err = True
        End If

        Dim nr_keller, nr_erd, nr_og1, nr_og2, anzahl_geschosse As Object

        anzahl_geschosse = 0
        nr_keller = 0
        nr_erd = 0
        nr_og1 = 0
        nr_og2 = 0
        ok = False

        Dim ebene_ok As Object
        ' ebene_ok stays True only while no active room has been found on the level being checked.
        ' It is reset to True before each following level.
        ebene_ok = True

        Dim anz_schlaf_kinderzimmer As Object

        anz_schlaf_kinderzimmer = 0

        ' Only ticked levels are validated. A ticked level with no active room is an error.
        ' Schlafzimmer and Kinderzimmer are counted here for the insulation hose rule near the
        ' end, so rooms on unticked levels never reach that count.
        If hp_p_keller_da.Checked = True Then

            For i = 1 To 8
                If zimmer(1, i).aktiv = True Then
                    ebene_ok = False
                    ok = True
                    If zimmer(1, i).raum_name = "Schlafzimmer" Then
                        anz_schlaf_kinderzimmer += 1
                    End If
                    If zimmer(1, i).raum_name = "Kinderzimmer" Then
                        anz_schlaf_kinderzimmer += 1
                    End If
                End If
            Next i

            If ebene_ok = True Then
                ' SelectedIndex 2 switches the wording from "Geschoss" to numbered "Ebene". The
                ' check itself is the same either way.
                If hp_l_bauart_haus.SelectedIndex = 2 Then
                    ausgabe_geschoss = "Achtung !! " & Chr(13) & "Im Ebene 1 wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie die Ebene oder prüfen Sie ihre Eingaben"
                Else
                    ausgabe_geschoss = "Achtung !! " & Chr(13) & "Im Kellergeschoss wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie das Geschoss oder prüfen Sie ihre Eingaben"
                End If

                err = True
            End If

        End If
        ' Reset so the next level is judged only on its own rooms.
        ebene_ok = True

        If hp_p_erd_da.Checked = True Then

            For i = 1 To 8
                If zimmer(2, i).aktiv = True Then
                    ebene_ok = False
                    ok = True
                    If zimmer(2, i).raum_name = "Schlafzimmer" Then
                        anz_schlaf_kinderzimmer += 1
                    End If
                    If zimmer(2, i).raum_name = "Kinderzimmer" Then
                        anz_schlaf_kinderzimmer += 1
                    End If
                End If
            Next i

            If ebene_ok = True Then
                If hp_l_bauart_haus.SelectedIndex = 2 Then
                    ausgabe_geschoss = "Achtung !! " & Chr(13) & "Im Ebene 2 wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie die Ebene oder prüfen Sie ihre Eingaben"
                Else
                    ausgabe_geschoss = "Achtung !! " & Chr(13) & "Im Erdgeschoss wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie das Geschoss oder prüfen Sie ihre Eingaben"
                End If

                err = True
            End If

        End If
        ebene_ok = True

        If hp_p_og1_da.Checked = True Then
            For i = 1 To 8
                If zimmer(3, i).aktiv = True Then
                    ebene_ok = False
                    ok = True
                    If zimmer(3, i).raum_name = "Schlafzimmer" Then
                        anz_schlaf_kinderzimmer += 1
                    End If
                    If zimmer(3, i).raum_name = "Kinderzimmer" Then
                        anz_schlaf_kinderzimmer += 1
                    End If
                End If
            Next i

            If ebene_ok = True Then
                If hp_l_bauart_haus.SelectedIndex = 2 Then
                    ausgabe_geschoss = "Achtung !! " & Chr(13) & "Im Ebene 3 wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie die Ebene oder prüfen Sie ihre Eingaben"
                Else
                    ausgabe_geschoss = "Achtung !! " & Chr(13) & "Im Obergeschoss wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie das Geschoss oder prüfen Sie ihre Eingaben"
                End If

                err = True
            End If

        End If
        ebene_ok = True

        If hp_p_og2_da.Checked = True Then
            For i = 1 To 8
                If zimmer(4, i).aktiv = True Then
                    ebene_ok = False
                    ok = True
                    If zimmer(4, i).raum_name = "Schlafzimmer" Then
                        anz_schlaf_kinderzimmer += 1
                    End If
                    If zimmer(4, i).raum_name = "Kinderzimmer" Then
                        anz_schlaf_kinderzimmer += 1
                    End If
                End If
            Next i

            If ebene_ok = True Then

                If hp_l_bauart_haus.SelectedIndex = 2 Then
                    ausgabe_geschoss = "Achtung !! " & Chr(13) & "Im Ebene 4 wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie die Ebene oder prüfen Sie ihre Eingaben"
                Else
                    ausgabe_geschoss = "Achtung !! " & Chr(13) & "Im Dachgeschoss wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie das Geschoss oder prüfen Sie ihre Eingaben"
                End If

                err = True
            End If

        End If

        ' ok becomes True only if some ticked level had an active room. Ticking no level at all
        ' therefore also ends up here.
        If ok = False Then
            If hp_l_bauart_haus.SelectedIndex = 2 Then
                ausgabe_geschoss = "Keine gültigen Angaben !!" & Chr(13) & "Bitte aktivieren Sie mind. eine Ebene und wählen mindestens 1 Zimmer aus."
            Else
                ausgabe_geschoss = "Keine gültigen Angaben !!" & Chr(13) & "Bitte aktivieren Sie mind. ein Geschoss und wählen mindestens 1 Zimmer aus."
            End If
            err = True
        End If

        ' Every error branch overwrites ausgabe_geschoss, so only the last message assigned is
        ' shown, in this order: airflow, Keller, Erd, OG1, OG2, nothing entered. For example, a
        ' total of 200 combined with an empty Erdgeschoss shows only the Erdgeschoss text.
        If err = True Then
            MsgBox(ausgabe_geschoss, MsgBoxStyle.Critical, "Fehlerhafte Eingaben")
            Exit Sub
        End If

        ' This is the form that is actually used. An area of 130 or less gives 130 and anything
        ' larger gives 190. formweg carries the same choice as text.
        If Val(hp_e_haus_qm.Text) <= 130 Then
            leiste_form = 130
            formweg = "130"
        Else
            leiste_form = 190
            formweg = "190"
        End If

        ' A small house with high airflow is moved up to 190. For example, an area of 120 with l =
        ' 150 becomes 190; with l = 130 it stays 130.
        If leiste_form = 130 And l > 130 Then
            leiste_form = 190
            formweg = "190"
        End If

        ' Only in these two modes is hp_grech centred over this form and shown modally. The
        ' handler continues after that dialog closes.
        If prg_modus = "profi" Or prg_modus = "luxus" Then
            formweg_schall = "ja"
            hp_grech.Top = Me.Top + (Me.Height / 2 - hp_grech.Height / 2)
            hp_grech.Left = Me.Left + (Me.Width / 2 - hp_grech.Width / 2)
            hp_grech.ShowDialog()
        End If

        ' form_bewegen is checked in every mode, not only after the dialog, so its current value
        ' alone decides whether the calculation stops here.
        If form_bewegen = "abbruch" Then
            Exit Sub
        End If

        Dim sqlstring As String


        sqlstring = ""
        ' NULL prices fail the > 0 condition in SQL as well. sort_nr order becomes the order of
        ' teile.
        sqlstring = "SELECT * FROM preise where preise_2014 > 0  order by sort_nr"

        Dim odbccmd As New OleDbCommand(sqlstring, conn)
        Dim da As New OleDbDataAdapter(odbccmd)
        Dim DSet1 As New DataSet
        Dim DTable1 As DataTable
        Dim preis As Object
        Dim row As DataRow
        Dim vorhanden As Object
        Dim oval As String
        Dim wac, preis_erg As Object

        ' conn must be closed on entry, because opening an already open OleDbConnection throws. It
        ' stays open for Fill and is closed after the loop.
        conn.Open()

        DSet1.Clear()
        da.Fill(DSet1, "preise")
        ' The table was filled as "preise". The lookup by "Preise" still finds it because
        ' DataTableCollection falls back to a case-insensitive match when only one table fits.
        DTable1 = DSet1.Tables("Preise")

        e1 = 0
        preis_erg = 0

        ' A row is kept only if its price is nonzero, its WAC value does not belong to the other
        ' form, and oval is "X" in either case. An empty WAC fits both forms. For example, with
        ' form 130 a row with WAC "190" is dropped, and rows with WAC "130" or empty are kept.
        For Each row In DTable1.Rows()
            vorhanden = True
            If System.DBNull.Value.Equals(row.Item("Preise_2014")) Then
                preis_erg = 0
            Else
                preis_erg = row.Item("Preise_2014")
            End If
            If System.DBNull.Value.Equals(row.Item("WAC")) Then
                wac = ""
            Else
                wac = row.Item("WAC")
            End If
            If preis_erg = 0 Then
                vorhanden = False
            End If
            If leiste_form = 130 And wac = "190" Then
                vorhanden = False
            End If
            If leiste_form = 190 And wac = "130" Then
                vorhanden = False
            End If
            If System.DBNull.Value.Equals(row.Item("oval")) Then
                oval = ""
            Else
                oval = row.Item("oval")
            End If
            If UCase(oval) <> "X" Then
                vorhanden = False
            End If

            If vorhanden = True Then

                ' e1 advances only for kept rows, so teile(1..anz_teile) is filled without gaps.
                e1 = e1 + 1

                preis = row.Item("id")

                If System.DBNull.Value.Equals(row.Item("Art_Nr")) Then
                    teile(e1).artikel_nr = ""
                Else
                    teile(e1).artikel_nr = Trim(row.Item("Art_Nr"))
                End If
                ' Upper-casing makes the comparisons against the article numbers below independent
                ' of how they are cased in the database.
                teile(e1).artikel_nr = UCase(teile(e1).artikel_nr)

                If System.DBNull.Value.Equals(row.Item("bezeichnung_1")) Then
                    teile(e1).bezeichung_1 = ""
                Else
                    teile(e1).bezeichung_1 = Trim(row.Item("bezeichnung_1"))
                End If

                If System.DBNull.Value.Equals(row.Item("bezeichnung_2")) Then
                    teile(e1).bezeichung_2 = ""
                Else
                    teile(e1).bezeichung_2 = Trim(row.Item("bezeichnung_2"))
                End If

                If System.DBNull.Value.Equals(row.Item("bezeichnung_3")) Then
                    teile(e1).bezeichung_3 = ""
                Else
                    teile(e1).bezeichung_3 = Trim(row.Item("bezeichnung_3"))
                End If

                If System.DBNull.Value.Equals(row.Item("bezeichnung_4")) Then
                    teile(e1).bezeichung_4 = ""
                Else
                    teile(e1).bezeichung_4 = Trim(row.Item("bezeichnung_4"))
                End If

                If System.DBNull.Value.Equals(row.Item("bild")) Then
                    teile(e1).bild = ""
                Else
                    teile(e1).bild = Trim(row.Item("bild"))
                End If

                ' A missing picture is stored as the marker "nicht_da" instead of an empty string.
                If teile(e1).bild = "" Then
                    teile(e1).bild = "nicht_da"
                End If

                teile(e1).e_preis = CDbl(preis_erg)

                ' Only the outer spaces are trimmed. An empty middle part leaves a double space,
                ' so "A", "", "B", "" becomes "A  B".
                teile(e1).bezeichung = Trim(teile(e1).bezeichung_1 & " " & teile(e1).bezeichung_2 & " " & teile(e1).bezeichung_3 & " " & teile(e1).bezeichung_4)

            End If

        Next

        conn.Close()

        ' anz_teile bounds every quantity loop below. An article number missing from the loaded
        ' rows simply gets no quantity, and a duplicated one receives every addition.
        anz_teile = e1

        ' Base set for form 130. The 190 set below has no 200WAC or strip connector entry.
        If leiste_form = 130 Then
            For e1 = 1 To anz_teile
                If teile(e1).artikel_nr = "200WAC" Then
                    teile(e1).anzahl = teile(e1).anzahl + 1
                End If
                If teile(e1).artikel_nr = "125COMPD" Then            ' Wandhalter von Leisten 
                    teile(e1).anzahl = teile(e1).anzahl + 4      ' pro Leiste 4 Wandhalter
                End If
                If teile(e1).artikel_nr = "125STVL" Then             ' Leistenverbinder
                    teile(e1).anzahl = teile(e1).anzahl + 4      ' pro Leisten 4 Leistenverbinder
                End If
                If teile(e1).artikel_nr = "125224TYP4A" Then          '  Leisten Endst¸tzen
                    teile(e1).anzahl = teile(e1).anzahl + 3       ' pro Leiste 3 Endst¸tzen
                End If
                If teile(e1).artikel_nr = "125AZ3WIX004" Then          '  Montagebolzen
                    teile(e1).anzahl = teile(e1).anzahl + 2       ' pro Leiste 2 Montagebolzen
                End If
                If teile(e1).artikel_nr = "50KSB" Then              '  Kabeldurchführungsgummi
                    teile(e1).anzahl = teile(e1).anzahl + 2       ' 2 Kabeldurchführungsgummi pro Leiste
                End If
            Next e1
        End If

        Dim i6 As Object
        i6 = ""

        If leiste_form = 190 Then
            For e1 = 1 To anz_teile
                If teile(e1).artikel_nr = "150COMPD" Then           ' Wandhalter von Leisten 
                    teile(e1).anzahl = teile(e1).anzahl + 4      ' pro Leiste 4 Wandhalter
                End If
                If teile(e1).artikel_nr = "150250TYP4A" Then          '  Leisten Endst¸tzen
                    teile(e1).anzahl = teile(e1).anzahl + 3       ' pro Leiste 3 Endst¸tzen
                End If
                If teile(e1).artikel_nr = "150AZ3WIX001" Then          '  Montagebolzen
                    teile(e1).anzahl = teile(e1).anzahl + 2       ' pro Leiste 2 Montagebolzen
                End If
                If teile(e1).artikel_nr = "50KSB" Then              '  Kabeldurchführungsgummi
                    teile(e1).anzahl = teile(e1).anzahl + 2       ' 2 Kabeldurchführungsgummi pro Leiste
                End If
            Next e1
        End If

        Dim i7, i10, i11 As Object

        i7 = 0

        i10 = 0

        ' Leisten ermitteln

        For i11 = 1 To 2

            If i11 = 2 Then
                i10 = 4                ' jetzt OG
            Else
                i10 = 0                ' hier Erdgeschoss
            End If

            nr_keller = 0
            nr_erd = 0
            nr_og1 = 0
            nr_og2 = 0
            anzahl_geschosse = 0

            ok = False

            ' An active room adds 1 to its level's count and a Wohnzimmer adds 2. One half-level
            ' of four slots can therefore reach a count of 0 to 8, and only counts 1 to 4 trigger
            ' additions below.
            For i = 1 To 4
                If zimmer(1, i + i10).aktiv = True Then
                    nr_keller = nr_keller + 1
                    If zimmer(1, i + i10).raum_name = "Wohnzimmer" Then
                        nr_keller = nr_keller + 1
                    End If
                End If
            Next i
            ' anzahl_geschosse is the number of levels with a nonzero count in this half.
            If nr_keller > 0 Then
                anzahl_geschosse = anzahl_geschosse + 1
            End If

            For i = 1 To 4
                If zimmer(2, i + i10).aktiv = True Then
                    nr_erd = nr_erd + 1
                    If zimmer(2, i + i10).raum_name = "Wohnzimmer" Then
                        nr_erd = nr_erd + 1
                    End If
                End If
            Next i
            If nr_erd > 0 Then
                anzahl_geschosse = anzahl_geschosse + 1
            End If

            For i = 1 To 4
                If zimmer(3, i + i10).aktiv = True Then
                    nr_og1 = nr_og1 + 1
                    If zimmer(3, i + i10).raum_name = "Wohnzimmer" Then
                        nr_og1 = nr_og1 + 1
                    End If
                End If
            Next i
            If nr_og1 > 0 Then
                anzahl_geschosse = anzahl_geschosse + 1
            End If

            For i = 1 To 4
                If zimmer(4, i + i10).aktiv = True Then
                    nr_og2 = nr_og2 + 1
                    If zimmer(4, i + i10).raum_name = "Wohnzimmer" Then
                        nr_og2 = nr_og2 + 1
                    End If
                End If
            Next i
            If nr_og2 > 0 Then
                anzahl_geschosse = anzahl_geschosse + 1
            End If

            i5 = 0
            anz = ""

            ' Later checks overwrite earlier ones, so i5 and anz belong to the highest level with
            ' rooms: og2 before og1 before erd before keller.
            If nr_keller > 0 Then
                i5 = nr_keller
                anz = "keller"
            End If
            If nr_erd > 0 Then
                i5 = nr_erd
                anz = "erd"
            End If
            If nr_og1 > 0 Then
                i5 = nr_og1
                anz = "og1"
            End If
            If nr_og2 > 0 Then
                i5 = nr_og2
                anz = "og2"
            End If

            ' Fittings for the highest level. A count of 1 adds half a wall holder and a T-piece;
            ' 3 or 4 add half a wall holder and a corner support; 2 and 5..8 add nothing here.
            If leiste_form = 130 Then

                For e1 = 1 To anz_teile
                    If i5 = 1 Then
                        If teile(e1).artikel_nr = "125COMPD" Then           ' Wandhalter von Leisten 
                            teile(e1).anzahl = teile(e1).anzahl + 0.5        ' pro Leiste 1/2 Wandhalter
                        End If
                        If teile(e1).artikel_nr = "KUNSTT043" Then   ' T-St¸cke
                            teile(e1).anzahl = teile(e1).anzahl + 1          ' pro Leiste 1 T-St¸cke
                        End If
                    End If

                    If i5 = 3 Then
                        If teile(e1).artikel_nr = "125COMPD" Then           ' Wandhalter von Leisten 
                            teile(e1).anzahl = teile(e1).anzahl + 0.5        ' pro Leiste 1/2 Wandhalter
                        End If
                        If teile(e1).artikel_nr = "100QVLK3WK002" Then '  Eckst¸tzen
                            teile(e1).anzahl = teile(e1).anzahl + 1          ' pro Leiste 1 Eckst¸tzen 
                        End If
                    End If

                    If i5 = 4 Then
                        If teile(e1).artikel_nr = "125COMPD" Then           ' Wandhalter von Leisten 
                            teile(e1).anzahl = teile(e1).anzahl + 0.5        ' pro Leiste 1/2 Wandhalter
                        End If
                        If teile(e1).artikel_nr = "100QVLK3WK002" Then '  Eckst¸tzen
                            teile(e1).anzahl = teile(e1).anzahl + 1          ' pro Leiste 1 Eckst¸tzen 
                        End If
                    End If


                Next e1

                ' The highest level is taken out of the count and its number is zeroed, so the
                ' loop below sees only the levels beneath it. When no level had rooms, the count
                ' goes to -1 and the block is skipped.
                anzahl_geschosse = anzahl_geschosse - 1

                If anz = "keller" Then
                    nr_keller = 0
                End If
                If anz = "erd" Then
                    nr_erd = 0
                End If
                If anz = "og1" Then
                    nr_og1 = 0
                End If
                If anz = "og2" Then
                    nr_og2 = 0
                End If

                If anzahl_geschosse > 0 Then

                    ' og2 is never needed here, because if it had rooms it was the highest level
                    ' and has just been zeroed.
                    For i1 = 1 To 3   ' wenn dieser Button angeklickt wird müssen mehr als 1 Geschoss vorhanden sein.

                        ' Reset per level, so a level with no rooms (i6 = 0) adds nothing.
                        i6 = 0

                        If i1 = 1 And nr_keller > 0 Then
                            i6 = nr_keller
                        End If

                        If i1 = 2 And nr_erd > 0 Then
                            i6 = nr_erd
                        End If

                        If i1 = 3 And nr_og1 > 0 Then
                            i6 = nr_og1
                        End If

                        ' Lower levels: a count of 1 adds half a wall holder, a bolt and a
                        ' T-piece; 2 adds a bolt and half a wall holder; 3 or 4 also add a corner
                        ' support. Example: Erd with Wohnzimmer plus one room (3) and OG1 with one
                        ' room (1). OG1 is highest and gets 0.5 holder + 1 T-piece; Erd then gets
                        ' 0.5 holder, 1 bolt and 1 corner support.
                        For e1 = 1 To anz_teile
                            If i6 = 1 Then
                                If teile(e1).artikel_nr = "125COMPD" Then           ' Wandhalter von Leisten 
                                    teile(e1).anzahl = teile(e1).anzahl + 0.5        ' pro Leiste 1/2 Wandhalter
                                End If
                                If teile(e1).artikel_nr = "125AZ3WIX005" Then '  Montagebolzen
                                    teile(e1).anzahl = teile(e1).anzahl + 1          ' 1 Montagebolzen pro Ecke 
                                End If
                                If teile(e1).artikel_nr = "KUNSTT043" Then   ' T-St¸cke
                                    teile(e1).anzahl = teile(e1).anzahl + 1          ' pro Leiste 1 T-St¸cke
                                End If
                            End If

                            If i6 = 2 Then
                                If teile(e1).artikel_nr = "125AZ3WIX005" Then '  Montagebolzen
                                    teile(e1).anzahl = teile(e1).anzahl + 1          ' 1 Montagebolzen pro Ecke 
                                End If
                                If teile(e1).artikel_nr = "125COMPD" Then           ' Wandhalter von Leisten 
                                    teile(e1).anzahl = teile(e1).anzahl + 0.5        ' pro Leiste 1/2 Wandhalter
                                End If
                            End If

                            If i6 = 3 Or i6 = 4 Then
                                If teile(e1).artikel_nr = "125COMPD" Then           ' Wandhalter von Leisten 
                                    teile(e1).anzahl = teile(e1).anzahl + 0.5        ' pro Leiste 1/2 Wandhalter
                                End If
                                If teile(e1).artikel_nr = "125AZ3WIX005" Then '  Montagebolzen
                                    teile(e1).anzahl = teile(e1).anzahl + 1          ' 1 Montagebolzen pro Ecke 
                                End If
                                If teile(e1).artikel_nr = "100QVLK3WK002" Then '  Eckst¸tzen
                                    teile(e1).anzahl = teile(e1).anzahl + 1          ' pro Leiste 1 Eckst¸tzen 
                                End If
                            End If

                        Next e1

                    Next i1

                End If ' 2. Geschoss da

            End If

            ' Same rules as the 130 block, but with the 150 wall holder and 150 bolt article
            ' numbers. Only one of the two blocks runs per pass.
            If leiste_form = 190 Then

                For e1 = 1 To anz_teile
                    If i5 = 1 Then
                        If teile(e1).artikel_nr = "150COMPD" Then           ' Wandhalter von Leisten 
                            teile(e1).anzahl = teile(e1).anzahl + 0.5        ' pro Leiste 1/2 Wandhalter
                        End If
                        If teile(e1).artikel_nr = "KUNSTT043" Then   ' T-St¸cke
                            teile(e1).anzahl = teile(e1).anzahl + 1          ' pro Leiste 1 T-St¸cke
                        End If
                    End If

                    If i5 = 3 Then
                        If teile(e1).artikel_nr = "150COMPD" Then           ' Wandhalter von Leisten 
                            teile(e1).anzahl = teile(e1).anzahl + 0.5        ' pro Leiste 1/2 Wandhalter
                        End If
                        If teile(e1).artikel_nr = "100QVLK3WK002" Then '  Eckst¸tzen
                            teile(e1).anzahl = teile(e1).anzahl + 1          ' pro Leiste 1 Eckst¸tzen 
                        End If
                    End If

                    If i5 = 4 Then
                        If teile(e1).artikel_nr = "150COMPD" Then           ' Wandhalter von Leisten 
                            teile(e1).anzahl = teile(e1).anzahl + 0.5        ' pro Leiste 1/2 Wandhalter
                        End If
                        If teile(e1).artikel_nr = "100QVLK3WK002" Then '  Eckst¸tzen
                            teile(e1).anzahl = teile(e1).anzahl + 1          ' pro Leiste 1 Eckst¸tzen 
                        End If
                    End If


                Next e1

                ' Same removal of the highest level as in the 130 branch.
                anzahl_geschosse = anzahl_geschosse - 1

                If anz = "keller" Then
                    nr_keller = 0
                End If
                If anz = "erd" Then
                    nr_erd = 0
                End If
                If anz = "og1" Then
                    nr_og1 = 0
                End If
                If anz = "og2" Then
                    nr_og2 = 0
                End If

                If anzahl_geschosse > 0 Then

                    For i1 = 1 To 3   ' wenn dieser Button angeklickt wird müssen mehr als 1 Geschoss vorhanden sein.

                        i6 = 0

                        If i1 = 1 And nr_keller > 0 Then
                            i6 = nr_keller
                        End If

                        If i1 = 2 And nr_erd > 0 Then
                            i6 = nr_erd
                        End If

                        If i1 = 3 And nr_og1 > 0 Then
                            i6 = nr_og1
                        End If

                        For e1 = 1 To anz_teile
                            If i6 = 1 Then
                                If teile(e1).artikel_nr = "150COMPD" Then           ' Wandhalter von Leisten 
                                    teile(e1).anzahl = teile(e1).anzahl + 0.5        ' pro Leiste 1/2 Wandhalter
                                End If
                                If teile(e1).artikel_nr = "150AZ3WIX002" Then '  Montagebolzen
                                    teile(e1).anzahl = teile(e1).anzahl + 1          ' 1 Montagebolzen pro Ecke 
                                End If
                                If teile(e1).artikel_nr = "KUNSTT043" Then   ' T-St¸cke
                                    teile(e1).anzahl = teile(e1).anzahl + 1          ' pro Leiste 1 T-St¸cke
                                End If
                            End If

                            If i6 = 2 Then
                                If teile(e1).artikel_nr = "150AZ3WIX002" Then '  Montagebolzen
                                    teile(e1).anzahl = teile(e1).anzahl + 1          ' 1 Montagebolzen pro Ecke 
                                End If
                                If teile(e1).artikel_nr = "150COMPD" Then           ' Wandhalter von Leisten 
                                    teile(e1).anzahl = teile(e1).anzahl + 0.5        ' pro Leiste 1/2 Wandhalter
                                End If
                            End If

                            If i6 = 3 Or i6 = 4 Then
                                If teile(e1).artikel_nr = "150COMPD" Then           ' Wandhalter von Leisten 
                                    teile(e1).anzahl = teile(e1).anzahl + 0.5        ' pro Leiste 1/2 Wandhalter
                                End If
                                If teile(e1).artikel_nr = "150AZ3WIX002" Then '  Montagebolzen
                                    teile(e1).anzahl = teile(e1).anzahl + 1          ' 1 Montagebolzen pro Ecke 
                                End If
                                If teile(e1).artikel_nr = "100QVLK3WK002" Then '  Eckst¸tzen
                                    teile(e1).anzahl = teile(e1).anzahl + 1          ' pro Leiste 1 Eckst¸tzen 
                                End If
                            End If

                        Next e1

                    Next i1

                End If ' 2. Geschoss da

            End If

        Next i11


        Dim l5 As Object

        ' l5 is the grille multiplier per room: 2 for a Wohnzimmer and 1 otherwise.
        l5 = 0

        ' Lüftungsgitter ermitteln
        For i = 1 To 4
            For i4 = 1 To 8
                ' Every active room on all four levels counts here, whether or not its level is
                ' ticked. Each room adds 6 × l5 grilles and l5 head connectors.
                If zimmer(i, i4).aktiv = True Then
                    If zimmer(i, i4).raum_name = "Wohnzimmer" Then
                        l5 = 2
                    Else
                        l5 = 1
                    End If
                    For e1 = 1 To anz_teile

                        If teile(e1).artikel_nr = "100QUADRO3WPP" Then  ' Lüftungsgitter von Quadro
                            teile(e1).anzahl = teile(e1).anzahl + (l5 * 6)
                        End If

                        If teile(e1).artikel_nr = "100QUL903WK125" Then  ' Kopfverbinder von Lüftungsgitter
                            teile(e1).anzahl = teile(e1).anzahl + l5
                        End If

                        ' Slots 1..4 get 125ULCK. Slots 5..8 get 125URHK and a filter tab instead.
                        If i4 <= 4 Then

                            If teile(e1).artikel_nr = "125ULCK" Then  ' Unterlegungscheibe von Lüftungsgitter
                                teile(e1).anzahl = teile(e1).anzahl + l5
                            End If
                        Else

                            If teile(e1).artikel_nr = "125URHK" Then  ' Beilagscheibe von Lüftungsgitter
                                teile(e1).anzahl = teile(e1).anzahl + l5
                            End If

                            If teile(e1).artikel_nr = "125FILTAB" Then  ' Unterlegungscheibe von Filtertab
                                teile(e1).anzahl = teile(e1).anzahl + l5
                            End If

                        End If
                    Next e1
                End If
            Next i4
        Next i

        ' The parts added depend on the exact text of the chosen unit location. For Kellergeschoss
        ' both forms get the same three items.
        If hp_l_standort_gerat.Text = "Kellergeschoss" Then
            If leiste_form = 130 Then
                For e1 = 1 To anz_teile
                    If teile(e1).artikel_nr = "200LD001" Then
                        teile(e1).anzahl = teile(e1).anzahl + 1         '  Leiter 
                    End If
                    If teile(e1).artikel_nr = "200LE008" Then
                        teile(e1).anzahl = teile(e1).anzahl + 1         '  Leiter 
                    End If
                    If teile(e1).artikel_nr = "200REVIX150" Then
                        teile(e1).anzahl = teile(e1).anzahl + 2         '  Revisionsdeckel
                    End If
                Next e1
            End If

            If leiste_form = 190 Then
                For e1 = 1 To anz_teile
                    If teile(e1).artikel_nr = "200LD001" Then
                        teile(e1).anzahl = teile(e1).anzahl + 1        '  Leiter
                    End If
                    If teile(e1).artikel_nr = "200LE008" Then
                        teile(e1).anzahl = teile(e1).anzahl + 1         '  Leiter 
                    End If
                    If teile(e1).artikel_nr = "200REVIX150" Then
                        teile(e1).anzahl = teile(e1).anzahl + 2         '  Revisionsdeckel 
                    End If
                Next e1
            End If

        End If

        ' Adds parts only for form 130. Form 190 gets nothing for this location.
        If hp_l_standort_gerat.Text = "Rohr als Muffe" Then
            If leiste_form = 130 Then
                For e1 = 1 To anz_teile
                    If teile(e1).artikel_nr = "150COMPD" Then           ' Wandhalter von Leisten 
                        teile(e1).anzahl = teile(e1).anzahl + 1         ' 1 Wandhalter
                    End If
                    If teile(e1).artikel_nr = "200REDVZL125" Then
                        teile(e1).anzahl = teile(e1).anzahl + 2         '  Wickelmuffe
                    End If
                Next e1
            End If
        End If

        If hp_l_standort_gerat.Text = "Erdgeschoss" Then
            If leiste_form = 130 Then
                For e1 = 1 To anz_teile
                    If teile(e1).artikel_nr = "125LG001" Then
                        teile(e1).anzahl = teile(e1).anzahl + 1         ' Lüftergehäuse D0 125
                    End If
                Next e1
            End If

            ' Here form 190 adds two 200LG002, while the Dachgeschoss and Wohnung branches add
            ' one.
            If leiste_form = 190 Then
                For e1 = 1 To anz_teile
                    If teile(e1).artikel_nr = "200LG002" Then
                        teile(e1).anzahl = teile(e1).anzahl + 2         ' 125er und 150er Lüftergehäuse 
                    End If
                Next e1
            End If

        End If

        If hp_l_standort_gerat.Text = "Dachgeschoss" Then
            If leiste_form = 130 Then
                For e1 = 1 To anz_teile
                    If teile(e1).artikel_nr = "125LG001" Then
                        teile(e1).anzahl = teile(e1).anzahl + 1         '  Lüftergehäuse D0 125 
                    End If
                Next e1
            End If

            If leiste_form = 190 Then
                For e1 = 1 To anz_teile
                    If teile(e1).artikel_nr = "200LG002" Then
                        teile(e1).anzahl = teile(e1).anzahl + 1         '  200er Lüftergehäuse
                    End If
                    If teile(e1).artikel_nr = "200DDF003" Then
                        teile(e1).anzahl = teile(e1).anzahl + 1         ' Dachdurchf¸hrung für Dachziegel runde Pfanne
                    End If
                Next e1
            End If
        End If

        If hp_l_standort_gerat.Text = "Wohnung" Then
            If leiste_form = 130 Then
                For e1 = 1 To anz_teile
                    If teile(e1).artikel_nr = "125LG001" Then
                        teile(e1).anzahl = teile(e1).anzahl + 1         '   Lüftergehäuse D0 125
                    End If
                Next e1
            End If

            If leiste_form = 190 Then
                For e1 = 1 To anz_teile
                    If teile(e1).artikel_nr = "200LG002" Then
                        teile(e1).anzahl = teile(e1).anzahl + 1         ' 200er Lüftergehäuse
                    End If
                Next e1
            End If

        End If

        ' This assigns the quantity instead of adding to it: one 100QSD3W0500 per Schlafzimmer or
        ' Kinderzimmer found on the ticked levels.
        If prg_modus = "luxus" Or alternative.schall = "ja" Then   ' in der Luxusversion ist der D¸mmschlauch schon als Dämmung im Luftkanal, deshalb hier extra Dämmschlauch reintun
            For e1 = 1 To anz_teile
                If teile(e1).artikel_nr = "100QSD3W0500" Then
                    teile(e1).anzahl = anz_schlaf_kinderzimmer
                End If
            Next e1
        End If

        ' Converts piece counts into packs, rounding up: grilles in packs of 20 and filter tabs in
        ' packs of 5. For example, 7 rooms including one Wohnzimmer give 8 × 6 = 48 grilles, which
        ' is 3 packs; 7 filter tabs give 2 packs. A zero count is left as it is. Half wall holders
        ' are not rounded.
        For e1 = 1 To anz_teile
            If teile(e1).artikel_nr = "100QUADRO3WPP" Then
                i = teile(e1).anzahl
                If i > 0 Then
                    i1 = Int(i / 20)
                    i2 = i - (i1 * 20)
                    If i2 > 0 Then
                        i1 = i1 + 1
                    End If
                    teile(e1).anzahl = i1
                End If
            End If
            If teile(e1).artikel_nr = "125FILTAB" Then   ' Filtertab welches in Lüftungsgitter eingesteckt wird
                i = teile(e1).anzahl
                If i > 0 Then
                    i1 = Int(i / 5)
                    i2 = i - (i1 * 5)
                    If i2 > 0 Then
                        i1 = i1 + 1
                    End If
                    teile(e1).anzahl = i1
                End If
            End If

        Next e1

        ' These three calls come only after every quantity in teile is final. The form is passed
        ' to alternative_elemente as text.
        If leiste_form = 130 Then
            alternative_elemente("130")
        Else
            alternative_elemente("190")
        End If
        in_gitter("neu")

        preis_rechnen()

        ' Val yields 0 for empty or non-numeric text, so the hint stays hidden in that case.
        If Val(hp_e_wohneinheiten.Text) = 0 Then
            hp_a_hinweis_wohneinheit.Visible = False
        Else
            hp_a_hinweis_wohneinheit.Visible = True
        End If

        ' Removing and re-adding both pages puts them at the end in this order. With exactly two
        ' other pages ahead of them, index 2 selects the parts page.
        hp_Tab.TabPages.Remove(tabi_3_bauteile)
        hp_Tab.TabPages.Remove(tabi_4_drucken)
        hp_Tab.TabPages.Add(tabi_3_bauteile)
        hp_Tab.TabPages.Add(tabi_4_drucken)
        hp_Tab.SelectedIndex = 2
    End Sub

End Class
