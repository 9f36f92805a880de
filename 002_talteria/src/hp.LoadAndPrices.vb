' Sets up the main quotation form when it loads and computes the price summary of the current
' quote. The load handler turns on test mode if a marker file exists, picks the program mode from
' the Modus key in grund.dat, sets window titles, default selections and grid column widths, and
' reads the VAT rate into my_mwst. preis_rechnen adds up the parts lists teile and so_teile, then
' applies surcharge, discount and VAT. It places each visible result row at the next position in
' posi. It relies on my_mwst having been read at load.
Partial Public Class hp
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once when the form loads. Order matters in places: prg_modus must be set before the
    ''' read-only choice for grid column 2 near the end.
    ''' </summary>
    Private Sub hp_1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim anzahl_zeichen, form_body As String
        Dim dateifont_groesse As Integer
        Dim test, selected_jahr As Object
        Dim mein_preismodus As String
        Dim datei_info As IO.FileInfo
        Dim pfad_preise As String
        Dim problem_text, heute, zeitstempel As String


        ' Test auf Testmodus

        Dim datei As String
        ' testmode is on exactly when this file exists next to the executable; further down it
        ' fills sample inputs such as house area, building type and rooms.
        datei = System.IO.Path.Combine(Application.StartupPath, "pukpuk.test")
        testmode = False
        If IO.File.Exists(datei) Then
            testmode = True
        Else
            testmode = False
        End If

        selected_jahr = "aus"
        angebot_gespeichert = True
        Me.Top = 10
        Me.Left = 10
        preisliste = "2013"

        hp_hinweis.Visible = False


        ' Bildschirmschrift
        global_form_breit = 1024
        global_form_hoch = 760


        dateifont_groesse = Me.FontHeight
        ' Only font heights 13 and 15 set the scaling factors; any other height leaves
        ' global_faktor and gitter_faktor at whatever they held before.
        If dateifont_groesse = 13 Then
            global_faktor = 1.0
            gitter_faktor = 1.0
        End If

        If dateifont_groesse = 15 Then
            global_faktor = 1.2
            gitter_faktor = 1.04
        End If


        ' Angebotsmodus luxus oder profi
        mein_preismodus = my_ini_lesen("grund.dat", "optionen_luft", "Modus")  'Modus aus Uebergabedatei
        ' test starts True and is cleared by either recognised mode, so a missing or unrecognised
        ' Modus value falls through to basic mode, with the parts button and manual-quote menu
        ' hidden.
        test = True
        hp_menu_lv_erstellen.Visible = False
        If mein_preismodus = "Luxus" Then
            prg_modus = "luxus"
            test = False
            hp_b_alle_bauteile.Visible = False
            hp_menu_lv_erstellen.Visible = False
        End If

        If mein_preismodus = "Profi" Then
            prg_modus = "profi"
            test = False
            hp_b_alle_bauteile.Visible = True
            hp_menu_lv_erstellen.Visible = True
        End If

        If test = True Then
            prg_modus = "basic"
            hp_b_alle_bauteile.Visible = False
            hp_menu_lv_erstellen.Visible = False
        End If

        hp_grech.hp_gr_l.SelectedIndex = 0

        hp_menu_lv_erstellen.Text = "Manuelles Angebot erstellen"
        angebots_art = "ang"

        'Pruefung ob Preisliste aktuell ist.
        pfad_preise = Application.StartupPath & "\preise_luft.mdb"
        datei_info = New IO.FileInfo(pfad_preise)

        heute = Date.Today
        ' Rebuilds today's date as yyyy-mm-dd by cutting fixed character positions from its string
        ' form, which assumes a dd.mm.yyyy display; in that order a plain string comparison sorts
        ' the same way as the dates.
        zeitstempel = Mid(heute, 7, 4) & "-" & Mid(heute, 4, 2) & "-" & Mid(heute, 1, 2)
        ' Once the cutoff has passed, the user gets a warning box asking them to download a
        ' program update.
        If zeitstempel > "2015-03-01" Then
            datenbank_aktuell = True
            problem_text = "Die Preisdatenbank ist veraltert." & Chr(13) & Chr(13) & "Bitte laden Sie ein Update des Programmes unter "
            problem_text = problem_text & "www.sytavo.com herunter."
            MsgBox(problem_text, MsgBoxStyle.Exclamation, "Problem")
        Else
            datenbank_aktuell = True
        End If

        ' Positionszuordnung
        pos_sichern()

        anzahl_zeichen = "Angebotssoftware WAC - Rennelia air control"
        form_body = "Angebotssoftware WAC - Rennelia air control 2.0 / Preise 2014 (BETA-VERSION - Nur zum Testen)"
        ' The long title goes on this form, while the shorter prefix labels each secondary form
        ' with its section name after an arrow.
        Me.Text = form_body
        hp_grund.Text = anzahl_zeichen & " -> Grundeinstellungen"
        hp_kunden_db.Text = anzahl_zeichen & "-> Kundendatenbank"
        hp_kunden_suche.Text = anzahl_zeichen & "-> Suche eines Kunden"
        hp_load.Text = anzahl_zeichen & "-> Laden eines Angebots"
        hp_kunden_db.Text = anzahl_zeichen & "-> Kundendatenbank"
        hp_grech.Text = anzahl_zeichen & "-> Grundlagen der Berechnung"
        hp_db_suche.Text = anzahl_zeichen & "-> Zusatzbauteile suchen"
        hp_hinweis.Text = "Zusatzinfos"
        hp_druck.Text = anzahl_zeichen

        neues_angebot()

        form_geladen = "ja"
        hp_p_erd_noda.Checked = True
        hp_p_keller_noda.Checked = True
        hp_p_og1_noda.Checked = True
        hp_p_og2_noda.Checked = True
        hp_p_erd_da.Checked = True
        hp_l_systemauswahl.SelectedIndex = 0

        If testmode = True Then
            hp_e_haus_qm.Text = "150"
            hp_l_bauart_haus.SelectedIndex = 1
            hp_l_standort_gerat.SelectedIndex = 1
            hp_l_systemauswahl.SelectedIndex = 1
            hp_e_wohneinheiten.Text = 0
            hp_l_zimmer_erd_1.SelectedIndex = 2

        End If
        gg.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Arial", 10, FontStyle.Bold)
        gg.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 10, FontStyle.Regular)
        gg.Left = 10

        hp_a_beschreibung_1.BackColor = System.Drawing.ColorTranslator.FromWin32(RGB(224, 224, 224))
        hp_a_beschreibung_2.BackColor = System.Drawing.ColorTranslator.FromWin32(RGB(224, 224, 224))
        hp_a_beschreibung_3.BackColor = System.Drawing.ColorTranslator.FromWin32(RGB(224, 224, 224))
        hp_a_beschreibung_4.BackColor = System.Drawing.ColorTranslator.FromWin32(RGB(224, 224, 224))
        hp_a_pos_nr_ausgabe.BackColor = System.Drawing.ColorTranslator.FromWin32(RGB(224, 224, 224))

        ' Val turns a missing or non-numeric Mwst entry into 0, which preis_rechnen then uses as
        ' the VAT percentage.
        my_mwst = Val(my_ini_lesen("grund.dat", "Optionen", "Mwst"))


        ' Eigentlich sollte gg.columns(2).readonly auch ausreichen. Das ist aber nicht so, da sonst die Uber-
        ' schrift der 1. Zeile booleanisch wird und keine Uebertragung mehr moeglich ist
        If prg_modus = "profi" Then
            gg.Columns(2).ReadOnly = False
        Else
            gg.Columns(2).ReadOnly = True
        End If


        ' The parts and print tabs are taken off the tab strip at start, along with the magnifier
        ' and picture box.
        hp_Tab.TabPages.Remove(tabi_3_bauteile)
        hp_Tab.TabPages.Remove(tabi_4_drucken)
        pic_lupe_teile.Visible = False
        bildbox.Visible = False

        test = 1
        ' test is reused as a plain multiplier of 1 and gitter_faktor is reset to 1.0, so the
        ' widths below are the literal pixel values whatever font factor was chosen above.
        gitter_faktor = 1.0
        gg.Columns(0).Width = 170 * test * gitter_faktor
        gg.Columns(1).Width = 495 * test * gitter_faktor
        gg.Columns(2).Width = 80 * test * gitter_faktor
        gg.Columns(3).Width = 100 * test * gitter_faktor
        gg.Columns(4).Width = 100 * test * gitter_faktor
        ' Column 1 is then resized to fill the space left inside the grid, minus a 10-pixel
        ' margin; for a grid 1000 wide that is 990 - 170 - 80 - 100 - 100 = 540.
        gg.Columns(1).Width = (gg.Width - 10) - gg.Columns(0).Width - gg.Columns(2).Width - gg.Columns(3).Width - gg.Columns(4).Width

        gg_so.Columns(0).Width = 120 * test * gitter_faktor
        gg_so.Columns(1).Width = 550 * test * gitter_faktor
        gg_so.Columns(2).Width = 80 * test * gitter_faktor
        gg_so.Columns(3).Width = 100 * test * gitter_faktor
        gg_so.Columns(4).Width = 100 * test * gitter_faktor
        ' Same rule for the second grid: at width 1000 column 1 gets 990 - 120 - 80 - 100 - 100 =
        ' 590.
        gg_so.Columns(1).Width = (gg_so.Width - 10) - gg_so.Columns(0).Width - gg_so.Columns(2).Width - gg_so.Columns(3).Width - gg_so.Columns(4).Width

    End Sub

    ''' <summary>
    ''' Builds the price block of the quote. Each row that is shown takes the next slot from posi
    ''' via zaehler, so hidden rows leave no gaps. Example: a list total of 1000 with a 10 surcharge
    ''' gives 100 and 1100; a discount field of 5 takes 55, giving 1045 net; 19 % VAT adds 198.55
    ''' for 1243.55. Each stage's figure is also kept in a sumi_ field.
    ''' </summary>
    Sub preis_rechnen()



        Dim zaehler, listenpreis, zuschlag, rabatt, mwst, zwischensumme As Object
        Dim rabattfaktor As Object
        Dim platzhalter, problem_pos, teil_nr As Object


        zuschlag = load_zuschlag
        ' Both percentages come from grund.dat; Val makes a missing entry 0, which hides the
        ' matching rows.
        rabatt = Val(my_ini_lesen("grund.dat", "rabatt", "rabatt_luft"))
        zuschlag = Val(my_ini_lesen("grund.dat", "zuschlag", "zuschlag_luft"))

        listenpreis = 0
        zaehler = 0
        rabattfaktor = 0
        zwischensumme = 0
        problem_pos = False

        ' Both parts arrays are indexed from 1 to their counts; a count of 0 adds nothing, so an
        ' empty quote totals 0.
        For teil_nr = 1 To anz_teile
            listenpreis = listenpreis + teile(teil_nr).anzahl * teile(teil_nr).e_preis
        Next

        For teil_nr = 1 To anz_so_teile
            listenpreis = listenpreis + so_teile(teil_nr).anzahl * so_teile(teil_nr).e_preis
        Next


        ' The list price row, and later a separator line, only appear when a surcharge or discount
        ' changes the total; otherwise every adjustment row is hidden.
        If rabatt > 0 Or zuschlag > 0 Then
            zaehler = zaehler + 1
            hp_a_listenpreis.Visible = True
            hp_a_listenpreis.Top = posi(zaehler)
            hp_a_listenpreis_wert.Visible = True
            hp_a_listenpreis_wert.Top = posi(zaehler)
            hp_a_listenpreis_wert.Text = Format(listenpreis, "c")
            sumi_listenpreis = listenpreis
            problem_pos = True
        Else
            hp_a_listenpreis.Visible = False
            hp_a_listenpreis_wert.Visible = False
            hp_a_zuschlag.Visible = False
            hp_a_zuschlag_wert.Visible = False
            hp_a_rabatt.Visible = False
            hp_a_rabatt_wert.Visible = False
            hp_a_rabatt_abzug.Visible = False
            hp_l_strich_1.Visible = False

        End If

        zwischensumme = listenpreis


        If zuschlag > 0 Then
            zaehler = zaehler + 1
            hp_a_zuschlag.Visible = True
            hp_a_zuschlag.Top = posi(zaehler)
            hp_a_zuschlag_wert.Visible = True
            hp_a_zuschlag_wert.Top = posi(zaehler)
            ' The percentage is turned into an amount on the list total and added, so the discount
            ' below works on the marked-up sum.
            zuschlag = (zwischensumme / 100) * zuschlag
            hp_a_zuschlag_wert.Text = Format(zuschlag, "c")
            sumi_zuschlag = zuschlag
            zwischensumme = zwischensumme + zuschlag
        Else
            hp_a_zuschlag.Visible = False
            hp_a_zuschlag_wert.Visible = False
        End If


        ' The ini discount only decides whether the row is shown; the amount uses the percentage
        ' typed into hp_e_rabatt, with non-numeric text counting as 0.
        If rabatt > 0 Then
            zaehler = zaehler + 1
            hp_a_rabatt.Visible = True
            hp_a_rabatt.Top = posi(zaehler)
            hp_a_rabatt_abzug.Visible = True
            hp_a_rabatt_abzug.Top = posi(zaehler)
            hp_a_rabatt_wert.Visible = True
            hp_a_rabatt_wert.Top = posi(zaehler)
            hp_e_rabatt.Visible = True
            hp_e_rabatt.Top = posi(zaehler)
            platzhalter = Val(hp_e_rabatt.Text)
            ' The discount is not subtracted here; it is taken off when the net end price is
            ' formed below.
            rabattfaktor = (zwischensumme / 100) * platzhalter
            hp_a_rabatt_wert.Text = Format(rabattfaktor, "c")
            sumi_rabatt = rabattfaktor

        Else
            hp_a_rabatt.Visible = False
            hp_e_rabatt.Visible = False
            hp_a_rabatt_wert.Visible = False
            hp_a_rabatt_abzug.Visible = False

        End If

        If problem_pos = True Then
            zaehler = zaehler + 1
            hp_l_strich_1.Visible = True
            hp_l_strich_1.Top = posi(zaehler)
        End If

        ' Net price, VAT, the second line and the gross total are placed every time, after
        ' whichever optional rows came first.
        zaehler = zaehler + 1
        hp_a_endpreis.Top = posi(zaehler)
        hp_a_endpreis_wert.Top = posi(zaehler)
        zwischensumme = zwischensumme - rabattfaktor
        hp_a_endpreis_wert.Text = Format(zwischensumme, "c")
        sumi_endpreis = zwischensumme

        zaehler = zaehler + 1
        hp_a_mwst.Top = posi(zaehler)
        hp_a_mwst_wert.Top = posi(zaehler)
        ' VAT is my_mwst percent of the net price after discount; Str puts a leading space before
        ' a positive number.
        hp_a_mwst.Text = Str(my_mwst) & " % Mehrwertsteuer"
        mwst = (zwischensumme / 100) * my_mwst
        hp_a_mwst_wert.Text = Format(mwst, "c")
        sumi_mwst = mwst

        zaehler = zaehler + 1
        hp_l_strich_2.Top = posi(zaehler)

        zaehler = zaehler + 1
        hp_a_gesamtpreis.Top = posi(zaehler)
        hp_a_gesamtpreis_wert.Top = posi(zaehler)
        zwischensumme = zwischensumme + mwst
        hp_a_gesamtpreis_wert.Text = Format(zwischensumme, "c")
        sumi_gesamtpreis = zwischensumme

    End Sub


End Class
