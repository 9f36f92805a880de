' Shows and prices a parts list for a flue system in one form with two grids: gg lists the main
' parts held in teile, and gg_v lists the connection-pipe parts that
' hp_5_l_du_SelectedIndexChanged loads from the local .mdb database into v_teile. Edits go through
' a small state kept in gg_edit: CellBeginEdit sets it to "edit", CellValidating accepts only
' digit strings or an empty entry, and CellEndEdit writes the quantities back through in_gitter or
' in_gitter_v in "update" mode. Both refresh paths first run klemmband_rechnen, which derives
' clamp-band and seal counts from flagged parts, then recompute totals, height and list-price
' labels. Load records each control's geometry so Resize can scale controls and fonts,
' VisibleChanged takes over the window placement of the form navigated from, and the buttons hide
' this form and show the next or previous one. Option Compare Text makes the string comparisons
' here, such as the "JA" and mode-text checks, ignore case.
Option Compare Text

Imports System.Data
Imports System.Data.OleDb
Imports System.IO

Partial Public Class hp_5

    ''' <summary>
    ''' Geometry and font of one control as recorded at load time; Resize multiplies these by the
    ''' current scale factors, so they must stay the design values and are not written again after
    ''' Load.
    ''' </summary>
    Private Structure ControlPositionType
        Dim m_Left As Single
        Dim m_Top As Single
        Dim m_Width As Single
        Dim m_Height As Single
        Dim m_Font_hoch As Single
        Dim m_font_fett As Boolean
    End Structure
    ''' <summary>
    ''' Recorded layouts for the form's own controls, for tabi_1 and for tabi_2. Slots are filled
    ''' from index 1 in Controls enumeration order, so slot 0 stays unused and a container can hold
    ''' at most 100 direct controls before an index runs out of range. Resize pairs slot n with the
    ''' nth control, so each container must keep the same controls in the same order.
    ''' </summary>
    Dim m_Con_pos(100) As ControlPositionType
    Dim m_Con_pos_1(100) As ControlPositionType
    Dim m_Con_pos_2(100) As ControlPositionType

    ''' <summary>
    ''' Set to "ja" at the end of Load; until then Resize only enforces the minimum size and column
    ''' widths, because the layout arrays are still empty.
    ''' </summary>
    Dim form_geladen As String

    ''' <summary>
    ''' The database file is expected next to the executable.
    ''' </summary>
    Dim dbpath As String = Path.Combine(Application.StartupPath, "preise_rennelia_kiss.mdb")
    ''' <summary>
    ''' One connection for the whole form; it is opened only around the fill in
    ''' hp_5_l_du_SelectedIndexChanged and closed right after it.
    ''' </summary>
    Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Jet OLEDB:Database Password=<DB_PASSWORD> ; Data Source=" & dbpath & ";")

    ''' <summary>
    ''' Fills or refreshes gg from teile and updates the height and price labels. With "neu" the
    ''' grid is cleared and rebuilt; with "update" the quantities typed into column 2 are read back
    ''' into teile and the price columns are rewritten. Column 5 of each row holds the teile index
    ''' that gg_SelectionChanged uses to find the part. Any other art value skips both grid branches
    ''' but still recalculates the labels.
    ''' </summary>
    Sub in_gitter(ByVal art As String)
        Dim rabatt As String
        ' Rows are coloured by discount code only when this setting reads JA, in any letter case.
        rabatt = my_ini_lesen("grund.dat", "rabatte", "rabattfarbe")
        ' Runs before the grid is read, so the derived clamp-band and seal quantities shown below
        ' already follow the current quantities.
        klemmband_rechnen()

        Dim sp0 As Integer
        Dim zeile As Object
        If art = "update" Then
            zeile = -1
            For sp0 = 1 To anz_teile 'alle Bauteile kopieren
                ' In this view, rows exist only for parts that had a quantity above zero when "neu"
                ' added them, in teile order. A part is read when the next row holds its index in
                ' column 5, so a part set to 0 since then keeps its row and the rows after it stay
                ' in step.
                If hp_5_b_auswahl.Text = "Alle Bauteile" Then
                    If zeile + 1 < gg.Rows.Count AndAlso gg.Rows(zeile + 1).Cells(5).Value = sp0 Then
                        zeile += 1
                        ' Column 2 holds only digits or the 0 written by CellEndEdit, so CDbl
                        ' turns a typed "12" into 12.
                        teile(sp0).anzahl = CDbl(gg.Rows(zeile).Cells(2).Value)
                        gg.Rows(zeile).Cells(3).Value = CDbl(teile(sp0).e_preis)
                        teile(sp0).g_preis = teile(sp0).anzahl * teile(sp0).e_preis
                        gg.Rows(zeile).Cells(4).Value = CDbl(teile(sp0).g_preis)
                        gg.Rows(zeile).Cells(5).Value = CInt(sp0)
                        ' Codes other than dw, ew and schacht leave the row's colour as it was.
                        If rabatt = "JA" Then
                            Select Case teile(sp0).rabatt_code
                                Case Is = "dw"
                                    gg.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(249, 179, 91)))
                                Case Is = "ew"
                                    gg.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(255, 229, 74)))
                                Case Is = "schacht"
                                    gg.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(235, 92, 55)))
                            End Select

                        End If
                    End If
                End If

                ' In this mode "neu" adds one row per part in teile order, so row zeile is simply
                ' part sp0 and no index check is needed; part 3, for example, is row 2.
                If hp_5_b_auswahl.Text = "Nur ausgewählte Teile" Then
                    zeile += 1
                    teile(sp0).anzahl = CDbl(gg.Rows(zeile).Cells(2).Value)
                    gg.Rows(zeile).Cells(4).Value = CDbl(teile(sp0).g_preis)
                    teile(sp0).g_preis = teile(sp0).anzahl * teile(sp0).e_preis
                    gg.Rows(zeile).Cells(4).Value = CDbl(teile(sp0).g_preis)
                    gg.Rows(zeile).Cells(5).Value = CInt(sp0)
                    If rabatt = "JA" Then
                        Select Case teile(sp0).rabatt_code
                            Case Is = "dw"
                                gg.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(249, 179, 91)))
                            Case Is = "ew"
                                gg.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(255, 229, 74)))
                            Case Is = "schacht"
                                gg.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(235, 92, 55)))
                        End Select
                    End If
                End If
            Next
        End If

        ' Rebuild: in "Alle Bauteile" mode only parts with a positive quantity get a row, so a
        ' part at 0 drops out of the grid; in "Nur ausgewählte Teile" mode every part up to
        ' anz_teile gets one.
        If art = "neu" Then
            gg.Rows.Clear()
            For sp0 = 1 To anz_teile ' alle Bauteile + Leere Zeilen ergänzen
                If hp_5_b_auswahl.Text = "Alle Bauteile" Then
                    If teile(sp0).anzahl > 0.0 Then
                        gg.Rows.Add(1)
                        ' The added row is the last one, so its index is Count - 1.
                        zeile = gg.Rows.Count - 1
                        gg.Rows(zeile).Cells(0).Value = teile(sp0).artikel_nr
                        gg.Rows(zeile).Cells(1).Value = teile(sp0).bezeichung
                        gg.Rows(zeile).Cells(2).Value = teile(sp0).anzahl
                        gg.Rows(zeile).Cells(3).Value = CDbl(teile(sp0).e_preis)
                        ' g_preis is recomputed here rather than taken as stored, e.g. 4 parts at
                        ' 12.50 give 50.
                        teile(sp0).g_preis = teile(sp0).anzahl * teile(sp0).e_preis
                        gg.Rows(zeile).Cells(4).Value = CDbl(teile(sp0).g_preis)
                        gg.Rows(zeile).Cells(5).Value = CInt(sp0)
                        If rabatt = "JA" Then
                            Select Case teile(sp0).rabatt_code
                                Case Is = "dw"
                                    gg.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(249, 179, 91)))
                                Case Is = "ew"
                                    gg.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(255, 229, 74)))
                                Case Is = "schacht"
                                    gg.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(235, 92, 55)))
                            End Select
                        End If
                    End If
                End If

                If hp_5_b_auswahl.Text = "Nur ausgewählte Teile" Then
                    gg.Rows.Add(1)
                    zeile = gg.Rows.Count - 1
                    gg.Rows(zeile).Cells(0).Value = teile(sp0).artikel_nr
                    gg.Rows(zeile).Cells(1).Value = teile(sp0).bezeichung
                    gg.Rows(zeile).Cells(2).Value = teile(sp0).anzahl
                    gg.Rows(zeile).Cells(3).Value = CDbl(teile(sp0).e_preis)
                    gg.Rows(zeile).Cells(4).Value = CDbl(teile(sp0).g_preis)
                    teile(sp0).g_preis = teile(sp0).anzahl * teile(sp0).e_preis
                    gg.Rows(zeile).Cells(4).Value = CDbl(teile(sp0).g_preis)
                    gg.Rows(zeile).Cells(5).Value = CInt(sp0)
                    If rabatt = "JA" Then
                        Select Case teile(sp0).rabatt_code
                            Case Is = "dw"
                                gg.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(249, 179, 91)))
                            Case Is = "ew"
                                gg.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(255, 229, 74)))
                            Case Is = "schacht"
                                gg.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(235, 92, 55)))
                        End Select
                    End If
                End If
            Next
        End If
        ' --------------- Höhe rechnen
        Dim akt_hoch_make As Object                             ' Hochberechnen
        akt_hoch_make = 0
        ' Shaft builds count only parts whose hoch_system is schacht; all other builds count every
        ' part with a positive quantity. The sum of anzahl times hoch is divided by 1000 for
        ' metres: 3 parts of 1000 and 2 of 500 give 4000, shown as 4.00.
        If bauart = "schacht" Then
            For sp0 = 1 To anz_teile
                If teile(sp0).hoch_system = "schacht" Then
                    If teile(sp0).anzahl > 0.0 Then
                        akt_hoch_make = (akt_hoch_make + (teile(sp0).anzahl * teile(sp0).hoch))
                    End If
                End If
            Next
            ' The ### pattern drops a leading zero, so a sum of 500 is shown as .50.
            akt_hoch_make = akt_hoch_make / 1000
            hp_5_hoch.Text = "Die Gesamthöhe des Schachtes beträgt ca. " & Format(akt_hoch_make, "###.00") & " Meter"
        Else
            For sp0 = 1 To anz_teile
                If teile(sp0).anzahl > 0.0 Then
                    akt_hoch_make = (akt_hoch_make + (teile(sp0).anzahl * teile(sp0).hoch))
                End If
            Next
            akt_hoch_make = akt_hoch_make / 1000
            hp_5_hoch.Text = "Die Gesamthöhe der Anlage beträgt ca. " & Format(akt_hoch_make, "###.00") & " Meter"
            hp_5_hoch_vv.Text = "Die Gesamthöhe der Anlage beträgt ca. " & Format(akt_hoch_make, "###.00") & " Meter"
        End If
        ' akt_hoch, declared outside this class, receives the same formatted height with its unit.
        akt_hoch = Format(akt_hoch_make, "###.00") & " Meter"

        '---------------- Preis berechnen
        Dim summe, summe_v As Object
        ' Totals run over every part up to anz_teile and anz_v_teile whatever the grid shows; zero
        ' quantities add nothing. Format "c" uses the current culture's currency.
        summe = 0
        summe_v = 0
        Dim sp As Integer
        For sp = 1 To anz_teile
            summe = summe + (teile(sp).anzahl * teile(sp).e_preis)
        Next

        For sp = 1 To anz_v_teile
            summe_v = summe_v + (v_teile(sp).anzahl * v_teile(sp).e_preis)
        Next

        hp_5_hoch_bruttopreis.Text = vbCr & "Der Listenpreis des Schornstein beträgt " & Format(summe, "c") & "  "

        ' The connection-pipe label is blanked while its total is zero, for example before a
        ' diameter is chosen.
        If summe_v > 0 Then
            hp_5_hoch_bruttopreis_v.Text = vbCr & "Der Listenpreis der Verbindungsleitung beträgt " & Format(summe_v, "c") & "  "
        Else
            hp_5_hoch_bruttopreis_v.Text = ""
        End If

        ' The _vv labels receive the same texts so both places show equal totals.
        hp_5_hoch_bruttopreis_vv.Text = hp_5_hoch_bruttopreis.Text
        hp_5_hoch_bruttopreis_v_vv.Text = hp_5_hoch_bruttopreis_v.Text

        ' ------------- Gitter aktualisieren
        gg.ClearSelection()
        gg.Refresh()
    End Sub


    ''' <summary>
    ''' Same refresh as in_gitter for gg_v and v_teile, without the height labels. "neu" adds a row
    ''' for every entry up to anz_v_teile, including zero quantities, so "update" can take row n-1
    ''' as part n without checking column 5. Rows whose my_code is kb or dichtung are never read
    ''' back: their grid cell is overwritten with the count klemmband_rechnen derived.
    ''' </summary>
    Sub in_gitter_v(ByVal art As String) ' aktuelle Bauteile der DB Anzeigen
        Dim rabatt As String
        rabatt = my_ini_lesen("grund.dat", "rabatte", "rabattfarbe")
        klemmband_rechnen()

        Dim sp0 As Integer
        Dim zeile, PFeil As Object

        If art = "update" Then
            zeile = -1
            For sp0 = 1 To anz_v_teile
                zeile += 1
                ' PFeil marks rows whose typed quantity is taken over into v_teile.
                PFeil = True
                If v_teile(sp0).my_code = "kb" Then
                    PFeil = False
                End If

                If v_teile(sp0).my_code = "dichtung" Then
                    PFeil = False
                End If

                ' A kb row where 9 was typed while klemmband_rechnen counted 5 shows 5 again after
                ' this step.
                If PFeil = True Then
                    v_teile(sp0).anzahl = CDbl(gg_v.Rows(zeile).Cells(2).Value)
                Else
                    gg_v.Rows(zeile).Cells(2).Value = v_teile(sp0).anzahl
                End If

                gg_v.Rows(zeile).Cells(3).Value = CDbl(v_teile(sp0).e_preis)
                v_teile(sp0).g_preis = v_teile(sp0).anzahl * v_teile(sp0).e_preis
                gg_v.Rows(zeile).Cells(4).Value = CDbl(v_teile(sp0).g_preis)

                If rabatt = "JA" Then
                    Select Case v_teile(sp0).rabatt_code
                        Case Is = "dw"
                            gg_v.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(249, 179, 91)))
                        Case Is = "ew"
                            gg_v.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(255, 229, 74)))
                        Case Is = "schacht"
                            gg_v.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(235, 92, 55)))
                    End Select
                End If
            Next
        End If

        ' Every loaded part gets a row, quantity 0 included, which the index mapping in the update
        ' branch above relies on.
        If art = "neu" Then
            gg_v.Rows.Clear()
            For sp0 = 1 To anz_v_teile
                gg_v.Rows.Add(1) ' eine leere zeile hinzufügen
                zeile = gg_v.Rows.Count - 1
                gg_v.Rows(zeile).Cells(0).Value = v_teile(sp0).artikel_nr
                gg_v.Rows(zeile).Cells(1).Value = v_teile(sp0).bezeichung
                gg_v.Rows(zeile).Cells(2).Value = v_teile(sp0).anzahl
                gg_v.Rows(zeile).Cells(3).Value = CDbl(v_teile(sp0).e_preis)
                v_teile(sp0).g_preis = v_teile(sp0).anzahl * v_teile(sp0).e_preis
                gg_v.Rows(zeile).Cells(4).Value = CDbl(v_teile(sp0).g_preis)
                gg_v.Rows(zeile).Cells(5).Value = CInt(sp0)

                If rabatt = "JA" Then
                    Select Case v_teile(sp0).rabatt_code
                        Case Is = "dw"
                            gg_v.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(249, 179, 91)))
                        Case Is = "ew"
                            gg_v.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(255, 229, 74)))
                        Case Is = "schacht"
                            gg_v.Rows(zeile).DefaultCellStyle.BackColor = ColorTranslator.FromWin32(CInt(RGB(235, 92, 55)))
                    End Select
                End If
            Next
        End If

        '---------------- Preis berechnen
        Dim summe, summe_v As Object
        ' Same totals and label texts as in in_gitter, so both refreshes leave the labels alike.
        summe = 0
        summe_v = 0
        Dim sp As Integer
        For sp = 1 To anz_teile
            summe = summe + (teile(sp).anzahl * teile(sp).e_preis)
        Next
        For sp = 1 To anz_v_teile
            summe_v = summe_v + (v_teile(sp).anzahl * v_teile(sp).e_preis)
        Next
        hp_5_hoch_bruttopreis.Text = vbCr & "Der Listenpreis des Schornstein beträgt " & Format(summe, "c") & "  "

        If summe_v > 0 Then
            hp_5_hoch_bruttopreis_v.Text = vbCr & "Der Listenpreis der Verbindungsleitung beträgt " & Format(summe_v, "c") & "  "
        Else
            hp_5_hoch_bruttopreis_v.Text = ""
        End If

        hp_5_hoch_bruttopreis_vv.Text = hp_5_hoch_bruttopreis.Text
        hp_5_hoch_bruttopreis_v_vv.Text = hp_5_hoch_bruttopreis_v.Text

        gg_v.Refresh()
    End Sub


    ''' <summary>
    ''' Derives clamp-band and seal quantities in three passes over v_teile: zero every kb and
    ''' dichtung row, sum the quantities of rows flagged klemmband "j" or dichtring "j", then write
    ''' each sum into every kb and every dichtung row. Zeroing first keeps a flagged kb or dichtung
    ''' row from counting its own old quantity. Example: two pipe rows with quantities 3 and 2, both
    ''' flagged klemmband j, give each kb row 5. The main parts in teile get the same treatment only
    ''' when the current system's uberdruck is "j".
    ''' </summary>
    Public Sub klemmband_rechnen() 'Anzahl der Klemmbändeder berechnen und ins Gitter übertragen

        ' Declared as Object, so the sums are built by late-bound addition of the Double
        ' quantities.
        Dim k_anzahl, d_anzahl As Object
        Dim sp As Integer
        k_anzahl = 0
        d_anzahl = 0

        For sp = 1 To anz_v_teile
            If v_teile(sp).my_code = "kb" Then ' alle kb & dichtringe löschen
                v_teile(sp).anzahl = 0.0
            End If

            If v_teile(sp).my_code = "dichtung" Then
                v_teile(sp).anzahl = 0.0
            End If
        Next

        For sp = 1 To anz_v_teile ' Klemmbandanzahl und Dichtrings zusammenstellen
            If v_teile(sp).klemmband = "j" Then
                k_anzahl = k_anzahl + v_teile(sp).anzahl
            End If

            If v_teile(sp).dichtring = "j" Then
                d_anzahl = d_anzahl + v_teile(sp).anzahl
            End If
        Next

        For sp = 1 To anz_v_teile ' Klemmbänder reingeben
            If v_teile(sp).my_code = "kb" Then
                v_teile(sp).anzahl = CDbl(k_anzahl)
            End If

            If v_teile(sp).my_code = "dichtung" Then
                v_teile(sp).anzahl = CDbl(d_anzahl)
            End If
        Next

        ' For teile the counts are rebuilt only for overpressure systems; otherwise kb and
        ' dichtung quantities there stay as they are. The sums restart at 0 so the v_teile totals
        ' are not carried over.
        If abgasystem(akt_system_code).uberdruck = "j" Then
            k_anzahl = 0
            d_anzahl = 0
            For sp = 1 To anz_teile
                If teile(sp).my_code = "kb" Then ' alle kb löschen
                    teile(sp).anzahl = 0.0
                End If

                If teile(sp).my_code = "dichtung" Then
                    teile(sp).anzahl = 0.0
                End If
            Next
            For sp = 1 To anz_teile ' Klemmbandanzahl und Dichtrings zusammenstellen
                If teile(sp).klemmband = "j" Then
                    k_anzahl = k_anzahl + teile(sp).anzahl
                End If
                If teile(sp).dichtring = "j" Then
                    d_anzahl = d_anzahl + teile(sp).anzahl
                End If
            Next
            For sp = 1 To anz_teile ' Klemmbänder reingeben
                If teile(sp).my_code = "kb" Then
                    teile(sp).anzahl = CDbl(k_anzahl)
                End If
                If teile(sp).my_code = "dichtung" Then
                    teile(sp).anzahl = CDbl(d_anzahl)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Runs on each activation: sets the button style, applies the Profimodus setting to the
    ''' quantity column and the mode toggle, shows or hides hp_5_b_lang by bauart, and rebuilds the
    ''' connection-pipe system list.
    ''' </summary>
    Private Sub hp_5_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        Dim berechne_staunuss As String
        Dim Ctrl As Object

        berechne_staunuss = my_ini_lesen("grund.dat", "rabatte", "buttonfarbe")
        berechne_staunuss = "nein"

        For Each Ctrl In Me.Controls
            If TypeOf Ctrl Is Button Then
                If UCase(berechne_staunuss) = "JA" = True Then
                    Ctrl.FlatStyle = FlatStyle.Flat
                    Ctrl.FlatAppearance.BorderColor = farbe_system
                    Ctrl.FlatAppearance.BorderSize = 3
                    Ctrl.FlatAppearance.CheckedBackColor = farbe_system
                    Ctrl.FlatAppearance.MouseDownBackColor = farbe_system
                    Ctrl.FlatAppearance.MouseOverBackColor = farbe_system
                Else
                    Ctrl.FlatStyle = FlatStyle.Standard
                End If
            End If
        Next

        ' With Profimodus NEIN the mode toggle is hidden and column 2 of gg becomes read-only, so
        ' quantities cannot be typed there; any other value makes it editable and sets the
        ' selection colours.
        berechne_staunuss = my_ini_lesen("grund.dat", "Optionen", "Profimodus")
        If UCase(berechne_staunuss) = "NEIN" = True Then
            hp_5_b_auswahl.Visible = False
            gg.Columns(2).ReadOnly = True
            gg.RowTemplate.DefaultCellStyle.SelectionBackColor = ColorTranslator.FromWin32(CInt(RGB(192, 255, 255)))
        Else
            hp_5_b_auswahl.Visible = True
            gg.Columns(2).ReadOnly = False
            gg.Columns(0).DataGridView.DefaultCellStyle.SelectionBackColor = ColorTranslator.FromWin32(CInt(RGB(224, 224, 224)))
            gg.Columns(1).DataGridView.DefaultCellStyle.SelectionBackColor = ColorTranslator.FromWin32(CInt(RGB(224, 224, 224)))
            gg.Columns(2).DataGridView.DefaultCellStyle.SelectionBackColor = ColorTranslator.FromWin32(CInt(RGB(192, 255, 255)))
            gg.Columns(3).DataGridView.DefaultCellStyle.SelectionBackColor = ColorTranslator.FromWin32(CInt(RGB(224, 224, 224)))
            gg.Columns(4).DataGridView.DefaultCellStyle.SelectionBackColor = ColorTranslator.FromWin32(CInt(RGB(224, 224, 224)))
        End If

        gg.Refresh()

        ' The length button is shown for every build except schacht and einwandig.
        hp_5_b_lang.Visible = True
        If bauart = "schacht" Then
            hp_5_b_lang.Visible = False
        End If
        If bauart = "einwandig" Then
            hp_5_b_lang.Visible = False
        End If

        ' The list starts with a placeholder at index 0, followed by those of systems 1 to 10 that
        ' offer a connection pipe (v_leitung j) and share the current system's uberdruck setting.
        ' Setting SelectedIndex to 0 after Clear changes it from -1, which runs
        ' hp_5_l_system_SelectedIndexChanged and resets the diameter list to its placeholder.
        hp_5_l_system.Items.Clear()
        hp_5_l_system.Items.Add("-----------------------------------")
        Dim anz As Integer
        For anz = 1 To 10
            If abgasystem(akt_system_code).uberdruck = "j" Then
                If abgasystem(anz).uberdruck = "j" And abgasystem(anz).v_leitung = "j" Then
                    hp_5_l_system.Items.Add(abgasystem(anz).system_name)
                End If
            End If
            If abgasystem(akt_system_code).uberdruck = "n" And abgasystem(anz).v_leitung = "j" Then
                If abgasystem(anz).uberdruck = "n" Then
                    hp_5_l_system.Items.Add(abgasystem(anz).system_name)
                End If
            End If
        Next
        hp_5_l_system.SelectedIndex = 0
        ' Opens on the first tab.
        hp_5_Tab.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Closing this form ends the whole application at once, not just this page.
    ''' </summary>
    Private Sub hp_5_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        End
    End Sub

    ''' <summary>
    ''' Records the layout of all three containers before any scaling, then sets grid fonts and list
    ''' placeholders.
    ''' </summary>
    Private Sub hp_5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ------------------------------------- Die Position und Größen der Steuerelemente konservieren
        Dim ctl As Control
        Dim zeile As Object
        zeile = 1
        For Each ctl In Me.Controls
            m_Con_pos(zeile).m_Top = ctl.Top
            m_Con_pos(zeile).m_Left = ctl.Left
            m_Con_pos(zeile).m_Height = ctl.Height
            m_Con_pos(zeile).m_Width = ctl.Width
            m_Con_pos(zeile).m_Font_hoch = ctl.Font.Size
            m_Con_pos(zeile).m_font_fett = ctl.Font.Bold
            zeile = zeile + 1
        Next

        zeile = 1
        For Each ctl In tabi_1.Controls
            m_Con_pos_1(zeile).m_Top = ctl.Top
            m_Con_pos_1(zeile).m_Left = ctl.Left
            m_Con_pos_1(zeile).m_Height = ctl.Height
            m_Con_pos_1(zeile).m_Width = ctl.Width
            m_Con_pos_1(zeile).m_Font_hoch = ctl.Font.Size
            m_Con_pos_1(zeile).m_font_fett = ctl.Font.Bold
            zeile = zeile + 1
        Next

        zeile = 1
        For Each ctl In tabi_2.Controls
            m_Con_pos_2(zeile).m_Top = ctl.Top
            m_Con_pos_2(zeile).m_Left = ctl.Left
            m_Con_pos_2(zeile).m_Height = ctl.Height
            m_Con_pos_2(zeile).m_Width = ctl.Width
            m_Con_pos_2(zeile).m_Font_hoch = ctl.Font.Size
            m_Con_pos_2(zeile).m_font_fett = ctl.Font.Bold
            zeile = zeile + 1
        Next

        ' Both grids use Arial 11, bold for headers and regular for cells.
        gg.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 11, FontStyle.Bold)
        gg.DefaultCellStyle.Font = New Font("Arial", 11, FontStyle.Regular)

        gg_v.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 11, FontStyle.Bold)
        gg_v.DefaultCellStyle.Font = New Font("Arial", 11, FontStyle.Regular)

        ' form_geladen is set last so Resize starts scaling only once all three arrays are filled.
        hp_5_l_system.SelectedIndex = 0
        hp_5_l_du.SelectedIndex = 0
        form_geladen = "ja"

    End Sub

    ''' <summary>
    ''' Scales every recorded control to the current form size and resizes the grid columns.
    ''' </summary>
    Private Sub hp_5_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        ' A minimized window is neither held at its minimum size nor laid out.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        ' Minimum size is 640 by 480; setting Height or Width here raises Resize again, and that
        ' call then passes the check.
        If Me.Height < 480 Then
            Me.Height = 480
        End If
        If Me.Width < 640 Then
            Me.Width = 640
        End If

        ' --------------------------------------------- Positionieren und Größe anpassen
        Dim ctl As Control
        Dim akt_breit, akt_hoch As Object
        ' Factors are relative to the design size global_form_breit by global_form_hoch. Positions
        ' scale per axis, but font sizes use the smaller factor so text still fits: a form 1.5
        ' times as wide and 1.2 times as high uses 1.2, turning a 10 pt font into 12 pt.
        Dim faktor_breit As Object = Me.Width / global_form_breit
        Dim faktor_hoch As Object = Me.Height / global_form_hoch
        If faktor_breit > faktor_hoch Then
            akt_breit = 11 * faktor_hoch
            akt_hoch = faktor_hoch
        Else
            akt_breit = 11 * faktor_breit
            akt_hoch = faktor_breit
        End If


        ' Each container is walked in the same order as in Load, so slot sp belongs to the control
        ' at the same position.
        If form_geladen = "ja" Then
            Dim sp As Object

            sp = 1
            For Each ctl In Me.Controls
                ctl.Left = m_Con_pos(sp).m_Left * faktor_breit
                ctl.Top = m_Con_pos(sp).m_Top * faktor_hoch
                ctl.Width = m_Con_pos(sp).m_Width * faktor_breit
                ctl.Height = m_Con_pos(sp).m_Height * faktor_hoch
                If m_Con_pos(sp).m_font_fett = True Then
                    ctl.Font = New Font("Arial", CSng(m_Con_pos(sp).m_Font_hoch * akt_hoch), FontStyle.Bold)
                Else
                    ctl.Font = New Font("Arial", CSng(m_Con_pos(sp).m_Font_hoch * akt_hoch), FontStyle.Regular)
                End If
                sp = sp + 1
            Next

            sp = 1
            For Each ctl In tabi_1.Controls
                ctl.Left = m_Con_pos_1(sp).m_Left * faktor_breit
                ctl.Top = m_Con_pos_1(sp).m_Top * faktor_hoch
                ctl.Width = m_Con_pos_1(sp).m_Width * faktor_breit
                ctl.Height = m_Con_pos_1(sp).m_Height * faktor_hoch
                If m_Con_pos_1(sp).m_font_fett = True Then
                    ctl.Font = New Font("Arial", CSng(m_Con_pos_1(sp).m_Font_hoch * akt_hoch), FontStyle.Bold)
                Else
                    ctl.Font = New Font("Arial", CSng(m_Con_pos_1(sp).m_Font_hoch * akt_hoch), FontStyle.Regular)
                End If
                sp = sp + 1
            Next

            sp = 1
            For Each ctl In tabi_2.Controls
                ctl.Left = m_Con_pos_2(sp).m_Left * faktor_breit
                ctl.Top = m_Con_pos_2(sp).m_Top * faktor_hoch
                ctl.Width = m_Con_pos_2(sp).m_Width * faktor_breit
                ctl.Height = m_Con_pos_2(sp).m_Height * faktor_hoch
                If m_Con_pos_2(sp).m_font_fett = True Then
                    ctl.Font = New Font("Arial", CSng(m_Con_pos_2(sp).m_Font_hoch * akt_hoch), FontStyle.Bold)
                Else
                    ctl.Font = New Font("Arial", CSng(m_Con_pos_2(sp).m_Font_hoch * akt_hoch), FontStyle.Regular)
                End If
                sp = sp + 1
            Next
        End If

        ' Breite der spalten setzen
        gg.Columns(0).Width = (120 * faktor_breit) * gitter_faktor
        gg.Columns(1).Width = (470 * faktor_breit) * gitter_faktor
        gg.Columns(2).Width = (80 * faktor_breit) * gitter_faktor
        gg.Columns(3).Width = (100 * faktor_breit) * gitter_faktor
        gg.Columns(4).Width = (100 * faktor_breit) * gitter_faktor

        gg_v.Columns(0).Width = (120 * faktor_breit) * gitter_faktor
        gg_v.Columns(1).Width = (470 * faktor_breit) * gitter_faktor
        gg_v.Columns(2).Width = (80 * faktor_breit) * gitter_faktor
        gg_v.Columns(3).Width = (100 * faktor_breit) * gitter_faktor
        gg_v.Columns(4).Width = (100 * faktor_breit) * gitter_faktor
    End Sub

    ''' <summary>
    ''' Takes window state, position and size from the form this one was reached from, so the page
    ''' appears where the previous one was. schacht and einwandig builds copy from their own forms;
    ''' normal, durch_dach and an_dach_vorbei always copy from hp_4.
    ''' </summary>
    Private Sub hp_5_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
        If bauart = "einwandig" Then
            Me.WindowState = hp_ew.WindowState
            Me.Top = hp_ew.Top
            Me.Left = hp_ew.Left
            Me.Height = hp_ew.Height
            Me.Width = hp_ew.Width
            hp_5_oben_1.BackColor = farbe_system
            Exit Sub
        End If

        If bauart = "schacht" Then
            Me.WindowState = hp_schacht.WindowState
            Me.Top = hp_schacht.Top
            Me.Left = hp_schacht.Left
            Me.Height = hp_schacht.Height
            Me.Width = hp_schacht.Width
            hp_5_oben_1.BackColor = farbe_system
            Exit Sub
        End If
        Dim test As Object
        test = False
        If bauart = "an_dach_vorbei" Then test = True
        If bauart = "normal" Then test = True
        If bauart = "durch_dach" Then test = True
        If test = True Then
            Me.WindowState = hp_4.WindowState
            Me.Top = hp_4.Top
            Me.Left = hp_4.Left
            Me.Height = hp_4.Height
            Me.Width = hp_4.Width
            hp_5_oben_1.BackColor = farbe_system
        Else
            ' For other bauart values form_bewegen decides the source: vor copies hp_4,
            ' daten_geladen copies hp_1, and zurück copies hp_6 without recolouring the header.
            If form_bewegen = "vor" Then
                Me.WindowState = hp_4.WindowState
                Me.Top = hp_4.Top
                Me.Left = hp_4.Left
                Me.Height = hp_4.Height
                Me.Width = hp_4.Width
                hp_5_oben_1.BackColor = farbe_system
            End If

            If form_bewegen = "daten_geladen" Then
                Me.WindowState = hp_1.WindowState
                Me.Top = hp_1.Top
                Me.Left = hp_1.Left
                Me.Height = hp_1.Height
                Me.Width = hp_1.Width
                hp_5_oben_1.BackColor = farbe_system
            End If
            If form_bewegen = "zurück" Then
                Me.WindowState = hp_6.WindowState
                Me.Top = hp_6.Top
                Me.Left = hp_6.Left
                Me.Height = hp_6.Height
                Me.Width = hp_6.Width
            End If
        End If
    End Sub

    Private Sub gg_AutoGenerateColumnsChanged(ByVal sender As Object, ByVal e As EventArgs) Handles gg.AutoGenerateColumnsChanged
    End Sub

    ''' <summary>
    ''' Marks an edit in progress so CellValidating checks only cells that were actually edited.
    ''' </summary>
    Private Sub gg_CellBeginEdit(ByVal sender As System.Object, ByVal e As DataGridViewCellCancelEventArgs) Handles gg.CellBeginEdit
        gg_edit = "edit"
        ' As text, like .NET's Object cell, the entry is parsed as typed, so CellValidating also sees a
        ' refused or emptied entry (Mono parses it with the converter of the cell's old value).
        gg.CurrentCell.Value = CStr(gg.CurrentCell.Value)
    End Sub


    ''' <summary>
    ''' After validation, "getestet" recomputes from the grid; "getestet-leer" first writes 0 into
    ''' the edited cell so the update reads 0. Both end in "ok", so a later validation of the same
    ''' cell without a new edit is skipped.
    ''' </summary>
    Private Sub gg_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles gg.CellEndEdit
        If gg_edit = "getestet" Then
            in_gitter("update")
            gg_edit = "ok"
        End If

        If gg_edit = "getestet-leer" Then
            Dim test, col, zeile As Object
            test = 0
            col = gg.CurrentCell.ColumnIndex
            zeile = gg.CurrentCell.RowIndex
            gg.Rows(zeile).Cells.Item(col).Value = test
            in_gitter("update")
            gg_edit = "ok"
        End If
    End Sub
    ''' <summary>
    ''' Accepts only a trimmed entry made of the digits 0 to 9. "12" passes and sets getestet; "1,5"
    ''' or "-2" shows a message and e.Cancel keeps the cell in edit, with gg_edit still "edit" so
    ''' the next try is checked again. An empty entry sets getestet-leer.
    ''' </summary>
    Private Sub gg_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles gg.CellValidating

        If gg_edit = "edit" Then
            Dim zeichen, Eingabe As String
            Dim ergebnis As Object
            Dim wert As Object
            Dim sp As Integer
            ergebnis = False
            Eingabe = e.FormattedValue
            Eingabe = Trim(Eingabe)

            ' One character other than a digit is enough to refuse the whole entry.
            If Len(Eingabe) > 0 Then
                For sp = 1 To Len(Eingabe)
                    zeichen = Mid(Eingabe, sp, 1)
                    wert = True
                    If zeichen = "0" Then wert = False
                    If zeichen = "1" Then wert = False
                    If zeichen = "2" Then wert = False
                    If zeichen = "3" Then wert = False
                    If zeichen = "4" Then wert = False
                    If zeichen = "5" Then wert = False
                    If zeichen = "6" Then wert = False
                    If zeichen = "7" Then wert = False
                    If zeichen = "8" Then wert = False
                    If zeichen = "9" Then wert = False
                    If zeichen = "0" Then wert = False

                    If wert = True Then
                        ergebnis = True
                    End If

                Next


                If ergebnis = True Then
                    MsgBox("Ungültige Eingabe", MsgBoxStyle.Exclamation)
                    e.Cancel = True
                Else
                    gg_edit = "getestet"
                End If
            Else
                gg_edit = "getestet-leer"
            End If '  Eingabe Len
        End If

    End Sub

    ''' <summary>
    ''' Switches the mode text and rebuilds the grid; Exit Sub after the first branch keeps the
    ''' second from switching straight back.
    ''' </summary>
    Private Sub hp_5_b_auswahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_5_b_auswahl.Click
        If hp_5_b_auswahl.Text = "Nur ausgewählte Teile" Then
            hp_5_b_auswahl.Text = "Alle Bauteile"
            in_gitter("neu")
            Exit Sub
        End If

        If hp_5_b_auswahl.Text = "Alle Bauteile" Then
            hp_5_b_auswahl.Text = "Nur ausgewählte Teile"
            in_gitter("neu")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Goes back one page. When saved data were loaded, it asks first and clears the discount
    ''' fields in hp_6. When any connection-pipe quantity is above zero, it asks again and clears
    ''' those quantities and gg_v. The page shown next depends on bauart.
    ''' </summary>
    Private Sub hp_5_b_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_5_b_weg.Click
        Dim antwort, pfeil
        Dim sp0 As Integer
        If daten_geladen = "geladen" Then
            antwort = MsgBox("Damit verlieren Sie alle berechneten Bauteile !" & Chr(13) & "Sind Sie sicher ?", MsgBoxStyle.YesNo, "Frage")
            If antwort <> MsgBoxResult.Yes Then Exit Sub

            hp_6.hp_6_rabatt_dw.Text = ""
            hp_6.hp_6_rabatt_ew.Text = ""
            hp_6.hp_6_rabatt_wand.Text = ""
            hp_6.hp_6_rabatt_schacht.Text = ""
            rabatt_anzeige = ""

            daten_geladen = ""
        End If

        ' pfeil becomes True as soon as any v_teile quantity is above zero.
        If anz_v_teile > 0 Then
            pfeil = False
            For sp0 = 1 To anz_v_teile
                If v_teile(sp0).anzahl > 0.0 Then
                    pfeil = True
                End If
            Next
        End If

        If pfeil = True Then
            Dim Text1 As String
            Text1 = "Damit verlieren Sie alle eingebenen Daten" & Chr(13) & Chr(13) & "Sind sie Sicher ?"
            antwort = MsgBox(Text1, MsgBoxStyle.YesNo, "Frage")
            If antwort <> MsgBoxResult.Yes Then Exit Sub

            For sp0 = 1 To anz_v_teile
                v_teile(sp0).anzahl = 0.0
                anz_v_teile = 0
            Next
            ' Returning the system list to its placeholder also resets the diameter list through
            ' its change handler.
            hp_5_l_system.SelectedIndex = 0
            gg_v.Rows.Clear()
        End If

        ' -- Rabatt aus Form 6 löschen
        hp_6.hp_6_summe_rabatt_ew.Text = ""
        hp_6.hp_6_summe_rabatt_dw.Text = ""
        hp_6.hp_6_summe_rabatt_wand.Text = ""
        hp_6.hp_6_summe_rabatt_schacht.Text = ""

        rabatt_anzeige = ""

        ' normal, durch_dach and an_dach_vorbei go back to hp_4 with form_bewegen von_5, einwandig
        ' to hp_ew and schacht to hp_schacht; for any other bauart this form stays visible.
        Dim ergebnis
        ergebnis = False
        If bauart = "normal" Then ergebnis = True
        If bauart = "durch_dach" Then ergebnis = True
        If bauart = "an_dach_vorbei" Then ergebnis = True
        If bauart = "einwandig" Then
            form_bewegen = "einwandig"
            Me.Visible = False
            hp_ew.Visible = True
        End If

        If ergebnis = True Then
            form_anzeige_kill = "nein"
            form_bewegen = "von_5"
            Me.Visible = False
            hp_4.Visible = True
        End If

        If bauart = "schacht" Then
            form_bewegen = "schacht"
            Me.Visible = False
            hp_schacht.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Moves forward to hp_6, passing on the header colours and text, with form_bewegen vor so hp_6
    ''' can place itself.
    ''' </summary>
    Private Sub hp_5_b_weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_5_b_weiter.Click
        form_bewegen = "vor"
        hp_6.hp_6_oben_1.BackColor = hp_5_oben_1.BackColor
        hp_6.hp_6_oben_2.BackColor = hp_5_oben_2.BackColor
        hp_6.hp_6_oben_1.Text = hp_5_oben_1.Text
        Me.Visible = False
        hp_6.Visible = True
    End Sub
    Private Sub hp_menu_ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_menu_ende.Click
        End
    End Sub
    ''' <summary>
    ''' Scales the settings dialog from 690 by 630 by this form's size relative to 940 by 720 and
    ''' centres it over this form. A 1410 by 1080 form gives factors of 1.5, a 1035 by 945 dialog,
    ''' and a top edge 540 - 472.5 = 67.5 below this form's.
    ''' </summary>
    Private Sub hp_menu_grundeinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_menu_grundeinstellungen.Click
        hp_grund.Visible = False
        Dim faktor_breit As Object = Me.Width / 940
        Dim faktor_hoch As Object = Me.Height / 720
        hp_grund.hp_grund_einstellungen_lesen()

        hp_grund.Width = 690 * faktor_breit
        hp_grund.Height = 630 * faktor_hoch
        hp_grund.Top = Me.Top + (((Me.Height / 2) - (hp_grund.Height / 2)))
        hp_grund.Left = Me.Left + (Me.Width / 2) - (hp_grund.Width / 2)
        hp_grund.ShowDialog()
    End Sub

    ''' <summary>
    ''' Starts a new offer only after confirmation, hiding this form before hp_1.neues_angebot runs.
    ''' </summary>
    Private Sub NeuesAngebotToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NeuesAngebotToolStripMenuItem.Click
        Dim antwort As Object
        Dim meldung As String
        meldung = "Damit verlieren Sie alle eingebenen Daten" & Chr(13) & Chr(13) & "Sind sie Sicher ?"
        antwort = MsgBox(meldung, MsgBoxStyle.YesNo, "Frage")
        If antwort = MsgBoxResult.Yes Then
            Me.Visible = False
            hp_1.neues_angebot()

        End If
    End Sub

    Private Sub hp_5_b_lang_Click(ByVal sender As Object, ByVal e As EventArgs) Handles hp_5_b_lang.Click
        aufbau.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fills the diameter list for the chosen system; the placeholder entry only resets the
    ''' diameter list to its own placeholder.
    ''' </summary>
    Private Sub hp_5_l_system_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles hp_5_l_system.SelectedIndexChanged
        If hp_5_l_system.SelectedIndex = 0 Then
            hp_5_l_du.SelectedIndex = 0
            Exit Sub
        End If
        Dim sp, du_laenge As String
        Dim laengen As Object
        Dim sp0 As Integer
        Dim teil As Double
        akt_system = hp_5_l_system.Text

        ' akt_system keeps the chosen name; the last system whose name matches supplies system_du.
        For sp0 = 1 To 10
            If abgasystem(sp0).system_name = akt_system Then
                du_laenge = abgasystem(sp0).system_du
            End If
        Next

        hp_5_l_du.Items.Clear()
        hp_5_l_du.Items.Add("--------")

        ' system_du holds 3-character fields every 4 characters. For "100 150 200" (length 11) the
        ' bound is 2.75, so teil runs 0, 1, 2 and reads positions 1, 5 and 9, giving 100 mm, 150
        ' mm and 200 mm. A position past the end yields an empty string, which the length check
        ' skips.
        For teil = 0 To (Len(du_laenge) / 4)
            laengen = ((teil * 4) + 1)
            sp = Mid(du_laenge, laengen, 3)
            If Len(sp) > 0 Then
                sp = sp & " mm"
                hp_5_l_du.Items.Add(sp)
            End If
        Next

        hp_5_l_du.SelectedIndex = 0
    End Sub

    Private Sub tabi_2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tabi_2.Click

    End Sub

    ''' <summary>
    ''' Tab 1 hides the mode toggle and the length button; any other tab shows both.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles hp_5_Tab.SelectedIndexChanged
        If hp_5_Tab.SelectedIndex = 1 Then
            hp_5_b_auswahl.Visible = False
            hp_5_b_lang.Visible = False
        Else
            hp_5_b_auswahl.Visible = True
            hp_5_b_lang.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Loads the connection-pipe parts for the chosen system and diameter into v_teile and rebuilds
    ''' gg_v; nothing happens while the system list shows its placeholder.
    ''' </summary>
    Private Sub hp_5_l_du_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles hp_5_l_du.SelectedIndexChanged
        If hp_5_l_system.SelectedIndex = 0 Then Exit Sub

        bildbox_vv.Visible = False

        Dim du As String
        Dim einlesen As Object
        Dim SQL As String
        Dim Cmd As OleDbCommand
        Dim Adtn As OleDbDataAdapter
        Dim DataSet As DataSet
        Dim Table As DataTable
        Dim Row As DataRow
        Dim anz, sp As Object
        Dim lauf, sp0 As Integer

        ' The diameter text is trimmed and cut with my_Left before it is used as the query
        ' parameter.
        du = hp_5_l_du.Text
        du = Trim(du)
        du = Trim((my_Left(du, 3)))

        ' Clears slots 1 to 100 so no parts from an earlier diameter remain; v_teile must
        ' therefore have at least 100 entries after index 0.
        For lauf = 1 To 100 ' alle felder löschen
            v_teile(lauf).anzahl = 0.0
            v_teile(lauf).artikel_nr = ""
            v_teile(lauf).bezeichung = ""
            v_teile(lauf).bezeichung_1 = ""
            v_teile(lauf).bezeichung_2 = ""
            v_teile(lauf).bezeichung_3 = ""
            v_teile(lauf).bezeichung_4 = ""
            v_teile(lauf).bezeichung_5 = ""
            v_teile(lauf).e_preis = 0.0
            v_teile(lauf).g_preis = 0.0
            v_teile(lauf).my_code = ""
            v_teile(lauf).sort_nr = 0
            v_teile(lauf).rabatt_code = ""
            v_teile(lauf).bild = ""
        Next

        ' Finds the system index by name; sp stays 0 when no name matches.
        sp = 0
        For sp0 = 1 To 10 ' system ID auslesen
            If hp_5_l_system.Text = abgasystem(sp0).system_name Then sp = sp0
        Next

        ' The question marks are positional in OleDb, so the parameters must be added in this
        ' order, du first and then systemcode; the names given to AddWithValue are not used for
        ' matching. The pressure and v_leitung filters are literal text, and rows come back sorted
        ' by sort_nr.
        SQL = "SELECT * FROM preise where du = ? and systemcode = ?"

        If abgasystem(sp).uberdruck = "j" Then
            SQL = SQL & " and uberdruck = 'j' "
        Else
            SQL = SQL & " and unterdruck = 'j' "
        End If

        SQL = SQL & " and v_leitung = 'j'"
        SQL = SQL & " order by sort_nr"

        Cmd = New OleDbCommand(SQL, conn)
        Cmd.Parameters.AddWithValue("@du", du)
        Cmd.Parameters.AddWithValue("@systemcode", CStr(abgasystem(sp).system_code))
        Adtn = New OleDbDataAdapter(Cmd)
        DataSet = New DataSet()
        conn.Open()
        DataSet.Clear()
        Adtn.Fill(DataSet, "preise")
        ' DataSet table lookup falls back to a case-insensitive match when exactly one table fits,
        ' so "Preise" finds the table filled as "preise".
        Table = DataSet.Tables("Preise") '"Preis" irgendein Name
        For Each Row In Table.Rows ' daten auflisten und DB einlesen
            ' Only rows with a price above zero become parts; a null price counts as 0 and is
            ' dropped. anz starts as Nothing, which late-bound addition treats as 0, so the first
            ' kept row lands in slot 1 and an empty result gives anz_v_teile 0.
            If DBNull.Value.Equals(Row("preis")) Then
                einlesen = 0
            Else
                einlesen = Row("preis")
            End If

            If einlesen > 0 Then
                anz = anz + 1
                If DBNull.Value.Equals(Row("Artikel_Nr")) Then
                    v_teile(anz).artikel_nr = ""
                Else
                    v_teile(anz).artikel_nr = Trim((Row("Artikel_Nr")))
                End If
                v_teile(anz).artikel_nr = UCase(v_teile(anz).artikel_nr)

                If DBNull.Value.Equals(Row("bezeichnung_1")) Then
                    v_teile(anz).bezeichung_1 = ""
                Else
                    v_teile(anz).bezeichung_1 = Trim((Row("bezeichnung_1")))
                End If
                If DBNull.Value.Equals(Row("bezeichnung_2")) Then
                    v_teile(anz).bezeichung_2 = ""
                Else
                    v_teile(anz).bezeichung_2 = Trim((Row("bezeichnung_2")))
                End If
                If DBNull.Value.Equals(Row("bezeichnung_3")) Then
                    v_teile(anz).bezeichung_3 = ""
                Else
                    v_teile(anz).bezeichung_3 = Trim((Row("bezeichnung_3")))
                End If
                ' bezeichung_4 and _5 were cleared above, so the joined name ends in two spaces:
                ' "A", "B" and "C" give "A B C" followed by two spaces.
                v_teile(anz).bezeichung = Trim((v_teile(anz).bezeichung_1 & " " & v_teile(anz).bezeichung_2)) & " " & v_teile(anz).bezeichung_3 & " " & v_teile(anz).bezeichung_4 & " " & v_teile(anz).bezeichung_5

                v_teile(anz).e_preis = einlesen

                If DBNull.Value.Equals(Row("my_code")) Then
                    v_teile(anz).my_code = ""
                Else
                    ' Trimmed and lowercased so klemmband_rechnen's comparisons with kb and
                    ' dichtung are not spoiled by surrounding spaces.
                    v_teile(anz).my_code = LCase(Trim(CStr(Row("my_code"))))
                End If

                If DBNull.Value.Equals(Row("rabatt_code")) Then
                    v_teile(anz).rabatt_code = ""
                Else
                    v_teile(anz).rabatt_code = Trim((Row("rabatt_code")))
                End If

                ' einlesen von Klemmband und dichtring
                If DBNull.Value.Equals(Row("Dichtung")) Then
                    v_teile(anz).dichtring = ""
                Else
                    v_teile(anz).dichtring = Trim((Row("Dichtung")))
                End If

                If DBNull.Value.Equals(Row("Klemmband")) Then
                    v_teile(anz).klemmband = ""
                Else
                    v_teile(anz).klemmband = Trim((Row("Klemmband")))
                End If
                ' Ende Einlesen Dichtring und Klemmbnd
                If DBNull.Value.Equals(Row("Bild")) Then
                    v_teile(anz).bild = ""
                Else
                    v_teile(anz).bild = Trim((Row("Bild")))
                End If

            End If
        Next
        conn.Close()
        ' The count of kept rows becomes the bound for every later loop over v_teile, and the
        ' rebuild shows exactly these parts.
        anz_v_teile = anz

        in_gitter_v("neu")
    End Sub

    ''' <summary>
    ''' Same edit marking and text conversion as for gg.
    ''' </summary>
    Private Sub gg_v_CellBeginEdit(ByVal sender As System.Object, ByVal e As DataGridViewCellCancelEventArgs) Handles gg_v.CellBeginEdit
        gg_edit = "edit"
        ' As text, like .NET's Object cell, the entry is parsed as typed, so CellValidating also sees a
        ' refused or emptied entry (Mono parses it with the converter of the cell's old value).
        gg_v.CurrentCell.Value = CStr(gg_v.CurrentCell.Value)
    End Sub
    Private Sub gg_v_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles gg_v.CellEndEdit
        ' Two passes are needed because klemmband_rechnen runs before the typed quantity is read:
        ' the first pass stores the new quantity but still derives kb and dichtung counts from the
        ' old one, and the second derives them from the new one and writes them into their rows. A
        ' pipe changed from 2 to 5 shows kb 2 after the first pass and 5 after the second.
        If gg_edit = "getestet" Then
            in_gitter_v("update")
            in_gitter_v("update")
            gg_edit = "ok"
        End If
        If gg_edit = "getestet-leer" Then
            Dim test, col, zeile As Object
            test = 0
            col = gg_v.CurrentCell.ColumnIndex
            zeile = gg_v.CurrentCell.RowIndex
            gg_v.Rows(zeile).Cells.Item(col).Value = test
            ' Twice, as above.
            in_gitter_v("update")
            in_gitter_v("update")
            gg_edit = "ok"
        End If
    End Sub

    ''' <summary>
    ''' Same digit check and state changes as gg_CellValidating, for gg_v.
    ''' </summary>
    Private Sub gg_v_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles gg_v.CellValidating
        If gg_edit = "edit" Then
            Dim zeichen, Eingabe As String
            Dim ergebnis As Object
            Dim wert As Object
            Dim sp As Integer
            ergebnis = False
            Eingabe = e.FormattedValue
            Eingabe = Trim(Eingabe)

            If Len(Eingabe) > 0 Then
                For sp = 1 To Len(Eingabe)
                    zeichen = Mid(Eingabe, sp, 1)
                    wert = True
                    If zeichen = "0" Then wert = False
                    If zeichen = "1" Then wert = False
                    If zeichen = "2" Then wert = False
                    If zeichen = "3" Then wert = False
                    If zeichen = "4" Then wert = False
                    If zeichen = "5" Then wert = False
                    If zeichen = "6" Then wert = False
                    If zeichen = "7" Then wert = False
                    If zeichen = "8" Then wert = False
                    If zeichen = "9" Then wert = False
                    If zeichen = "0" Then wert = False

                    If wert = True Then
                        ergebnis = True
                    End If

                Next

                If ergebnis = True Then
                    MsgBox("Ungültige Eingabe", MsgBoxStyle.Exclamation)
                    e.Cancel = True
                Else
                    gg_edit = "getestet"
                End If
            Else
                gg_edit = "getestet-leer"
            End If '  Eingabe Len
        End If

    End Sub
    ''' <summary>
    ''' Shows the picture and description of the part in the current row, found through the teile
    ''' index in column 5. An empty cell gives Nothing, which late-bound comparison treats as equal
    ''' to 0, so such rows hide the picture and clear the text.
    ''' </summary>
    Private Sub gg_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles gg.SelectionChanged
        Dim kopieren, Beschreibung As String
        Dim akt_row As Object

        If gg.CurrentCell Is Nothing Then Exit Sub
        akt_row = gg.CurrentCell.RowIndex

        Dim Lauf As Object
        Lauf = gg.Rows(akt_row).Cells(5).Value

        If Lauf = 0 Then
            bildbox.Visible = False
            hp_5_a_beschreibung_s.Text = ""
            Exit Sub
        Else
            bildbox.Visible = True
        End If

        ' The resource name is bild_ plus the lowercased bild value; when no resource has that
        ' name, GetObject returns Nothing and no_bild is shown instead.
        kopieren = "bild_" & LCase(teile(Lauf).bild)
        bildbox.Image = My.Resources.ResourceManager.GetObject(kopieren)
        If bildbox.Image Is Nothing Then
            bildbox.Image = My.Resources.ResourceManager.GetObject("no_bild")
        End If

        ' Each of the five description lines is preceded by a carriage return, so the text starts
        ' with an empty line.
        Beschreibung = Chr(13) & teile(Lauf).bezeichung_1
        Beschreibung = Beschreibung & Chr(13) & teile(Lauf).bezeichung_2
        Beschreibung = Beschreibung & Chr(13) & teile(Lauf).bezeichung_3
        Beschreibung = Beschreibung & Chr(13) & teile(Lauf).bezeichung_4
        Beschreibung = Beschreibung & Chr(13) & teile(Lauf).bezeichung_5
        hp_5_a_beschreibung_s.Text = Beschreibung
    End Sub


    ''' <summary>
    ''' Same as gg_SelectionChanged for gg_v, using v_teile, bildbox_vv and hp_5_a_beschreibung_vv.
    ''' </summary>
    Private Sub gg_v_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles gg_v.SelectionChanged
        Dim kopieren, Beschreibung As String
        Dim akt_row As Object

        If gg_v.CurrentCell Is Nothing Then Exit Sub
        akt_row = gg_v.CurrentCell.RowIndex

        Dim Lauf As Object
        Lauf = gg_v.Rows(akt_row).Cells(5).Value

        If Lauf = 0 Then
            bildbox_vv.Visible = False
            hp_5_a_beschreibung_vv.Text = ""
            Exit Sub
        Else
            bildbox_vv.Visible = True
        End If

        kopieren = "bild_" & LCase(v_teile(Lauf).bild)
        bildbox_vv.Image = My.Resources.ResourceManager.GetObject(kopieren)
        If bildbox_vv.Image Is Nothing Then
            bildbox_vv.Image = My.Resources.ResourceManager.GetObject("no_bild")
        End If

        Beschreibung = Chr(13) & v_teile(Lauf).bezeichung_1
        Beschreibung = Beschreibung & Chr(13) & v_teile(Lauf).bezeichung_2
        Beschreibung = Beschreibung & Chr(13) & v_teile(Lauf).bezeichung_3
        Beschreibung = Beschreibung & Chr(13) & v_teile(Lauf).bezeichung_4
        Beschreibung = Beschreibung & Chr(13) & v_teile(Lauf).bezeichung_5
        hp_5_a_beschreibung_vv.Text = Beschreibung
    End Sub

    Private Sub gg_v_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gg_v.CellContentClick

    End Sub

    Private Sub gg_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gg.CellContentClick

    End Sub
End Class
