' Shows the price summary of an offer built from the shared parts lists teile and v_teile. It sums
' quantity times unit price, can break out four discount groups, adds an installation amount and
' VAT, and stacks the result rows at computed vertical positions. Load records each
' layout-relevant control's original bounds and font, and Resize rescales them from those records,
' so both must walk Me.Controls in the same order. berechnen refreshes every figure and row; load,
' resize, visibility changes, focus loss in the input boxes and the arrow click all call it.
' Discount inputs are filtered per keystroke and checked against maximums from grund.dat when
' focus leaves, and the whole offer can be written to an .ang file through my_ini_schreiben.
' Option Compare Text makes every string comparison here case-insensitive, so "dw" and "DW" match
' alike, as do "ja" and "JA".
Option Compare Text

Imports System.IO

''' <summary>
''' The form keeps per-control layout snapshots and row positions as its own state, while the offer
''' data lives in shared variables such as teile, anz_teile, rabatt_anzeige and form_bewegen.
''' </summary>
Public Class hp_6
    ''' <summary>
    ''' Snapshot of design-time geometry and font per control, indexed by the control's position in
    ''' Me.Controls starting at 1. Slots for skipped control types stay empty so the index still
    ''' lines up in Resize. With bounds 0 To 100, the index runs past the end if the form has more
    ''' than 100 top-level controls.
    ''' </summary>
    Dim m_Con_pos(100) As ControlPositionType
    ''' <summary>
    ''' Vertical positions of the summary rows, slots 1 to 10, with slot 0 unused; berechnen places
    ''' row n at posi(n). Load sets 330, 360 and so on up to 600, and Resize multiplies the same
    ''' values by the height factor.
    ''' </summary>
    Dim posi(10) As Integer
    Dim rabatt_steuerung As String
    ''' <summary>
    ''' Set to "ja" only after Load has taken the snapshot; Resize skips rescaling until then, so it
    ''' never applies empty records.
    ''' </summary>
    Dim form_geladen As String

    ''' <summary>
    ''' Original geometry and font of one control. Every rescale starts from these values rather
    ''' than from the current size, so repeated resizes do not compound.
    ''' </summary>
    Private Structure ControlPositionType
        Public m_Left As Single
        Public m_Top As Single
        Public m_Width As Single
        Public m_Height As Single
        ''' <summary>
        ''' Original font size in points and the bold flag; Resize rebuilds the font in Arial from
        ''' these two values.
        ''' </summary>
        Public m_Font_hoch As Single
        Public m_font_fett As Boolean
    End Structure

    ''' <summary>
    ''' End stops the entire application, so closing this form in any way also shuts down all other
    ''' forms.
    ''' </summary>
    Private Sub hp_6_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    ''' <summary>
    ''' Makes Enter behave like Tab: the key press is swallowed and a Tab is sent, so focus moves to
    ''' the next control in tab order.
    ''' </summary>
    Private Sub hp_6_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send(vbTab)
        End If
    End Sub

    ''' <summary>
    ''' Captures the baseline layout and triggers the first calculation. The baseline must be taken
    ''' before form_geladen is set, because that flag unlocks scaling in Resize.
    ''' </summary>
    Private Sub hp_6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' ----- Merken der Form- und Control-Sizes     
        Dim cntl As Control
        Dim i As Object
        Dim speichern As Object
        Dim j As Integer

        'positionen der Zeile footer feststellen

        For j = 1 To 10
            ' Example: j = 1 gives 330 and j = 10 gives 600, with rows 30 pixels apart; Resize
            ' recomputes the same formula scaled.
            posi(j) = 300 + (j * 30)
        Next j

        'Collect current control sizes.
        i = 1

        ' Only the five listed types are recorded. Only Me.Controls is walked, so controls placed
        ' inside containers are not visited.
        For Each cntl In Me.Controls
            'nur die controls speichern, die einen größeren einfluß auf die gesamtgröße haben.
            speichern = False
            If TypeOf (cntl) Is Button Then speichern = True
            If TypeOf (cntl) Is Label Then speichern = True
            If TypeOf (cntl) Is TextBox Then speichern = True
            If TypeOf (cntl) Is CheckBox Then speichern = True
            If TypeOf (cntl) Is PictureBox Then speichern = True

            If speichern = True Then
                m_Con_pos(i).m_Top = cntl.Top
                m_Con_pos(i).m_Left = cntl.Left
                m_Con_pos(i).m_Height = cntl.Height
                m_Con_pos(i).m_Width = cntl.Width
                m_Con_pos(i).m_Font_hoch = cntl.Font.Size
                m_Con_pos(i).m_font_fett = cntl.Font.Bold
            End If
            ' The counter advances for every control, recorded or not, so slot i always belongs to
            ' the i-th control of the collection; Resize counts the same way and relies on this.
            i = i + 1
        Next

        ' From here on, Resize rescales controls from m_Con_pos.
        form_geladen = "ja"

        Call berechnen()

    End Sub

    ''' <summary>
    ''' A change of MaximumSize only refreshes the figures and row layout.
    ''' </summary>
    Private Sub hp_6_MaximumSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MaximumSizeChanged
        Call berechnen()
    End Sub

    ''' <summary>
    ''' Rescales the recorded controls in proportion to the current form size relative to
    ''' global_form_breit and global_form_hoch. It then recomputes the row positions and refreshes
    ''' the figures.
    ''' </summary>
    Private Sub hp_6_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' A minimized window is neither held at its minimum size nor laid out.
        If Me.WindowState = FormWindowState.Minimized Then Return

        ' Enforces a minimum size of 640 by 480. Assigning a size here raises Resize again, and
        ' that second pass goes through these checks unchanged.
        If Me.Height < 480 Then Me.Height = 480
        If Me.Width < 640 Then Me.Width = 640

        Dim cntl As Control
        Dim rgWidthStart As Object
        Dim rgHeightStart As Object
        Dim wid_faktor As Object
        Dim hoch_faktor As Object
        Dim j As Object
        Dim skalieren As Object
        Dim i As Integer

        ' ----- Skalierungsfaktoren berechnen  
        wid_faktor = Me.Width / global_form_breit
        ' Each factor is the current size divided by the reference size. Example: a width of 1280
        ' against a reference of 640 gives wid_faktor 2, which then multiplies each stored Left
        ' and Width.
        hoch_faktor = Me.Height / global_form_hoch

        ' Fonts are scaled by the smaller of the two factors (rgHeightStart) so text fits in both
        ' directions. Example: factors 2 and 1.5 give a font factor of 1.5, so a 10-point label
        ' becomes 15 points.
        If wid_faktor > hoch_faktor Then
            rgWidthStart = 11 * hoch_faktor
            rgHeightStart = hoch_faktor
        Else
            rgWidthStart = 11 * wid_faktor
            rgHeightStart = wid_faktor
        End If

        For i = 1 To 10
            ' Row positions follow the height factor only. Example: with hoch_faktor 1.5, row 1
            ' moves from 330 to 495.
            posi(i) = (300 + (i * 30)) * hoch_faktor
        Next

        ' ----- Skalieren aller controls
        If form_geladen = "ja" Then
            ' j mirrors the counter in Load. If the order of Me.Controls changed after the
            ' snapshot, stored sizes would be applied to the wrong controls.
            j = 1
            For Each cntl In Me.Controls
                'nur die controls skaliert, die einen größeren einfluß auf die gesamtgröße haben.
                skalieren = False
                If TypeOf (cntl) Is Button Then skalieren = True
                If TypeOf (cntl) Is Label Then skalieren = True
                If TypeOf (cntl) Is TextBox Then skalieren = True
                If TypeOf (cntl) Is CheckBox Then skalieren = True
                If TypeOf (cntl) Is PictureBox Then skalieren = True
                ' Change control position, size and font.
                If skalieren = True Then
                    cntl.Left = m_Con_pos(j).m_Left * wid_faktor
                    cntl.Top = m_Con_pos(j).m_Top * hoch_faktor
                    cntl.Width = m_Con_pos(j).m_Width * wid_faktor
                    cntl.Height = m_Con_pos(j).m_Height * hoch_faktor
                    ' A new Arial font is created each time from the stored size and weight; only
                    ' size and bold are carried over from the original font.
                    If m_Con_pos(j).m_font_fett = True Then
                        cntl.Font = New Font("Arial", m_Con_pos(j).m_Font_hoch * rgHeightStart, FontStyle.Bold)
                    Else
                        cntl.Font = New Font("Arial", m_Con_pos(j).m_Font_hoch * rgHeightStart, FontStyle.Regular)
                    End If

                End If
                j = j + 1
            Next
        End If

        'nach größenänderung die anzeige neu berechnen
        Call berechnen()
    End Sub

    ''' <summary>
    ''' Recomputes all totals and lays out the summary rows. It reads teile(1..anz_teile) and
    ''' v_teile(1..anz_v_teile), limits and options from grund.dat through my_ini_lesen, and the
    ''' values typed into the four discount boxes and the installation box. Rows are stacked with
    ''' the counter zeile, so hidden rows leave no gap, and at most ten rows are used, matching
    ''' posi.
    ''' </summary>
    Sub berechnen()

        Dim mwst As Object
        Dim rabatt_true As Object
        Dim zeile As Integer
        Dim rabatt_wert As Object
        Dim summe_dw As Object
        Dim rabatt_dw As Object
        Dim netto_end_preis As Object
        Dim summe_ew As Object
        Dim rabatt_ew As Object
        Dim end_preis As Object
        Dim montage As Object
        Dim summe_schacht As Object
        Dim rabatt_schacht As Object
        Dim summe_wand As Object
        Dim rabatt_wand As Object

        Dim h As Integer
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim my_wert As String


        ' rabatt_true ends up True when any of the four groups has a positive sum and a positive
        ' configured value in section Rabatte; it decides the arrow picture at the end.
        rabatt_true = False

        'index 0 variable wird nicht verwendet

        For h = 1 To anz_teile
            ' First pass: sum quantity times unit price per discount group. "dw" and "dw-eco"
            ' share one group, and parts with any other code count only toward the overall total.
            If teile(h).rabatt_code = "dw" Or teile(h).rabatt_code = "dw-eco" Then
                summe_dw = summe_dw + (teile(h).anzahl * teile(h).e_preis)
            End If
            If teile(h).rabatt_code = "ew" Then
                summe_ew = summe_ew + (teile(h).anzahl * teile(h).e_preis)
            End If
            If teile(h).rabatt_code = "wand" Then
                summe_wand = summe_wand + (teile(h).anzahl * teile(h).e_preis)
            End If
            If teile(h).rabatt_code = "schacht" Then
                summe_schacht = summe_schacht + (teile(h).anzahl * teile(h).e_preis)
            End If
        Next

        ' The v_teile list adds into the same group sums, so each group's sum covers both lists.
        For k = 1 To anz_v_teile
            If v_teile(k).rabatt_code = "dw" Or v_teile(k).rabatt_code = "dw-eco" Then
                summe_dw = summe_dw + (v_teile(k).anzahl * v_teile(k).e_preis)
            End If
            If v_teile(k).rabatt_code = "ew" Then
                summe_ew = summe_ew + (v_teile(k).anzahl * v_teile(k).e_preis)
            End If
            If v_teile(k).rabatt_code = "wand" Then
                summe_wand = summe_wand + (v_teile(k).anzahl * v_teile(k).e_preis)
            End If
            If v_teile(k).rabatt_code = "schacht" Then
                summe_schacht = summe_schacht + (v_teile(k).anzahl * v_teile(k).e_preis)
            End If
        Next

        ' For each group with a positive sum, the configured value is read. A missing entry reads
        ' as "" and is treated as 0, and Val stops at the first non-numeric text, so "10 %" gives
        ' 10.
        If summe_dw > 0 Then
            my_wert = my_ini_lesen("grund.dat", "Rabatte", "dw")
            If my_wert = "" Then
                rabatt_wert = 0
            Else
                rabatt_wert = Val(my_wert)
            End If

            ' rabatt_wert is reused for each group, so each test sees only the current group's
            ' value.
            If (summe_dw > 0 And rabatt_wert > 0) Then rabatt_true = True
        End If

        If summe_ew > 0 Then
            my_wert = my_ini_lesen("grund.dat", "Rabatte", "ew")
            If my_wert = "" Then
                rabatt_wert = 0
            Else
                rabatt_wert = Val(my_wert)
            End If

            If (summe_ew > 0 And rabatt_wert > 0) Then rabatt_true = True
        End If

        If summe_wand > 0 Then
            my_wert = my_ini_lesen("grund.dat", "Rabatte", "wand")
            If my_wert = "" Then
                rabatt_wert = 0
            Else
                rabatt_wert = Val(my_wert)
            End If

            If (summe_wand > 0 And rabatt_wert > 0) Then rabatt_true = True
        End If

        If summe_schacht > 0 Then
            my_wert = my_ini_lesen("grund.dat", "Rabatte", "schacht")
            If my_wert = "" Then
                rabatt_wert = 0
            Else
                rabatt_wert = Val(my_wert)
            End If

            If (summe_schacht > 0 And rabatt_wert > 0) Then rabatt_true = True
        End If

        'rabbatt soll nur aufgeführt werden wenn wert grösser 0

        '################### Gesamtpreis

        summe_dw = 0
        ' The group sums are reset before the display pass; the detailed branch below recomputes
        ' each one from both lists.
        summe_ew = 0
        summe_wand = 0
        summe_schacht = 0
        end_preis = 0
        ' Overall total: every part of both lists counts here, regardless of discount code.
        ' Example: two parts at 50.00 and one at 120.00 give 220.00.
        For i = 1 To anz_teile
            end_preis = end_preis + (teile(i).anzahl * teile(i).e_preis)
        Next
        For j = 1 To anz_v_teile
            end_preis = end_preis + (v_teile(j).anzahl * v_teile(j).e_preis)
        Next

        ' The arrow click handler below sets rabatt_anzeige to "anzeigen". With that value, the
        ' gross total takes row 1 and each applicable discount group gets its own row below it;
        ' otherwise all these rows are hidden.
        If rabatt_anzeige = "anzeigen" Then
            hp_6_text_gesamtpreis.Top = posi(1)
            hp_6_summe_gesamtpreis.Top = posi(1)
            ' Format with "c" uses the current culture's currency format.
            hp_6_summe_gesamtpreis.Text = Format(end_preis, "c")


            ' zeile counts the rows used so far; each visible row increments it before taking
            ' posi(zeile).
            zeile = 1

            'rabbatt dw

            summe_dw = 0
            For h = 1 To anz_teile
                If teile(h).rabatt_code = "dw" Or teile(h).rabatt_code = "dw-eco" Then
                    summe_dw = summe_dw + (teile(h).anzahl * teile(h).e_preis)
                End If
            Next
            For k = 1 To anz_v_teile
                If v_teile(k).rabatt_code = "dw" Or v_teile(k).rabatt_code = "dw-eco" Then
                    summe_dw = summe_dw + (v_teile(k).anzahl * v_teile(k).e_preis)
                End If
            Next

            'mit der eingabe beschäftigen

            my_wert = my_ini_lesen("grund.dat", "Rabatte", "dw")
            If my_wert = "" Then
                rabatt_wert = 0
            Else
                rabatt_wert = Val(my_wert)
            End If

            ' A group row appears only if the group has parts and its configured value is
            ' positive. zeile then moves down one row, so when only dw and wand apply they land on
            ' rows 2 and 3.
            If (summe_dw > 0 And rabatt_wert > 0) Then
                rabatt_true = True
                zeile = zeile + 1
                hp_6_text_rabatt_dw.Top = posi(zeile)
                hp_6_text_rabatt_dw.Text = "% auf doppelwandige Teile :"
                ' The input box sits 2 pixels higher than the labels on the same row.
                hp_6_rabatt_dw.Top = posi(zeile) - 2
                hp_6_text_rabatt_abzug_dw.Top = posi(zeile)
                hp_6_summe_rabatt_dw.Top = posi(zeile)
                ' Visibility depends on the configured value, but the amount uses the percentage
                ' typed into the box. Example: a sum of 2000 and an entry of 5 give 100.00; an
                ' empty box gives Val 0 and so no discount.
                rabatt_dw = ((summe_dw / 100) * Val(Trim(hp_6_rabatt_dw.Text)))
                hp_6_summe_rabatt_dw.Text = Format(rabatt_dw, "c")
                hp_6_rabatt_dw.Visible = True
                hp_6_text_rabatt_dw.Visible = True
                hp_6_text_rabatt_abzug_dw.Visible = True
                hp_6_summe_rabatt_dw.Visible = True
            Else
                hp_6_rabatt_dw.Visible = False
                hp_6_text_rabatt_dw.Visible = False
                hp_6_text_rabatt_abzug_dw.Visible = False
                hp_6_summe_rabatt_dw.Visible = False
            End If

            'rabbatt ew

            summe_ew = 0
            For h = 1 To anz_teile
                If teile(h).rabatt_code = "ew" Then
                    summe_ew = summe_ew + (teile(h).anzahl * teile(h).e_preis)
                End If
            Next

            For k = 1 To anz_v_teile
                If v_teile(k).rabatt_code = "ew" Then
                    summe_ew = summe_ew + (v_teile(k).anzahl * v_teile(k).e_preis)
                End If
            Next

            my_wert = my_ini_lesen("grund.dat", "Rabatte", "ew")
            If my_wert = "" Then
                rabatt_wert = 0
            Else
                rabatt_wert = Val(my_wert)
            End If

            ' Same pattern as the dw group, for parts coded "ew".
            If (summe_ew > 0 And rabatt_wert > 0) Then
                rabatt_true = True
                zeile = zeile + 1
                hp_6_text_rabatt_ew.Top = posi(zeile)
                hp_6_text_rabatt_ew.Text = "% auf einwandige Teile :"
                hp_6_rabatt_ew.Top = posi(zeile) - 2
                hp_6_text_rabatt_abzug_ew.Top = posi(zeile)
                hp_6_summe_rabatt_ew.Top = posi(zeile)
                rabatt_ew = ((summe_ew / 100) * Val(Trim(hp_6_rabatt_ew.Text)))
                hp_6_summe_rabatt_ew.Text = Format(rabatt_ew, "c")
                hp_6_rabatt_ew.Visible = True
                hp_6_text_rabatt_ew.Visible = True
                hp_6_text_rabatt_abzug_ew.Visible = True
                hp_6_summe_rabatt_ew.Visible = True
            Else
                hp_6_rabatt_ew.Visible = False
                hp_6_text_rabatt_ew.Visible = False
                hp_6_text_rabatt_abzug_ew.Visible = False
                hp_6_summe_rabatt_ew.Visible = False
            End If

            'rabbatt wand

            summe_wand = 0
            For h = 1 To anz_teile
                If teile(h).rabatt_code = "wand" Then
                    summe_wand = summe_wand + (teile(h).anzahl * teile(h).e_preis)
                End If
            Next

            For k = 1 To anz_v_teile
                If v_teile(k).rabatt_code = "wand" Then
                    summe_wand = summe_wand + (v_teile(k).anzahl * v_teile(k).e_preis)
                End If
            Next

            my_wert = my_ini_lesen("grund.dat", "Rabatte", "wand")
            If my_wert = "" Then
                rabatt_wert = 0
            Else
                rabatt_wert = Val(my_wert)
            End If

            ' Same pattern as the dw group, for parts coded "wand".
            If (summe_wand > 0 And rabatt_wert > 0) Then
                rabatt_true = True
                zeile = zeile + 1
                hp_6_text_rabatt_wand.Top = posi(zeile)
                hp_6_text_rabatt_wand.Text = "% auf die Wanddurchführung :"
                hp_6_rabatt_wand.Top = posi(zeile) - 2
                hp_6_text_rabatt_abzug_wand.Top = posi(zeile)
                hp_6_summe_rabatt_wand.Top = posi(zeile)
                rabatt_wand = ((summe_wand / 100) * Val(Trim(hp_6_rabatt_wand.Text)))
                hp_6_summe_rabatt_wand.Text = Format(rabatt_wand, "c")
                hp_6_rabatt_wand.Visible = True
                hp_6_text_rabatt_wand.Visible = True
                hp_6_text_rabatt_abzug_wand.Visible = True
                hp_6_summe_rabatt_wand.Visible = True
            Else
                hp_6_rabatt_wand.Visible = False
                hp_6_text_rabatt_wand.Visible = False
                hp_6_text_rabatt_abzug_wand.Visible = False
                hp_6_summe_rabatt_wand.Visible = False
            End If

            'rabbatt schacht
            summe_schacht = 0
            For h = 1 To anz_teile
                If teile(h).rabatt_code = "schacht" Then
                    summe_schacht = summe_schacht + (teile(h).anzahl * teile(h).e_preis)
                End If
            Next

            For k = 1 To anz_v_teile
                If v_teile(k).rabatt_code = "schacht" Then
                    summe_schacht = summe_schacht + (v_teile(k).anzahl * v_teile(k).e_preis)
                End If
            Next
            my_wert = my_ini_lesen("grund.dat", "Rabatte", "schacht")
            If my_wert = "" Then
                rabatt_wert = 0
            Else
                rabatt_wert = Val(my_wert)
            End If

            ' Same pattern for "schacht"; this is the last row this branch can add, at most row 5.
            If (summe_schacht > 0 And rabatt_wert > 0) Then
                rabatt_true = True
                zeile = zeile + 1
                hp_6_text_rabatt_schacht.Top = posi(zeile)
                hp_6_text_rabatt_schacht.Text = "% auf das Schachtsystem :"
                hp_6_rabatt_schacht.Top = posi(zeile) - 2
                hp_6_text_rabatt_abzug_schacht.Top = posi(zeile)
                hp_6_summe_rabatt_schacht.Top = posi(zeile)
                rabatt_schacht = ((summe_schacht / 100) * Val(Trim(hp_6_rabatt_schacht.Text)))
                hp_6_summe_rabatt_schacht.Text = Format(rabatt_schacht, "c")
                hp_6_rabatt_schacht.Visible = True
                hp_6_text_rabatt_schacht.Visible = True
                hp_6_text_rabatt_abzug_schacht.Visible = True
                hp_6_summe_rabatt_schacht.Visible = True
            Else
                hp_6_rabatt_schacht.Visible = False
                hp_6_text_rabatt_schacht.Visible = False
                hp_6_text_rabatt_abzug_schacht.Visible = False
                hp_6_summe_rabatt_schacht.Visible = False
            End If

            hp_6_text_gesamtpreis.Visible = True
            hp_6_summe_gesamtpreis.Visible = True
        Else
            ' Without the detail view, all group rows and the gross total are hidden, and zeile
            ' becomes 1 so the net price lands on row 2, just as in the detail view when no group
            ' applies.
            hp_6_text_gesamtpreis.Visible = False
            hp_6_summe_gesamtpreis.Visible = False
            hp_6_rabatt_dw.Visible = False
            hp_6_text_rabatt_dw.Visible = False
            hp_6_text_rabatt_abzug_dw.Visible = False
            hp_6_summe_rabatt_dw.Visible = False
            hp_6_rabatt_ew.Visible = False
            hp_6_text_rabatt_ew.Visible = False
            hp_6_text_rabatt_abzug_ew.Visible = False
            hp_6_summe_rabatt_ew.Visible = False
            hp_6_rabatt_wand.Visible = False
            hp_6_text_rabatt_wand.Visible = False
            hp_6_text_rabatt_abzug_wand.Visible = False
            hp_6_summe_rabatt_wand.Visible = False
            hp_6_rabatt_schacht.Visible = False
            hp_6_text_rabatt_schacht.Visible = False
            hp_6_text_rabatt_abzug_schacht.Visible = False
            hp_6_summe_rabatt_schacht.Visible = False
            zeile = zeile + 1
        End If

        ' ############################# Endpreis umsetzen

        zeile = zeile + 1
        ' Net price row: row 6 in the detailed layout when all four groups apply, and row 2
        ' without the detail view.
        hp_6_text_endpreis.Top = posi(zeile)
        hp_6_text_endpreis.Text = "Nettopreis der Bauteile :"
        ' The net price is the overall total minus the four discount amounts. Example: a total of
        ' 220.00 with a dw discount of 11.00 gives 209.00.
        netto_end_preis = end_preis - rabatt_ew - rabatt_dw - rabatt_schacht - rabatt_wand
        hp_6_summe_endpreis.Top = posi(zeile)
        hp_6_summe_endpreis.Text = Format(netto_end_preis, "c")
        'Montagekosten
        'ist montage ja oder nein

        my_wert = my_ini_lesen("grund.dat", "Montage", "anbieten")
        ' The amount in the installation box is added whether or not installation is offered, and
        ' montage is the base for VAT and the gross price below. Example: a net price of 1000 and
        ' an entry of 150 give 1150.
        montage = netto_end_preis + Val(Trim(hp_6_wert_montage.Text))

        ' The two installation rows appear only when Montage/anbieten reads "ja" in any letter
        ' case; otherwise they stay hidden and take no rows.
        If UCase(my_wert) = "JA" Then
            zeile = zeile + 1
            hp_6_text_montage.Top = posi(zeile)
            hp_6_text_montage.Text = "zuzüglich Montagekosten :"
            hp_6_wert_montage.Top = posi(zeile)
            zeile = zeile + 1
            hp_6_text_nettoendpreis.Top = posi(zeile)
            hp_6_text_nettoendpreis.Text = "Netto - Endpreis :"
            hp_6_summe_nettoendpreis.Top = posi(zeile)
            hp_6_summe_nettoendpreis.Text = Format(montage, "c")
            hp_6_summe_nettoendpreis.Visible = True
            hp_6_text_nettoendpreis.Visible = True
            hp_6_text_montage.Visible = True
            hp_6_wert_montage.Visible = True
        Else
            hp_6_text_montage.Visible = False
            hp_6_wert_montage.Visible = False
            hp_6_summe_nettoendpreis.Visible = False
            hp_6_text_nettoendpreis.Visible = False
        End If

        ' The VAT rate comes from section optionen, key Mwst. The raw text also goes into the
        ' label, so the label shows the rate exactly as stored.
        my_wert = Trim(my_ini_lesen("grund.dat", "optionen", "Mwst"))
        zeile = zeile + 1
        hp_6_text_mwst.Top = posi(zeile)
        hp_6_text_mwst.Text = "zuzüglich " & my_wert & " % Mwst :"
        hp_6_summe_mwst.Top = posi(zeile)
        mwst = Val(my_wert)
        ' VAT is montage times the rate over 100. Example: 1150 at 19 gives 218.50, and the gross
        ' row below then shows 1368.50.
        hp_6_summe_mwst.Text = Format(((montage / 100) * mwst), "c")
        ' brutto end preis

        zeile = zeile + 1
        hp_6_text_bruttoendpreis.Top = posi(zeile)
        hp_6_text_bruttoendpreis.Text = "Brutto - Endpreis :"
        hp_6_summe_bruttoendpreis.Top = posi(zeile)
        hp_6_summe_bruttoendpreis.Text = Format(montage + ((montage / 100) * mwst), "c")

        ' The arrow picture is shown exactly when some group both has parts and has a positive
        ' configured value.
        If rabatt_true = True Then
            hp_6_bild_pfeil.Visible = True
        Else
            hp_6_bild_pfeil.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Recalculates once dragging ends; Resize has already recalculated during the drag.
    ''' </summary>
    Private Sub hp_6_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Call berechnen()
    End Sub

    ''' <summary>
    ''' Runs on both showing and hiding. When form_bewegen is "vor", this form takes over hp_5's
    ''' window state, position and size.
    ''' </summary>
    Private Sub hp_6_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        'Form mitbewegen
        If form_bewegen = "vor" Then
            Me.WindowState = hp_5.WindowState
            Me.Top = hp_5.Top
            Me.Left = hp_5.Left
            Me.Height = hp_5.Height
            Me.Width = hp_5.Width
        End If

        ' ######### Rabatte feststellen
        Dim rabatt_gueltig As Object
        ' The arrow is first set from the configured values alone, without looking at the parts.
        ' berechnen below then sets it again from its own test, which also requires a positive
        ' group sum.
        rabatt_gueltig = False
        Dim rabatt_wert As Object
        rabatt_wert = my_ini_lesen("grund.dat", "rabatte", "dw")
        If Val(rabatt_wert) > 0 Then rabatt_gueltig = True
        rabatt_wert = my_ini_lesen("grund.dat", "rabatte", "ew")
        If Val(rabatt_wert) > 0 Then rabatt_gueltig = True
        rabatt_wert = my_ini_lesen("grund.dat", "rabatte", "wand")
        If Val(rabatt_wert) > 0 Then rabatt_gueltig = True
        rabatt_wert = my_ini_lesen("grund.dat", "rabatte", "schacht")
        If Val(rabatt_wert) > 0 Then rabatt_gueltig = True

        'pfeil nur dann anzeigen wenn rabatte grundsätzlich eingegeben sind

        If rabatt_gueltig = True Then
            hp_6_bild_pfeil.Visible = True
        Else
            hp_6_bild_pfeil.Visible = False
        End If


        Call berechnen()

    End Sub

    ''' <summary>
    ''' Keystroke filter for the installation amount. Digits and Backspace pass, a comma becomes a
    ''' period unless the text already has one, a second period is dropped, and every other key is
    ''' blocked. The period is used because Val only accepts a period as the decimal separator;
    ''' example: "12" followed by "," gives "12.".
    ''' </summary>
    Private Sub hp_6_wert_montage_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_6_wert_montage.KeyPress
        Dim Taste As Object
        Dim zustand As Object
        Dim x As String
        x = hp_6_wert_montage.Text
        Taste = Convert.ToString(e.KeyChar)
        Select Case Taste
            Case "0" To "9" : zustand = True
            ' Chr(Keys.Back) is the backspace character, allowed so entries can be deleted.
            Case Chr(Keys.Back) : zustand = True
            Case Else : zustand = False
        End Select
        If zustand = True Then

        Else
            If Taste = "," Then
                If InStr(x, ".") <> 0 Then
                    ' Setting KeyChar to character 0 cancels the key, so nothing is inserted.
                    e.KeyChar = Convert.ToChar(0)
                Else
                    ' Character 46 is the period, so a typed comma enters as a decimal point.
                    e.KeyChar = Convert.ToChar(46)
                End If
            ElseIf Taste = "." Then
                ' A period typed when the text already contains one is suppressed. The check sees
                ' the text before the key, so replacing a selected period with a new one is also
                ' blocked.
                If InStr(x, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Else
                e.KeyChar = Convert.ToChar(0)
            End If
        End If
    End Sub

    Private Sub hp_6_rabatt_dw_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles hp_6_rabatt_dw.KeyDown

    End Sub

    ''' <summary>
    ''' Same filter as the installation box, applied to the dw discount percentage.
    ''' </summary>
    Private Sub hp_6_rabatt_dw_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_6_rabatt_dw.KeyPress

        Dim Taste As Object
        Dim zustand As Object
        Dim x As String
        x = hp_6_rabatt_dw.Text
        Taste = Convert.ToString(e.KeyChar)
        Select Case Taste
            Case "0" To "9" : zustand = True
            Case Chr(Keys.Back) : zustand = True
            Case Else : zustand = False
        End Select
        If zustand = True Then

        Else
            If Taste = "," Then
                If InStr(x, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            ElseIf Taste = "." Then
                If InStr(x, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Else
                e.KeyChar = Convert.ToChar(0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same keystroke filter, for the ew discount percentage.
    ''' </summary>
    Private Sub hp_6_rabatt_ew_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_6_rabatt_ew.KeyPress

        Dim Taste As Object
        Dim zustand As Object
        Dim x As String
        x = hp_6_rabatt_ew.Text
        Taste = Convert.ToString(e.KeyChar)
        Select Case Taste
            Case "0" To "9" : zustand = True
            Case Chr(Keys.Back) : zustand = True
            Case Else : zustand = False
        End Select
        If zustand = True Then

        Else
            If Taste = "," Then
                If InStr(x, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            ElseIf Taste = "." Then
                If InStr(x, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Else
                e.KeyChar = Convert.ToChar(0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same keystroke filter, for the wand discount percentage.
    ''' </summary>
    Private Sub hp_6_rabatt_wand_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_6_rabatt_wand.KeyPress

        Dim Taste As Object
        Dim zustand As Object
        Dim x As String
        x = hp_6_rabatt_wand.Text
        Taste = Convert.ToString(e.KeyChar)
        Select Case Taste
            Case "0" To "9" : zustand = True
            Case Chr(Keys.Back) : zustand = True
            Case Else : zustand = False
        End Select
        If zustand = True Then

        Else
            If Taste = "," Then
                If InStr(x, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            ElseIf Taste = "." Then
                If InStr(x, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Else
                e.KeyChar = Convert.ToChar(0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same keystroke filter, for the schacht discount percentage.
    ''' </summary>
    Private Sub hp_6_rabatt_schacht_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_6_rabatt_schacht.KeyPress
        Dim Taste As Object
        Dim zustand As Object
        Dim x As String
        x = hp_6_rabatt_schacht.Text
        Taste = Convert.ToString(e.KeyChar)
        Select Case Taste
            Case "0" To "9" : zustand = True
            Case Chr(Keys.Back) : zustand = True
            Case Else : zustand = False
        End Select
        If zustand = True Then

        Else
            If Taste = "," Then
                If InStr(x, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            ElseIf Taste = "." Then
                If InStr(x, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Else
                e.KeyChar = Convert.ToChar(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns to hp_5: marks the direction in form_bewegen, hides this form and shows hp_5.
    ''' </summary>
    Private Sub hp_6_b_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_6_b_weg.Click
        form_bewegen = "zurück"
        Me.Visible = False
        hp_5.Visible = True
    End Sub

    ''' <summary>
    ''' Recalculates first so the labels hold current figures when hp_druck opens, then centers it
    ''' over this form and opens it modally. Example: Top 100, Height 600 and a dialog height of 400
    ''' give a dialog top of 200.
    ''' </summary>
    Private Sub hp_6_b_drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_6_b_drucken.Click
        'berechnung nochmals sicherstellen 
        Call berechnen()
        'vor der Anzeige Form zentrieren 
        hp_druck.Top = Me.Top + ((Me.Height / 2) - (hp_druck.Height / 2))
        hp_druck.Left = Me.Left + (Me.Width / 2) - (hp_druck.Width / 2)
        hp_druck.ShowDialog()
    End Sub

    ''' <summary>
    ''' The exit menu item ends the whole application immediately.
    ''' </summary>
    Private Sub hp_menu_ende_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_menu_ende.Click
        End
    End Sub

    ''' <summary>
    ''' Opens the settings dialog, sized in proportion to this form against a 940 by 720 reference.
    ''' After the dialog closes, it re-reads the discount values to decide whether the arrow is
    ''' shown.
    ''' </summary>
    Private Sub hp_menu_grundeinstellungen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_menu_grundeinstellungen.Click
        Dim h_faktor As Object
        Dim w_faktor As Object


        hp_grund.Visible = False
        ' Example: a form 1410 wide gives w_faktor 1.5 and a settings dialog 1035 wide.
        w_faktor = Me.Width / 940
        h_faktor = Me.Height / 720
        'grundeinstellungen lesen, größe der form setzen und Form zentrieren
        hp_grund.hp_grund_einstellungen_lesen()
        hp_grund.Width = (690 * w_faktor)
        hp_grund.Height = (630 * h_faktor)
        hp_grund.Top = Me.Top + ((Me.Height / 2) - (hp_grund.Height / 2))
        hp_grund.Left = Me.Left + (Me.Width / 2) - (hp_grund.Width / 2)
        ' ShowDialog blocks, so the checks below run only after the settings dialog has closed.
        hp_grund.ShowDialog()
        ' ######### Rabatte feststellen
        'für des pfeil visible 
        Dim rabatt_gueltig As Object
        rabatt_gueltig = False
        Dim rabatt_wert As Object
        rabatt_wert = my_ini_lesen("grund.dat", "rabatte", "dw")
        If Val(rabatt_wert) > 0 Then rabatt_gueltig = True
        rabatt_wert = my_ini_lesen("grund.dat", "rabatte", "ew")
        If Val(rabatt_wert) > 0 Then rabatt_gueltig = True
        rabatt_wert = my_ini_lesen("grund.dat", "rabatte", "wand")
        If Val(rabatt_wert) > 0 Then rabatt_gueltig = True
        rabatt_wert = my_ini_lesen("grund.dat", "rabatte", "schacht")
        If Val(rabatt_wert) > 0 Then rabatt_gueltig = True

        'pfeil nur dann anzeigen wenn rabatte grundsätzlich eingegeben sind
        If rabatt_gueltig = True Then
            ' Only the arrow is updated here; the figures change on the next call to berechnen.
            hp_6_bild_pfeil.Visible = True
        Else
            hp_6_bild_pfeil.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Switches the summary into the detailed layout with discount rows; rabatt_anzeige is also
    ''' written into saved offers.
    ''' </summary>
    Private Sub hp_6_bild_pfeil_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_bild_pfeil.Click
        rabatt_anzeige = "anzeigen"
        Call berechnen()
    End Sub

    ''' <summary>
    ''' On leaving the dw box, the entry is compared with the maximum stored under Rabatte/DW. If it
    ''' is higher, a message is shown and the box is cleared; the totals are recalculated either
    ''' way. Example: with a maximum of 10, an entry of 12.5 is cleared and 10 is kept.
    ''' </summary>
    Private Sub hp_6_rabatt_dw_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_rabatt_dw.LostFocus
        'prüfen ob max rabatt aus grund.dat überschritten
        'wenn nein berechnung einfach durchführen 
        'Warnungsabfrage in grund.dat

        Dim max_rabatt As String
        Dim wert_bei_warnung As String
        Dim my_meldung As Object
        ' A missing maximum reads as empty and Val gives 0, so any positive entry is then
        ' rejected.
        max_rabatt = my_ini_lesen("grund.dat", "Rabatte", "DW")
        wert_bei_warnung = my_ini_lesen("grund.dat", "Rabatte", "wert_bei_warnung")

        If Val(Trim(hp_6_rabatt_dw.Text)) > Val(Trim(max_rabatt)) Then
            my_meldung = "Der Eingegebene Rabatt überschreitet den Maximalrabatt "
            ' The maximum itself appears in the message only when wert_bei_warnung is "ja", in any
            ' letter case.
            If UCase(wert_bei_warnung) = "JA" Then
                my_meldung = my_meldung + max_rabatt + " %"
            End If

            my_meldung = my_meldung + vbCr + "Die Eingabe wird gelöscht !"
            MsgBox(my_meldung, vbCritical, "Fehler")
            hp_6_rabatt_dw.Text = ""
        End If
        Call berechnen()

    End Sub

    Private Sub hp_6_rabatt_dw_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hp_6_rabatt_dw.MouseDown

    End Sub

    Private Sub hp_6_rabatt_dw_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_rabatt_dw.TextChanged

    End Sub

    ''' <summary>
    ''' Same check as for dw, for the ew box against key EW.
    ''' </summary>
    Private Sub hp_6_rabatt_ew_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_rabatt_ew.LostFocus
        'prüfen ob max rabatt aus grund.dat überschritten
        'wenn nein berechnung einfach durchführen 
        'Warnungsabfrage in grund.dat

        Dim max_rabatt As String
        Dim wert_bei_warnung As String
        Dim my_meldung As Object
        max_rabatt = my_ini_lesen("grund.dat", "Rabatte", "EW")
        wert_bei_warnung = my_ini_lesen("grund.dat", "Rabatte", "wert_bei_warnung")

        If Val(Trim(hp_6_rabatt_ew.Text)) > Val(Trim(max_rabatt)) Then
            my_meldung = "Der Eingegebene Rabatt überschreitet den Maximalrabatt "
            If UCase(wert_bei_warnung) = "JA" Then
                my_meldung = my_meldung + max_rabatt + " %"
            End If

            my_meldung = my_meldung + vbCr + "Die Eingabe wird gelöscht !"
            MsgBox(my_meldung, vbCritical, "Fehler")
            hp_6_rabatt_ew.Text = ""
        End If
        Call berechnen()

    End Sub

    Private Sub hp_6_rabatt_ew_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_rabatt_ew.TextChanged

    End Sub

    ''' <summary>
    ''' Same check as for dw, for the wand box against key wand.
    ''' </summary>
    Private Sub hp_6_rabatt_wand_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_rabatt_wand.LostFocus
        'prüfen ob max rabatt aus grund.dat überschritten
        'wenn nein berechnung einfach durchführen 
        'Warnungsabfrage in grund.dat

        Dim max_rabatt As String
        Dim wert_bei_warnung As String
        Dim my_meldung As Object
        max_rabatt = my_ini_lesen("grund.dat", "Rabatte", "wand")
        wert_bei_warnung = my_ini_lesen("grund.dat", "Rabatte", "wert_bei_warnung")

        If Val(Trim(hp_6_rabatt_wand.Text)) > Val(Trim(max_rabatt)) Then
            my_meldung = "Der Eingegebene Rabatt überschreitet den Maximalrabatt "
            If UCase(wert_bei_warnung) = "JA" Then
                my_meldung = my_meldung + max_rabatt + " %"
            End If

            my_meldung = my_meldung + vbCr + "Die Eingabe wird gelöscht !"
            MsgBox(my_meldung, vbCritical, "Fehler")
            hp_6_rabatt_wand.Text = ""
        End If
        Call berechnen()

    End Sub

    ''' <summary>
    ''' Opens hp_kunden_db modally, sized against the 940 by 720 reference and centered over this
    ''' form. datenbank_aufruf is set to "kunde suchen" just before it opens.
    ''' </summary>
    Private Sub _kunden_db_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_b_kunden_db.Click
        Dim h_faktor As Object
        Dim w_faktor As Object
        w_faktor = Me.Width / 940
        h_faktor = Me.Height / 720
        '##########################
        '###### kunden_db aufrufen
        '##########################

        hp_kunden_db.Width = (630 * w_faktor)
        hp_kunden_db.Height = (560 * h_faktor)
        hp_kunden_db.Top = Me.Top + ((Me.Height / 2) - (hp_kunden_db.Height / 2))
        hp_kunden_db.Left = Me.Left + (Me.Width / 2) - (hp_kunden_db.Width / 2)

        datenbank_aufruf = "kunde suchen"
        hp_kunden_db.ShowDialog()

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

    End Sub

    ''' <summary>
    ''' Same steps as the customer database button handler, reached from the menu.
    ''' </summary>
    Private Sub hp_6_menu_kunden_db_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_6_menu_kunden_db.Click
        '##########################
        '###### kunden_db aufrufen
        '##########################
        Dim w_faktor As Object
        Dim h_faktor As Object
        w_faktor = Me.Width / 940
        h_faktor = Me.Height / 720
        hp_kunden_db.Width = (630 * w_faktor)
        hp_kunden_db.Height = (560 * h_faktor)
        hp_kunden_db.Top = Me.Top + ((Me.Height / 2) - (hp_kunden_db.Height / 2))
        hp_kunden_db.Left = Me.Left + (Me.Width / 2) - (hp_kunden_db.Width / 2)

        datenbank_aufruf = "kunde suchen"
        hp_kunden_db.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same check as for dw, for the schacht box against key schacht.
    ''' </summary>
    Private Sub hp_6_rabatt_schacht_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_rabatt_schacht.LostFocus
        'prüfen ob max rabatt aus grund.dat überschritten
        'wenn nein berechnung einfach durchführen 
        'Warnungsabfrage in grund.dat

        Dim max_rabatt As String
        Dim wert_bei_warnung As String
        Dim my_meldung As Object
        max_rabatt = my_ini_lesen("grund.dat", "Rabatte", "schacht")
        wert_bei_warnung = my_ini_lesen("grund.dat", "Rabatte", "wert_bei_warnung")

        If Val(Trim(hp_6_rabatt_schacht.Text)) > Val(Trim(max_rabatt)) Then
            my_meldung = "Der Eingegebene Rabatt überschreitet den Maximalrabatt "
            If UCase(wert_bei_warnung) = "JA" Then
                my_meldung = my_meldung + max_rabatt + " %"
            End If

            my_meldung = my_meldung + vbCr + "Die Eingabe wird gelöscht !"
            MsgBox(my_meldung, vbCritical, "Fehler")
            hp_6_rabatt_schacht.Text = ""
        End If
        Call berechnen()

    End Sub

    Private Sub hp_6_rabatt_schacht_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_rabatt_schacht.TextChanged

    End Sub

    Private Sub hp_6_wert_name1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_wert_name1.TextChanged

    End Sub

    ''' <summary>
    ''' Asks for confirmation because starting a new offer discards the entered data. On Yes, this
    ''' form hides and hp_1.neues_angebot takes over.
    ''' </summary>
    Private Sub NeuesAngebotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuesAngebotToolStripMenuItem.Click
        Dim my_meldung As String
        Dim msg As Object

        my_meldung = "Damit verlieren Sie alle eingebenen Daten" & vbCr & vbCr & _
        "Sind sie Sicher ?"

        ' MsgBox with vbYesNo returns vbYes or vbNo; only vbYes continues.
        msg = MsgBox(my_meldung, vbYesNo, "Frage")

        If msg = vbYes Then
            'version 1.9 ; die erstellung ist jetzt in einer prozedur die auch von anderen stellen aufgerufen wird .
            Me.Visible = False
            hp_1.neues_angebot()
        End If

    End Sub

    ''' <summary>
    ''' Saves the offer as an INI-style .ang file. The file holds the customer fields, the notes,
    ''' the four discount entries, offer settings, and each part of both lists in its own section.
    ''' </summary>
    Private Sub AngebotSpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AngebotSpeichernToolStripMenuItem.Click

        Dim my_datei As String
        Dim geoeffnet As Object
        Dim osd As New SaveFileDialog()
        osd.Filter = "Angebotsdateien(*.ang)|*.ang"
        osd.FilterIndex = 2
        Dim my_name As String

        'suche speicher pfad
        Dim speicher_pfad As String
        speicher_pfad = my_ini_lesen("grund.dat", "Optionen", "speicherpfad_kiss")
        Dim my_schleife As Integer
        Dim my_sonder_schleife As Integer
        If speicher_pfad = "" Then
            ' Without a configured path, the dialog starts in the application folder; Path.Combine
            ' with a single argument returns it unchanged.
            speicher_pfad = Path.Combine(Application.StartupPath)
        End If
        osd.InitialDirectory = speicher_pfad
        If osd.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' OpenFile creates or truncates the chosen file, and the stream is closed right away.
            ' All content is then written by path through my_ini_schreiben.
            geoeffnet = osd.OpenFile()
            If Not (geoeffnet Is Nothing) Then
                geoeffnet.Close()
                my_datei = osd.FileName


                'kunden daten
                my_ini_schreiben(my_datei, "Kundendaten", "Bauvorhaben", hp_6_wert_baui.Text)
                my_ini_schreiben(my_datei, "Kundendaten", "name_1", hp_6_wert_name1.Text)
                my_ini_schreiben(my_datei, "Kundendaten", "name_2", hp_6_wert_name2.Text)
                my_ini_schreiben(my_datei, "Kundendaten", "Strasse", hp_6_wert_strasse.Text)
                my_ini_schreiben(my_datei, "Kundendaten", "plz", hp_6_wert_plz.Text)
                my_ini_schreiben(my_datei, "Kundendaten", "ort", hp_6_wert_ort.Text)
                my_ini_schreiben(my_datei, "Kundendaten", "handy", hp_6_wert_handy.Text)
                my_ini_schreiben(my_datei, "Kundendaten", "telefon", hp_6_wert_tele.Text)
                my_ini_schreiben(my_datei, "Kundendaten", "fax", hp_6_wert_fax.Text)
                my_ini_schreiben(my_datei, "Kundendaten", "Email", hp_6_wert_mail.Text)
                'anmerkungen speichern
                my_ini_schreiben(my_datei, "Anmerkungen", "zeile_1", hp_6_e_anmerkungen_1.Text)
                my_ini_schreiben(my_datei, "Anmerkungen", "zeile_2", hp_6_e_anmerkungen_2.Text)

                'rabatte speichern für teilpreise
                my_ini_schreiben(my_datei, "Rabatte", "dw", hp_6_rabatt_dw.Text)
                ' The discount percentages are stored as the text in the boxes.
                my_ini_schreiben(my_datei, "Rabatte", "ew", hp_6_rabatt_ew.Text)
                my_ini_schreiben(my_datei, "Rabatte", "wand", hp_6_rabatt_wand.Text)
                my_ini_schreiben(my_datei, "Rabatte", "schacht", hp_6_rabatt_schacht.Text)

                ' Speichern der System daten

                my_ini_schreiben(my_datei, "Angebotsdaten", "Bauart", bauart)
                my_ini_schreiben(my_datei, "Angebotsdaten", "akt_system_code", akt_system_code)
                my_ini_schreiben(my_datei, "Angebotsdaten", "akt_system", akt_system)
                my_ini_schreiben(my_datei, "Angebotsdaten", "Bodenmontage", bodenmontage)
                ' The part counts record how many Teil_ and Teil_v_ sections follow.
                my_ini_schreiben(my_datei, "Angebotsdaten", "Anzahl_teile", anz_teile)
                my_ini_schreiben(my_datei, "Angebotsdaten", "Anzahl_v_teile", anz_v_teile)

                'Auswahl- bzw. Prüfdaten speichern
                my_ini_schreiben(my_datei, "Angebotsdaten", "Akt_du", akt_durchmesser)
                my_ini_schreiben(my_datei, "Angebotsdaten", "Akt_sys", akt_system)
                my_ini_schreiben(my_datei, "Angebotsdaten", "Akt_hoch", akt_hoch)
                ' rabatt_anz records whether the detailed discount view was active.
                my_ini_schreiben(my_datei, "Angebotsdaten", "rabatt_anz", rabatt_anzeige)

                ' The texts of hp_5's two header boxes are stored with the offer.
                my_ini_schreiben(my_datei, "Angebotsdaten", "text_oben_1", hp_5.hp_5_oben_1.Text)
                my_ini_schreiben(my_datei, "Angebotsdaten", "text_oben_2", hp_5.hp_5_oben_2.Text)
                ' ######################################
                ' ####### Teile schreiben
                ' #######################################

                For my_schleife = 1 To anz_teile
                    ' Str adds a leading space before positive numbers, which Trim removes, so
                    ' part 3 gets section Teil_3.
                    my_name = "Teil_" & Trim(Str(my_schleife))
                    my_ini_schreiben(my_datei, my_name, "Anzahl", teile(my_schleife).anzahl)
                    my_ini_schreiben(my_datei, my_name, "Art_nr", teile(my_schleife).artikel_nr)
                    my_ini_schreiben(my_datei, my_name, "Bezeichnung_1", teile(my_schleife).bezeichung_1)
                    my_ini_schreiben(my_datei, my_name, "Bezeichnung_2", teile(my_schleife).bezeichung_2)
                    my_ini_schreiben(my_datei, my_name, "Bezeichnung_3", teile(my_schleife).bezeichung_3)
                    my_ini_schreiben(my_datei, my_name, "e_preis", teile(my_schleife).e_preis)
                    my_ini_schreiben(my_datei, my_name, "g_preis", teile(my_schleife).g_preis)
                    my_ini_schreiben(my_datei, my_name, "gewicht", teile(my_schleife).gewicht)
                    my_ini_schreiben(my_datei, my_name, "hoch", teile(my_schleife).hoch)
                    my_ini_schreiben(my_datei, my_name, "hoch_system", teile(my_schleife).hoch_system)
                    my_ini_schreiben(my_datei, my_name, "my_code", teile(my_schleife).my_code)
                    my_ini_schreiben(my_datei, my_name, "sort_nr", teile(my_schleife).sort_nr)
                    my_ini_schreiben(my_datei, my_name, "system", teile(my_schleife).system)
                    my_ini_schreiben(my_datei, my_name, "klemmband", teile(my_schleife).klemmband)
                    my_ini_schreiben(my_datei, my_name, "dichtring", teile(my_schleife).dichtring)
                    my_ini_schreiben(my_datei, my_name, "rabatt_code", teile(my_schleife).rabatt_code)
                    my_ini_schreiben(my_datei, my_name, "Bild", teile(my_schleife).bild)
                Next

                ' ##############################################
                ' ####### v_Teile schreiben
                ' #######################################

                For my_sonder_schleife = 1 To anz_v_teile
                    ' Extra parts use sections Teil_v_1, Teil_v_2 and so on. They get fewer keys
                    ' than the main parts: no weight, heights, discount code or picture.
                    my_name = "Teil_v_" & Trim(Str(my_sonder_schleife))
                    my_ini_schreiben(my_datei, my_name, "Anzahl", v_teile(my_sonder_schleife).anzahl)
                    my_ini_schreiben(my_datei, my_name, "Art_nr", v_teile(my_sonder_schleife).artikel_nr)
                    my_ini_schreiben(my_datei, my_name, "Bezeichnung_1", v_teile(my_sonder_schleife).bezeichung_1)
                    my_ini_schreiben(my_datei, my_name, "Bezeichnung_2", v_teile(my_sonder_schleife).bezeichung_2)
                    my_ini_schreiben(my_datei, my_name, "Bezeichnung_3", v_teile(my_sonder_schleife).bezeichung_3)
                    my_ini_schreiben(my_datei, my_name, "e_preis", v_teile(my_sonder_schleife).e_preis)
                    my_ini_schreiben(my_datei, my_name, "g_preis", v_teile(my_sonder_schleife).g_preis)
                    my_ini_schreiben(my_datei, my_name, "klemmband", v_teile(my_sonder_schleife).klemmband)
                    my_ini_schreiben(my_datei, my_name, "dichtring", v_teile(my_sonder_schleife).dichtring)
                    my_ini_schreiben(my_datei, my_name, "my_code", v_teile(my_sonder_schleife).my_code)
                    my_ini_schreiben(my_datei, my_name, "sort_nr", v_teile(my_sonder_schleife).sort_nr)
                    my_ini_schreiben(my_datei, my_name, "system", v_teile(my_sonder_schleife).system)
                Next
            End If
        End If


    End Sub

    ''' <summary>
    ''' Leaving the installation box refreshes the net, VAT and gross figures with the new amount.
    ''' </summary>
    Private Sub hp_6_wert_montage_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_wert_montage.LostFocus
        Call berechnen()
    End Sub
End Class
