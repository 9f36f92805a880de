' Builds a parts list with quantities for a metal duct ventilation system from the rooms entered
' on this form, after checking that the input is complete. The click handler first validates the
' shared zimmer array and the floor checkboxes, then picks a 130 or 190 price range. Next it loads
' priced rows marked METALL from the preise table into the shared teile array, with anz_teile as
' the count. It then adds fixed, per-floor, per-room and per-location quantities and rounds some
' articles up to whole packs. Finally it hands off to alternative_elemente, in_gitter and
' preis_rechnen and shows the parts tab.
Imports System.Data.OleDb
Partial Public Class hp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every quantity is added with "+", so the result depends on the reset of teile at the start;
    ''' running the handler again starts from zero and does not add to an earlier run.
    ''' </summary>
    Private Sub hp_b_berechnen_metall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_b_berechnen_metall.Click
        ' The Object locals are late bound, so arithmetic and comparisons such as wert_wac = "190"
        ' are resolved at run time, and fractional quantities like 0.5 stay fractional.
        Dim k As Object
        Dim z As Object 'laufvariable zimmer1 bis 4
        Dim ze As Object 'laufvariable Spalte
        Dim ge As Object 'laufvariable Gerät1 bis 4
        Dim i As Object 'aus multiplikation element J
        Dim j As Object 'aus multiplikation element J
        Dim test As Object 'für tesrzwecke
        Dim r As Object
        Dim summe As Object 'summe abluftmenge aller zimmer
        Dim t As Object 'für kellervariablen unten !!
        Dim c As Object
        Dim d As Object
        Dim f As Object
        Dim g As Object
        Dim h As Object
        Dim sql As String
        Dim aktiv As Object
        Dim rec_id As Object
        Dim p As Object
        Dim wert_e_preis As Object
        Dim wert_wac As Object
        Dim wert_art As String
        Dim row As DataRow
        Dim speicher_id As Object
        Dim command1 As OleDbCommand
        Dim adapter1 As OleDbDataAdapter
        Dim ds1 As DataSet
        Dim test_tabel1 As DataTable
        Dim durchlauf_kanal As Object
        Dim classification As Object
        Dim x As Object
        Dim w As Object
        Dim keller As Object
        Dim geschoss_anz As Object 'anzahl der zimmer im geschoss
        Dim qm As Integer
        Dim WERT1 As String
        Dim WERT2 As String
        Dim WERT3 As Object
        Dim babsch As Object
        Dim wert_neg_abs As Object

        ' Marks the offer as not saved, because this run replaces the parts list. zimmer_einlesen
        ' refreshes zimmer before the checks below read it.
        angebot_gespeichert = False
        zimmer_einlesen() 'in klasse leisten eingelesen nötig für prüfung

        'Prüfen, ob Eingaben form höhe uns Leistung passende immer tel. gibt und diese vorher zurücksetzen
        '****************************************************************************************************************************************************************
        If Val(hp_e_haus_qm.Text) <= 130 Then               'Mit FALL 130 Auswahl Excell bereich der hier Preise enthält
            ' Val reads the leading number of the text, so an empty box gives 0 and counts as 130.
            qm = 130
        Else
            qm = 190
        End If

        'auf leerbezeichnungen prüfen
        '****************************************************************************************************************************************************************
        For i = 1 To 1000
            ' Clears slots 1 to 1000 of teile. Only the listed fields are reset here;
            ' bezeichung_3, bezeichung_4, bild and bezeichung are overwritten later for each
            ' loaded row.
            teile(i).anzahl = 0
            teile(i).artikel_nr = ""
            teile(i).bezeichung_1 = ""
            teile(i).bezeichung_2 = ""
            teile(i).e_preis = 0
            teile(i).g_preis = 0
            teile(i).sort_nr = 0
        Next

        'abfrage ob überhaut zimmer angegeben wurden und leck absaugung eingebaut ist. 
        'Für die prgbezeichung im registerfenster kz_1 für erd og1 og2 einzeln abfragen
        '****************************************************************************************************************************************************************

        test = False
        ' WERT2 is appended to the airflow error below; WERT1 is reused further down as a floor
        ' tag.
        WERT1 = "Berechnung kann nicht durchgeführt werden." & Chr(13)
        WERT2 = "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
        WERT3 = ""

        ' The sum covers all 4 x 8 room slots whatever their aktiv flag, so stale values in
        ' inactive slots still count.
        summe = 0 'Achtung GANZ WICHTIG WENN VERÄNDERT DAS KLARSCHIFF MACHEN I<8!
        For z = 1 To 4
            For ze = 1 To 8
                summe = summe + zimmer(z, ze).abluft_menge
            Next ze
        Next z

        ' Above 190 in total airflow, no express calculation is offered and the run stops with an
        ' error.
        If summe > 190 Then
            WERT3 = "Achtung !! " & Chr(13) & "Eine Expressberechnung ist leider nicht möglich." & Chr(13) & Chr(13) & Chr(13) & WERT2 ' hinweis kein express für 220 bis 250 qm mit mehr als 190 lüerr
            test = True
        End If
        ' These counters are reset again in the fittings loop, so the values set here are not what
        ' that loop uses.
        t = 0 'für kellervariablen unten !!
        f = 0
        d = 0
        g = 0
        h = 0
        aktiv = False

        ' r stays True while no active room is found on the floor being checked. durchlauf_kanal
        ' counts active bedrooms and children's rooms on all checked floors and is used later as
        ' the sound damper quantity.
        r = True
        durchlauf_kanal = 0

        ' zimmer row 1 is the cellar or level 1, row 2 the ground floor, row 3 the first upper
        ' floor and row 4 the attic, matching the messages below.
        If hp_p_keller_da.Checked = True Then
            For z = 1 To 8
                If zimmer(1, z).aktiv = True Then
                    r = False
                    aktiv = True
                    ' A room name counts only on an exact, case-sensitive match with
                    ' "Schlafzimmer" or "Kinderzimmer".
                    If zimmer(1, z).raum_name = "Schlafzimmer" Then durchlauf_kanal = durchlauf_kanal + 1
                    If zimmer(1, z).raum_name = "Kinderzimmer" Then durchlauf_kanal = durchlauf_kanal + 1
                End If

            Next
            ' A floor that is checked but has no active room is an error.
            If r = True Then
                ' With house type index 2, floors are worded as levels 1 to 4 instead of storey
                ' names.
                If hp_l_bauart_haus.SelectedIndex = 2 Then
                    WERT3 = "Achtung !! " & Chr(13) & "Im Ebene 1 wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie die Ebene oder prüfen Sie ihre Eingaben"
                Else
                    WERT3 = "Achtung !! " & Chr(13) & "Im Kellergeschoss wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie das Geschoss oder prüfen Sie ihre Eingaben"
                End If
                test = True
            End If
        End If
        ' r is reset before each floor so that one floor's rooms do not mask an empty floor.
        r = True
        If hp_p_erd_da.Checked = True Then
            For z = 1 To 8
                If zimmer(2, z).aktiv = True Then
                    r = False
                    aktiv = True
                    If zimmer(2, z).raum_name = "Schlafzimmer" Then durchlauf_kanal = durchlauf_kanal + 1
                    If zimmer(2, z).raum_name = "Kinderzimmer" Then durchlauf_kanal = durchlauf_kanal + 1
                End If

            Next
            If r = True Then
                If hp_l_bauart_haus.SelectedIndex = 2 Then
                    WERT3 = "Achtung !! " & Chr(13) & "Im Ebene 2 wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie die Ebene oder prüfen Sie ihre Eingaben"
                Else
                    WERT3 = "Achtung !! " & Chr(13) & "Im Erdgeschoss wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie das Geschoss oder prüfen Sie ihre Eingaben"
                End If
                test = True
            End If
        End If
        r = True
        If hp_p_og1_da.Checked = True Then
            For z = 1 To 8
                If zimmer(3, z).aktiv = True Then
                    r = False
                    aktiv = True
                    If zimmer(3, z).raum_name = "Schlafzimmer" Then durchlauf_kanal = durchlauf_kanal + 1
                    If zimmer(3, z).raum_name = "Kinderzimmer" Then durchlauf_kanal = durchlauf_kanal + 1
                End If

            Next
            If r = True Then
                If hp_l_bauart_haus.SelectedIndex = 2 Then
                    WERT3 = "Achtung !! " & Chr(13) & "Im Ebene 3 wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie die Ebene oder prüfen Sie ihre Eingaben"
                Else
                    WERT3 = "Achtung !! " & Chr(13) & "Im Obergeschoss wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie das Geschoss oder prüfen Sie ihre Eingaben"
                End If
                test = True
            End If
        End If
        r = True
        If hp_p_og2_da.Checked = True Then
            For z = 1 To 8
                If zimmer(4, z).aktiv = True Then
                    r = False
                    aktiv = True
                    If zimmer(4, z).raum_name = "Schlafzimmer" Then durchlauf_kanal = durchlauf_kanal + 1
                    If zimmer(4, z).raum_name = "Kinderzimmer" Then durchlauf_kanal = durchlauf_kanal + 1
                End If

            Next
            If r = True Then
                If hp_l_bauart_haus.SelectedIndex = 2 Then
                    WERT3 = "Achtung !! " & Chr(13) & "Im Ebene 4 wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie die Ebene oder prüfen Sie ihre Eingaben"
                Else
                    WERT3 = "Achtung !! " & Chr(13) & "Im Dachgeschoss wurden keine Zimmer angegeben." & Chr(13) & "Bitte deaktivieren Sie das Geschoss oder prüfen Sie ihre Eingaben"
                End If
                test = True
            End If
        End If

        ' aktiv is set only by active rooms on checked floors, so unchecked floors with rooms
        ' still lead to this error.
        If aktiv = False Then
            If hp_l_bauart_haus.SelectedIndex = 2 Then
                WERT3 = "Keine gültigen Angaben !!" & Chr(13) & "Bitte aktivieren Sie mind. eine Ebene und wählen mindestens 1 Zimmer aus."
            Else
                WERT3 = "Keine gültigen Angaben !!" & Chr(13) & "Bitte aktivieren Sie mind. ein Geschoss und wählen mindestens 1 Zimmer aus."
            End If
            test = True
        End If


        ' Each failed check overwrites WERT3, so only the last error found is shown, for example
        ' the no-rooms message rather than an empty-floor message.
        If test = True Then
            MsgBox(WERT3, MsgBoxStyle.Critical, "Fehlerhafte Eingaben")
        Else
            'Prüfen ob tabellen bereich 130 od. 190
            'bei fehlerfreier verarbeitung nun preis rechnen !!
            '### PREISBERECHNUNG
            'Es gibt 2 Bereiche 130 mit preisen und 190 mit preisen, die aber ziel rel. alles bezeichungen sind
            'Der 130er bereich ist also auch ggf für 190 qm haus eingebaut bei geringen qm !!
            '###
            'PREISRECHNEN ALLGEMEIN
            '************************************************************************
            If Val(hp_e_haus_qm.Text) <= 130 Then               'Mit FALL 130 Auswahl Excell bereich der hier Preise enthält
                ' The range is worked out again here; formweg keeps it as text for the rest of the
                ' program.
                qm = 130
                formweg = "130"
            Else                            'oder FALL 190 Excell bereich der hier Preise erhält
                qm = 190
                formweg = "190"            'ansonsten immer mit fall 190 arbeiten
            End If

            'Falls 130 ausgewählt !! Prüfen ob kombivariante möglich, nach weiteren Räumen suchen 
            '*****************************************************************************************
            'Damit wäre BID 130 auch für neubau geeignet. 
            If qm = 130 And summe > 130 Then
                ' A small house with too much airflow is moved up to the larger range, for example
                ' 120 m² with a total of 150 becomes 190.
                qm = 190
                formweg = "190"
            End If


            ' In profi and luxus mode, a modal dialog centred on this form collects further
            ' choices before pricing.
            If prg_modus = "profi" Or prg_modus = "luxus" Then
                formweg_schall = "ja"
                ' Centres vertically: with Top 100, Height 600 and dialog height 200, Top becomes
                ' 100 + 300 - 100 = 300.
                hp_grech.Top = Me.Top + ((Me.Height / 2) - (hp_grech.Height / 2))
                hp_grech.Left = Me.Left + (Me.Width / 2) - (hp_grech.Width / 2)
                hp_grech.ShowDialog()
            End If

            ' This is checked in every mode, so a form_bewegen value of "abbruch" left over from
            ' elsewhere also stops the run here.
            If form_bewegen = "abbruch" Then
                Exit Sub
            End If

            '****************************  PREISEINLESEN   ***************************
            '************************************************************************
            '************************************************************************


            sql = "SELECT * FROM preise where preise_2014 > 0 order by sort_nr"    'in test DB tabelle preise
            ' Only rows with a positive 2014 price are read, ordered by sort_nr, so teile keeps
            ' that order.
            command1 = New OleDbCommand(sql, conn)
            adapter1 = New OleDbDataAdapter(command1)
            ds1 = New DataSet
            ' The shared connection stays open for the fill and the row loop and is closed after
            ' the loop.
            conn.Open()

            ds1.Clear()
            adapter1.Fill(ds1, "preise")
            ' The table is added as "preise" and looked up as "Preise"; the DataSet lookup by name
            ' falls back to a case-insensitive match when only one table fits.
            test_tabel1 = ds1.Tables("Preise")

            'tabelle aus datenbank in dataset transferiert 

            k = 0     ' anzahl der artikelpositionen
            wert_e_preis = 0


            ' p starts True for each row and any failed rule below clears it.
            For Each row In test_tabel1.Rows 'einlesen preise und überprüfen ob ein qm wert und eine bezeigung vorhanden
                p = True
                ' A null price counts as 0 and drops the row.
                If DBNull.Value.Equals(row.Item("Preise_2014")) Then
                    wert_e_preis = 0
                Else
                    wert_e_preis = row.Item("Preise_2014")
                End If
                If DBNull.Value.Equals(row.Item("WAC")) Then
                    wert_wac = ""
                Else
                    wert_wac = row.Item("WAC")
                End If

                ' Rows tagged for the other range are dropped. An empty or other WAC value keeps
                ' the row in both ranges.
                If wert_e_preis = 0 Then p = False
                If qm = 130 And wert_wac = "190" Then p = False
                If qm = 190 And wert_wac = "130" Then p = False

                If DBNull.Value.Equals(row.Item("METALL")) Then
                    wert_art = ""
                Else
                    wert_art = row.Item("METALL")
                End If
                ' Besides the checks above, the METALL mark decides whether a row is taken: only X,
                ' in either case, keeps it.
                If UCase(wert_art) <> "X" Then
                    p = False
                End If
                'Daten ausschließlich Bereich 130qm ausgeben.... 
                If p = True Then
                    ' Kept rows fill teile from slot 1 upward. The combined bezeichung joins parts
                    ' 1 to 4 with spaces and trims only the ends, so "Rohr", "", "DN 150", ""
                    ' gives "Rohr  DN 150" with two spaces.
                    k = k + 1 ' variable countet anzahl der Positionen

                    rec_id = row.Item("id")

                    'spaltenname Art-Nr   tabelle
                    If DBNull.Value.Equals(row.Item("Art_Nr")) Then
                        teile(k).artikel_nr = ""
                    Else
                        ' Article numbers are trimmed and uppercased, because every rule below
                        ' compares them with uppercase literals.
                        teile(k).artikel_nr = Trim(row.Item("Art_Nr"))
                    End If
                    teile(k).artikel_nr = UCase(teile(k).artikel_nr)

                    'spaltenname bezeichnung_1   tabelle
                    If DBNull.Value.Equals(row.Item("bezeichnung_1")) Then
                        teile(k).bezeichung_1 = ""
                    Else
                        teile(k).bezeichung_1 = Trim(row.Item("bezeichnung_1"))
                    End If

                    'spaltenname bezeichnung_2    tabelle
                    If DBNull.Value.Equals(row.Item("bezeichnung_2")) Then
                        teile(k).bezeichung_2 = ""
                    Else
                        teile(k).bezeichung_2 = Trim(row.Item("bezeichnung_2"))
                    End If

                    'spaltenname bez_3        tabelle
                    If DBNull.Value.Equals(row.Item("bezeichnung_3")) Then
                        teile(k).bezeichung_3 = ""
                    Else
                        teile(k).bezeichung_3 = Trim(row.Item("bezeichnung_3"))
                    End If
                    'spaltenname bezeichnung_4  tabelle
                    If DBNull.Value.Equals(row.Item("bezeichnung_4")) Then
                        teile(k).bezeichung_4 = ""
                    Else
                        teile(k).bezeichung_4 = Trim(row.Item("bezeichnung_4"))
                    End If

                    'spaltenname bild  tabelle
                    If DBNull.Value.Equals(row.Item("bild")) Then
                        teile(k).bild = ""
                    Else
                        teile(k).bild = Trim(row.Item("bild"))
                    End If
                    ' An empty picture name becomes "nicht_da".
                    If teile(k).bild = "" Then teile(k).bild = "nicht_da"

                    'spaltenname e_preis  tabelle
                    teile(k).e_preis = wert_e_preis

                    'Einmal zusammengesetzte Bezeichnung erstellen für eine gute bedinlesbarkeit
                    teile(k).bezeichung = Trim(teile(k).bezeichung_1 + " " + teile(k).bezeichung_2 + " " + teile(k).bezeichung_3 + " " + teile(k).bezeichung_4)

                End If      'p = true

            Next ' row In test_tabel.Rows

            conn.Close()
            ' anz_teile bounds every later loop over teile; slots above it keep their reset
            ' values.
            anz_teile = k
            '****************************  Mengenberechnung Teile   ***************************
            '************************************************************************
            '************************************************************************
            'Mengen berechnen der Teile
            If qm = 130 Then
                ' Base quantities for the 130 range are added once for each matching slot, so an
                ' article number loaded twice gets the amount in both slots.
                For k = 1 To anz_teile
                    'Festverbaute Elemente prüfen
                    '***********************************************
                    'Positionen schon verbaur vor Ort, Lage Kanalsystem oder Ventilatorentscheidung in Gruppe 2 enthalten
                    '***********************************************  
                    If teile(k).artikel_nr = "200WAC" Then teile(k).anzahl = teile(k).anzahl + 1
                    If teile(k).artikel_nr = "125COMPD" Then teile(k).anzahl = teile(k).anzahl + 4
                    If teile(k).artikel_nr = "125224TYP4A" Then teile(k).anzahl = teile(k).anzahl + 3
                    If teile(k).artikel_nr = "125RED3WIX151" Then teile(k).anzahl = teile(k).anzahl + 2
                    If teile(k).artikel_nr = "151QWI90B3WIX01" Then teile(k).anzahl = teile(k).anzahl + 2
                    If teile(k).artikel_nr = "50KSB" Then teile(k).anzahl = teile(k).anzahl + 2
                Next
            End If

            If qm = 190 Then
                ' Base quantities for the 190 range, using 150 sized parts in place of the 125
                ' sized ones.
                For k = 1 To anz_teile
                    'Festverbaute Elemente prüfen
                    '***********************************************
                    'Positionen schon verbaur vor Ort, Lage Kanalsystem oder Ventilatorentscheidung in Gruppe 2 enthalten
                    '***********************************************   
                    If teile(k).artikel_nr = "150COMPD" Then teile(k).anzahl = teile(k).anzahl + 4
                    If teile(k).artikel_nr = "150250TYP4A" Then teile(k).anzahl = teile(k).anzahl + 3
                    If teile(k).artikel_nr = "151QUG3WIX" Then teile(k).anzahl = teile(k).anzahl + 2
                    If teile(k).artikel_nr = "151QWI90B3WIX01" Then teile(k).anzahl = teile(k).anzahl + 2
                    If teile(k).artikel_nr = "50KSB" Then teile(k).anzahl = teile(k).anzahl + 2
                Next
            End If

            '****************************  Mengenberechnung Armaturen   ************************
            'Grüner Bereich des Arbeitsblattes           ***************************************
            '************************************************************************************

            wert_neg_abs = 0
            x = 0
            ' Each floor's room slots are handled in two halves: pass 1 reads rooms 1 to 4 (x = 0)
            ' and pass 2 reads rooms 5 to 8 (x = 4).
            For i = 1 To 2
                If i = 2 Then
                    x = 4
                Else
                    x = 0
                End If

                ' f, d, g and h count the active rooms in this half for cellar, ground floor,
                ' first and second upper floor; t counts how many of these floors have any.
                t = 0
                f = 0
                d = 0
                g = 0
                h = 0
                babsch = False
                For z = 1 To 4
                    ' A living room counts twice, so four active rooms including a living room
                    ' give 5.
                    If zimmer(1, z + x).aktiv = True Then
                        f = f + 1
                        If zimmer(1, z + x).raum_name = "Wohnzimmer" Then
                            f = f + 1
                        End If

                    End If
                Next

                ' t counts the floors that have at least one active room in this half.
                If f > 0 Then t = t + 1

                For z = 1 To 4
                    If zimmer(2, z + x).aktiv = True Then
                        d = d + 1
                        If zimmer(2, z + x).raum_name = "Wohnzimmer" Then
                            d = d + 1
                        End If
                    End If
                Next
                If d > 0 Then t = t + 1

                For z = 1 To 4
                    If zimmer(3, z + x).aktiv = True Then
                        g = g + 1
                        If zimmer(3, z + x).raum_name = "Wohnzimmer" Then
                            g = g + 1
                        End If

                    End If
                Next
                If g > 0 Then t = t + 1

                For z = 1 To 4
                    If zimmer(4, z + x).aktiv = True Then
                        h = h + 1
                        If zimmer(4, z + x).raum_name = "Wohnzimmer" Then
                            h = h + 1
                        End If
                    End If
                Next
                If h > 0 Then t = t + 1
                wert_neg_abs = 0
                WERT1 = ""

                ' Later checks overwrite earlier ones, so the highest floor with rooms wins: with
                ' rooms in the cellar and on the first upper floor, WERT1 is "og1" and
                ' wert_neg_abs is g.
                If f > 0 Then
                    wert_neg_abs = f
                    WERT1 = "keller"
                End If
                If d > 0 Then
                    wert_neg_abs = d
                    WERT1 = "erd"
                End If
                If g > 0 Then
                    wert_neg_abs = g
                    WERT1 = "og1"
                End If
                If h > 0 Then
                    wert_neg_abs = h
                    WERT1 = "og2"
                End If

                '************  Bereich 130 qm  *************************
                If qm = 130 Then

                    ' The chosen floor's count selects one set of parts. Counts above 4, possible
                    ' with living rooms, match no branch and add nothing, and a count of 0 adds
                    ' nothing either.
                    For k = 1 To anz_teile
                        If wert_neg_abs = 1 Then
                            If teile(k).artikel_nr = "125COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                            If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                            If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                            If teile(k).artikel_nr = "151QRED3WIX100" Then teile(k).anzahl = teile(k).anzahl + 1
                        End If
                        If wert_neg_abs = 2 Then
                            If teile(k).artikel_nr = "125COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                            If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                            If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                            If teile(k).artikel_nr = "151QRED3WIX151" Then teile(k).anzahl = teile(k).anzahl + 1
                        End If
                        If wert_neg_abs = 3 Then
                            If teile(k).artikel_nr = "125COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                            If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                            If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                            If teile(k).artikel_nr = "151QRED3WIX003" Then teile(k).anzahl = teile(k).anzahl + 1
                        End If
                        If wert_neg_abs = 4 Then
                            If teile(k).artikel_nr = "125COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                            If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                            If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                            If teile(k).artikel_nr = "151QRED3WIX004" Then teile(k).anzahl = teile(k).anzahl + 1
                        End If
                    Next
                    ' The chosen floor is removed from t and from its counter, so it is not
                    ' counted again in the w loop.
                    t = t - 1
                    If WERT1 = "keller" Then f = 0   'automatikprüfung
                    If WERT1 = "erd" Then d = 0      'automatikprüfung
                    If WERT1 = "og1" Then g = 0      'automatikprüfung
                    If WERT1 = "og2" Then h = 0      'automatikprüfung

                    If t > 0 Then

                        ' Only cellar, ground floor and first upper floor are handled here; the
                        ' second upper floor is always the chosen floor when it has rooms, and its
                        ' count was just cleared.
                        For w = 1 To 3

                            geschoss_anz = 0

                            If w = 1 And f > 0 Then geschoss_anz = f ' abfrage ob aus variablenspeicher art geschoss eintragen soll, eingangsabfrage auf  KELLER
                            If w = 2 And d > 0 Then geschoss_anz = d ' abfrage ob aus variablenspeicher art geschoss eintragen soll, eingangsabfrage auf  ERD
                            If w = 3 And g > 0 Then geschoss_anz = g ' abfrage ob aus variablenspeicher art geschoss eintragen soll, eingangsabfrage auf  OG1

                            For k = 1 To anz_teile
                                ' Example: ground floor d = 2 with one living room and first upper
                                ' floor g = 1. Above, og1 with count 1 adds 0.5 125COMPD, 3
                                ' 151ADBL001, 1.5 151QUADRO3WV and 1 151QRED3WIX100. Here w = 2
                                ' with count 2 adds 0.5 125COMPD, 1 125AZ90B3WIX151, 3 151ADBL001,
                                ' 1.5 151QUADRO3WV and 1 151QAZ903WIX151.
                                If geschoss_anz = 1 Then
                                    If teile(k).artikel_nr = "125COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                                    If teile(k).artikel_nr = "125AZ90B3WIX151" Then teile(k).anzahl = teile(k).anzahl + 1
                                    If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                                    If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                                    If teile(k).artikel_nr = "151QRED3WIX100" Then teile(k).anzahl = teile(k).anzahl + 1
                                End If

                                If geschoss_anz = 2 Then
                                    If teile(k).artikel_nr = "125COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                                    If teile(k).artikel_nr = "125AZ90B3WIX151" Then teile(k).anzahl = teile(k).anzahl + 1
                                    If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                                    If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                                    If teile(k).artikel_nr = "151QAZ903WIX151" Then teile(k).anzahl = teile(k).anzahl + 1
                                End If

                                If geschoss_anz = 3 Then
                                    If teile(k).artikel_nr = "125COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                                    If teile(k).artikel_nr = "125AZ90B3WIX151" Then teile(k).anzahl = teile(k).anzahl + 1
                                    If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                                    If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                                    If teile(k).artikel_nr = "151QVLK3WIX003" Then teile(k).anzahl = teile(k).anzahl + 1
                                End If

                                If geschoss_anz = 4 Then
                                    If teile(k).artikel_nr = "125COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                                    If teile(k).artikel_nr = "125AZ90B3WIX151" Then teile(k).anzahl = teile(k).anzahl + 1
                                    If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                                    If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                                    If teile(k).artikel_nr = "151QVLK3WIX004" Then teile(k).anzahl = teile(k).anzahl + 1
                                End If

                            Next
                        Next
                    End If
                End If

                '************  Bereich 190 qm  *************************
                If qm = 190 Then

                    ' The 190 range follows the same structure with 150COMPD and its own reducer
                    ' articles for each count.
                    For k = 1 To anz_teile
                        If wert_neg_abs = 1 Then
                            If teile(k).artikel_nr = "150COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                            If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                            If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                            If teile(k).artikel_nr = "151QRED3WIX100" Then teile(k).anzahl = teile(k).anzahl + 1
                        End If
                        If wert_neg_abs = 2 Then
                            If teile(k).artikel_nr = "150COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                            If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                            If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                            If teile(k).artikel_nr = "100QAZ903WIX151" Then teile(k).anzahl = teile(k).anzahl + 1
                        End If
                        If wert_neg_abs = 3 Then
                            If teile(k).artikel_nr = "150COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                            If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                            If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                            If teile(k).artikel_nr = "151QVLK3WIX003" Then teile(k).anzahl = teile(k).anzahl + 1
                        End If
                        If wert_neg_abs = 4 Then
                            If teile(k).artikel_nr = "150COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                            If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                            If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                            If teile(k).artikel_nr = "151QVLK3WIX004" Then teile(k).anzahl = teile(k).anzahl + 1
                        End If
                    Next
                    ' As in the 130 branch, the chosen floor leaves t and its counter is cleared
                    ' before the remaining floors are added.
                    t = t - 1
                    If WERT1 = "keller" Then f = 0   'automatikprüfung
                    If WERT1 = "erd" Then d = 0      'automatikprüfung
                    If WERT1 = "og1" Then g = 0      'automatikprüfung
                    If WERT1 = "og2" Then h = 0      'automatikprüfung
                    If t > 0 Then

                        ' The remaining floors add parts keyed by their own count, with
                        ' 150AZ90B3WIX151 in place of the 125 elbow.
                        For w = 1 To 3

                            geschoss_anz = 0

                            If w = 1 And f > 0 Then geschoss_anz = f ' abfrage ob aus variablenspeicher art geschoss eintragen soll, eingangsabfrage auf  KELLER
                            If w = 2 And d > 0 Then geschoss_anz = d ' abfrage ob aus variablenspeicher art geschoss eintragen soll, eingangsabfrage auf  ERD
                            If w = 3 And g > 0 Then geschoss_anz = g ' abfrage ob aus variablenspeicher art geschoss eintragen soll, eingangsabfrage auf  OG1

                            For k = 1 To anz_teile
                                If geschoss_anz = 1 Then
                                    If teile(k).artikel_nr = "150COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                                    If teile(k).artikel_nr = "150AZ90B3WIX151" Then teile(k).anzahl = teile(k).anzahl + 1
                                    If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                                    If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                                    If teile(k).artikel_nr = "151QRED3WIX100" Then teile(k).anzahl = teile(k).anzahl + 1
                                End If

                                If geschoss_anz = 2 Then
                                    If teile(k).artikel_nr = "150COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                                    If teile(k).artikel_nr = "150AZ90B3WIX151" Then teile(k).anzahl = teile(k).anzahl + 1
                                    If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                                    If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                                    If teile(k).artikel_nr = "100QAZ903WIX151" Then teile(k).anzahl = teile(k).anzahl + 1
                                End If

                                If geschoss_anz = 3 Then
                                    If teile(k).artikel_nr = "150COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                                    If teile(k).artikel_nr = "150AZ90B3WIX151" Then teile(k).anzahl = teile(k).anzahl + 1
                                    If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                                    If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                                    If teile(k).artikel_nr = "151QVLK3WIX003" Then teile(k).anzahl = teile(k).anzahl + 1
                                End If

                                If geschoss_anz = 4 Then
                                    If teile(k).artikel_nr = "150COMPD" Then teile(k).anzahl = teile(k).anzahl + 0.5
                                    If teile(k).artikel_nr = "150AZ90B3WIX151" Then teile(k).anzahl = teile(k).anzahl + 1
                                    If teile(k).artikel_nr = "151ADBL001" Then teile(k).anzahl = teile(k).anzahl + 3
                                    If teile(k).artikel_nr = "151QUADRO3WV" Then teile(k).anzahl = teile(k).anzahl + 1.5
                                    If teile(k).artikel_nr = "151QVLK3WIX004" Then teile(k).anzahl = teile(k).anzahl + 1
                                End If
                            Next
                        Next
                    End If
                End If 'Abfrage Bereich 130 oder 190
            Next 'Artikelgruppen berechnen
            '****************************  Mengenberechnung Zubehör   ***************************
            'Gelber Bereich im Arbeitsblatt               *******************************************
            '*************************************************************************************


            i = 0
            ' Accessories are added per active room on all four floors, going only by the aktiv
            ' flag. The loop reuses g as the floor index and i as the room weight.
            For g = 1 To 4
                For z = 1 To 8
                    If zimmer(g, z).aktiv = True Then
                        If zimmer(g, z).raum_name = "Wohnzimmer" Then
                            ' A living room weighs 2 and every other active room 1.
                            i = 2
                        Else
                            i = 1
                        End If
                        For k = 1 To anz_teile
                            ' Six units of 100QUADRO3WV15 per weight, so a living room adds 12;
                            ' this total is later rounded up to packs of 15.
                            If teile(k).artikel_nr = "100QUADRO3WV15" Then teile(k).anzahl = teile(k).anzahl + (i * 6)

                            If teile(k).artikel_nr = "100QUL903WIX125" Then teile(k).anzahl = teile(k).anzahl + i

                            ' Rooms 1 to 4 get 125ULCK. Rooms 5 to 8 get 125URHK and 125FILTAB,
                            ' matching the two halves used in the fittings loop.
                            If z <= 4 Then
                                If teile(k).artikel_nr = "125ULCK" Then teile(k).anzahl = teile(k).anzahl + i
                            Else
                                If teile(k).artikel_nr = "125URHK" Then teile(k).anzahl = teile(k).anzahl + i
                                If teile(k).artikel_nr = "125FILTAB" Then teile(k).anzahl = teile(k).anzahl + i
                            End If

                        Next
                    End If
                Next
            Next
            ' The device location adds connection parts; for the cellar, both ranges add the same
            ' amounts.
            If hp_l_standort_gerat.Text = "Kellergeschoss" Then
                If qm = 130 Then
                    For k = 1 To anz_teile
                        If teile(k).artikel_nr = "200LD001" Then teile(k).anzahl = teile(k).anzahl + 1
                        If teile(k).artikel_nr = "200LE008" Then teile(k).anzahl = teile(k).anzahl + 1
                        If teile(k).artikel_nr = "200REVIX150" Then teile(k).anzahl = teile(k).anzahl + 2
                    Next
                End If
                If qm = 190 Then
                    For k = 1 To anz_teile
                        If teile(k).artikel_nr = "200LD001" Then teile(k).anzahl = teile(k).anzahl + 1
                        If teile(k).artikel_nr = "200LE008" Then teile(k).anzahl = teile(k).anzahl + 1
                        If teile(k).artikel_nr = "200REVIX150" Then teile(k).anzahl = teile(k).anzahl + 2
                    Next
                End If
            End If

            ' This location adds parts only in the 130 range.
            If hp_l_standort_gerat.Text = "Rohr als Muffe" Then
                If qm = 130 Then
                    For k = 1 To anz_teile
                        If teile(k).artikel_nr = "150COMPD" Then teile(k).anzahl = teile(k).anzahl + 1
                        If teile(k).artikel_nr = "200REDVZL125" Then teile(k).anzahl = teile(k).anzahl + 2
                    Next
                End If
            End If

            ' On the ground floor, the 130 range takes one 125LG001 and the 190 range two
            ' 200LG002.
            If hp_l_standort_gerat.Text = "Erdgeschoss" Then
                If qm = 130 Then
                    For k = 1 To anz_teile
                        If teile(k).artikel_nr = "125LG001" Then teile(k).anzahl = teile(k).anzahl + 1
                    Next
                End If
                If qm = 190 Then
                    For k = 1 To anz_teile
                        If teile(k).artikel_nr = "200LG002" Then teile(k).anzahl = teile(k).anzahl + 2
                    Next
                End If
            End If

            ' In the attic, the 190 range also adds 200DDF003.
            If hp_l_standort_gerat.Text = "Dachgeschoss" Then
                If qm = 130 Then
                    For k = 1 To anz_teile
                        If teile(k).artikel_nr = "125LG001" Then teile(k).anzahl = teile(k).anzahl + 1
                    Next
                End If
                If qm = 190 Then
                    For k = 1 To anz_teile
                        If teile(k).artikel_nr = "200LG002" Then teile(k).anzahl = teile(k).anzahl + 1
                        If teile(k).artikel_nr = "200DDF003" Then teile(k).anzahl = teile(k).anzahl + 1
                    Next
                End If
            End If

            ' A flat location adds one set of the range's connection article.
            If hp_l_standort_gerat.Text = "Wohnung" Then
                If qm = 130 Then
                    For k = 1 To anz_teile
                        If teile(k).artikel_nr = "125LG001" Then teile(k).anzahl = teile(k).anzahl + 1
                    Next
                End If
                If qm = 190 Then
                    For k = 1 To anz_teile
                        If teile(k).artikel_nr = "200LG002" Then teile(k).anzahl = teile(k).anzahl + 1
                    Next
                End If
            End If

            'Prüfen ob Schall erforderlich 
            If prg_modus = "luxus" Or alternative.schall = "ja" Then
                ' The sound damper quantity is set rather than added, so it always equals the
                ' count of bedrooms and children's rooms found during validation.
                For k = 1 To anz_teile
                    If teile(k).artikel_nr = "100QSD3W0500" Then teile(k).anzahl = durchlauf_kanal ' schalldämmerwert
                Next
            End If

            '****************************  Mengenberechnung Armaturen   ***************************
            'Blauer Bereich im Arbeitsblatt               *******************************************
            '*************************************************************************************
            For k = 1 To anz_teile
                ' Rounds up to whole packs of 15: 20 units give Int(20/15) = 1 and a remainder of
                ' 5, so 2 packs; exactly 30 gives 2. Zero is left unchanged.
                If teile(k).artikel_nr = "100QUADRO3WV15" Then
                    wert_e_preis = teile(k).anzahl
                    If wert_e_preis > 0 Then
                        i = Int(wert_e_preis / 15)
                        j = wert_e_preis - (i * 15)
                        If j > 0 Then i = i + 1 'eine packung dazu addieren da noch zin ermittelt
                        teile(k).anzahl = i
                    End If
                End If
                ' Packs of 5: 7 filters give 1 pack and a remainder of 2, so 2 packs.
                If teile(k).artikel_nr = "125FILTAB" Then
                    wert_e_preis = teile(k).anzahl
                    If wert_e_preis > 0 Then
                        i = Int(wert_e_preis / 5)
                        j = wert_e_preis - (i * 5)
                        If j > 0 Then i = i + 1 'eine packung dazu addieren da noch zin ermittelt
                        teile(k).anzahl = i
                    End If
                End If
                If teile(k).artikel_nr = "151QUADRO3WV" Then
                    ' The half steps added per floor are rounded up to whole units, so 4.5 becomes
                    ' 5 and 3 stays 3.
                    If Int(teile(k).anzahl) < teile(k).anzahl Then teile(k).anzahl = Int(teile(k).anzahl) + 1
                End If
            Next

            'alternativ element 130 oder 190 mit updaten der verb. mengen und wechsel artikelnummer auf die verbaubare
            If qm = 130 Then
                ' Called only after all quantities and pack roundings are final, with the range
                ' chosen above as text.
                alternative_elemente("130")
            Else
                alternative_elemente("190")
            End If

            ' in_gitter("neu") and then preis_rechnen run in this order after the alternative
            ' elements.
            in_gitter("neu")

            preis_rechnen() 'preisbrechnung wie gehabt

            '### PREISBERECHNUNG ENDE ALLGEMEIN
            '************************************************************************

            'Hinweistext je nach Wert WE auf Tab l3 ein oder ausblenden
            '*****************************************************************************************
            If Val(hp_e_wohneinheiten.Text) = 0 Then
                ' The note is shown only when the number of residential units reads as non-zero;
                ' empty text gives 0 and hides it.
                hp_a_hinweis_wohneinheit.Visible = False
            Else
                hp_a_hinweis_wohneinheit.Visible = True
            End If

            ' Removing and re-adding puts the parts and print pages after any remaining pages, in
            ' this order; index 2 selects the third page, which is the parts page when exactly two
            ' other pages remain.
            hp_Tab.TabPages.Remove(tabi_3_bauteile)
            hp_Tab.TabPages.Remove(tabi_4_drucken)
            hp_Tab.TabPages.Add(tabi_3_bauteile)
            hp_Tab.TabPages.Add(tabi_4_drucken)
            hp_Tab.SelectedIndex = 2

        End If    'test fehler prüfung

    End Sub
End Class
