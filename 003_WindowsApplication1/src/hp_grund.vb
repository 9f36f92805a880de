' Provides the basic settings dialog for sender address, offer validity, storage path,
' professional mode, VAT, maximum discounts, assembly costs and logo placement. These settings are
' stored as key/value entries in grund.dat through my_ini_schreiben and filled back into the
' controls by hp_grund_einstellungen_lesen. On load the form fixes its size at 690 by 630 and
' records the design geometry and font of selected controls on each of five tab pages into
' parallel arrays. Resize later rescales every such control from those records, so the Load and
' Resize loops must walk each tab's Controls collection in the same order. Saving validates the
' logo fields, writes every setting, re-enables hp_1 through hp_ew and hides the form; cancelling
' does the same without writing.
Option Compare Text
Option Explicit On

Public Class hp_grund

    ''' <summary>
    ''' Holds one control's design-time geometry and font so Resize can always scale from the
    ''' original values instead of from already scaled ones, which would compound rounding on every
    ''' resize.
    ''' </summary>
    Private Structure ControlPositionType
        ''' <summary>
        ''' Left edge in pixels as laid out at the 690-pixel design width; Resize multiplies it by
        ''' faktor_x.
        ''' </summary>
        Dim m_Left As Single

        ''' <summary>
        ''' Top edge at the 630-pixel design height; Resize multiplies it by faktor_y.
        ''' </summary>
        Dim m_Top As Single

        ''' <summary>
        ''' Design size: Width is scaled by faktor_x and Height by faktor_y, each rounded by CInt.
        ''' </summary>
        Dim m_Width As Single
        Dim m_Height As Single

        ''' <summary>
        ''' Font size in points, multiplied on resize by the smaller of the two scale factors so
        ''' text never outgrows either dimension.
        ''' </summary>
        Dim m_Font_hoch As Single
        ''' <summary>
        ''' Whether the original font was bold; Resize rebuilds an Arial font as Bold or Regular
        ''' from this flag alone, so styles such as italic or underline are not carried over.
        ''' </summary>
        Dim m_font_fett As Boolean

    End Structure

    'Dimension the structures with the number of controls.
    Dim m_Con_pos_0(100) As ControlPositionType

    ''' <summary>
    ''' Arrays 1 to 5 belong to tab pages tabi_1 to tabi_5. The index is the control's 1-based
    ''' position in that page's Controls collection, counting skipped control types too, so slot n
    ''' always belongs to the nth control of the page.
    ''' </summary>
    Dim m_Con_pos_1(100) As ControlPositionType
    Dim m_Con_pos_2(100) As ControlPositionType
    Dim m_Con_pos_3(100) As ControlPositionType
    Dim m_Con_pos_4(100) As ControlPositionType
    Dim m_Con_pos_5(100) As ControlPositionType


    ''' <summary>
    ''' Set to "ja" only at the very end of Load; Resize leaves the tab contents alone until then
    ''' because the position arrays are still empty. Under Option Compare Text the comparison with
    ''' "ja" ignores case.
    ''' </summary>
    Dim form_geladen As String
    '-----------------------------------------------------------------------------------------------------

    Private Sub hp_grund_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Turns Enter into a Tab: the Enter keystroke is suppressed so it never reaches the
        ' focused control, and a Tab is sent instead, moving focus to the next control in tab
        ' order.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send(vbTab)
        End If

    End Sub
    '-----------------------------------------------------------------------------------------------------
    Private Sub hp_grund_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '.................................................................................................

        gr_tab.TabPages.Remove(tabi_4)

        '.................................................................................................
        Dim my_text As String
        ' The hint labels get their German texts in code rather than in the designer; longer texts
        ' are built by appending pieces with += before being assigned.
        my_text = " Hinweis : Eine leere Zeile wird als Leerzeile mitgedruckt. "
        tabi_1_hinweis_1.Text = my_text

        '................................................................................................
        my_text = "Hinweis : Dies ist ein freies Eingabefeld. Empfohlene Eingaben wären z.B. :  14 Tage, 2 Monate, 6 Wochen oder auch ein festes Datum "
        my_text += "welches jedoch NICHT vom Programm überwacht wird. Der Ausdruck erfolgt als kompletter Satz.  "
        tabi_1_hinweis_2.Text = my_text

        '................................................................................................
        my_text = "Hinweis : Bei JA ist es möglich die Montagekosten anzugeben. Diese werden beim Komplettangebot immer als "
        my_text += "Extraposition ausgewiesen, wenn die Höhe der Montagekosten grösser als 0 ist. Bietet Ihre Firma keine Montage an,"
        my_text += "so sollte der Haken nicht gesetzt werden."

        ' tabi_4 was removed from gr_tab just above, but the page object and its controls still
        ' exist, so their texts are set here and their values are still read and saved.
        tabi_4_hinweis_1.Text = my_text
        '................................................................................................
        my_text = "Die Montagekosten werden einzeln ausgewiesen." + vbCr + vbCr
        my_text += "Beispiel : .. zum Komplettpreis von xx.xxx € zuzüglich Montagekosten in Höhe von xx.xxx €."
        ' These texts become the captions of tabi_4_p_1 and tabi_4_p_2, whose Checked states map
        ' to the Montage/ausweisen setting: JA for p_1 (costs listed separately) and NEIN for p_2
        ' (costs included).
        tabi_4_p_1.Text = my_text
        '................................................................................................
        my_text = "Die Montagekosten sind im Komplettpreis enthalten. " + vbCr + vbCr
        my_text += "Beispiel : .. zum Komplettpreis von xx.xxx,yy € inklusiv Montagekosten."

        tabi_4_p_2.Text = my_text

        '................................................................................................
        my_text = "Hinweis : Durch eine Ausführung im Profimodus ist eine manuelle Bearbeitung der Bauteilliste nachträglich möglich."
        tabi_2_text_profi.Text = my_text
        '................................................................................................
        my_text = "Hier tragen Sie bitte (wenn gewünscht) Ihre maximalen Kundenrabatte ein." + vbCr
        my_text += "Die Rabatte werden bei der Angebotserstellung nicht übernommen. "
        my_text += "Sie haben die Möglichkeit, bei der Gesamtsumme Rabattfelder einzublenden, "
        my_text += "in denen sie jedoch keine höheren Rabatte eingeben können, als Sie es hier "
        my_text += "hinterlegt haben. Um bei der Gesamtsumme die Rabattfelder einzublenden,"
        my_text += " klicken Sie auf den Pfeil"

        tabi_3_hinweis_1.Text = my_text
        '................................................................................................

        tabi_5_text_dateipfad.BorderStyle = BorderStyle.None

        ' Fixes the design size of 690 by 630 pixels. Resize divides the current size by exactly
        ' these numbers, so the positions recorded below are taken at scale factor 1. If the size
        ' changes here, Resize runs, but at this point it only moves the two buttons and the tab
        ' control because form_geladen is not yet "ja".
        Me.Height = 630
        Me.Width = 690



        ''''''''''''''''-----------------------------------''''''''''''''''''
        'Row for the current control.
        'Save the controls' positions.

        ''''.......................................................
        Dim m_i As Object
        ' m_i is the running 1-based index into the position array. It advances for every control,
        ' including types that are not recorded, so Resize can use the same counter to find each
        ' control's slot.
        m_i = 1

        Dim m_control As Control
        Dim my_erlaubt As Object
        For Each m_control In tabi_1.Controls

            ' On tabs 1 to 4 only Button, Label, TextBox and CheckBox controls (and their
            ' subclasses, since TypeOf matches derived types) are captured; other types keep their
            ' designer layout and are never rescaled.
            my_erlaubt = False
            If TypeOf m_control Is Button Then
                my_erlaubt = True
            End If
            If TypeOf m_control Is Label Then
                my_erlaubt = True
            End If
            If TypeOf m_control Is TextBox Then
                my_erlaubt = True
            End If
            If TypeOf m_control Is CheckBox Then
                my_erlaubt = True
            End If

            If my_erlaubt = True Then

                ' Records current geometry and font. Because this runs before any rescaling, these
                ' are the design values that Resize later multiplies.
                m_Con_pos_1(CInt(m_i)).m_Top = m_control.Top
                m_Con_pos_1(CInt(m_i)).m_Left = m_control.Left
                m_Con_pos_1(CInt(m_i)).m_Height = m_control.Height
                m_Con_pos_1(CInt(m_i)).m_Width = m_control.Width

                m_Con_pos_1(CInt(m_i)).m_Font_hoch = m_control.Font.Size
                m_Con_pos_1(CInt(m_i)).m_font_fett = m_control.Font.Bold

            End If

            m_i = m_i + 1

        Next m_control

        '.................................................................................................
        m_i = 1

        ' Same capture for tab 2 into m_Con_pos_2, with the index restarted at 1.
        For Each m_control In tabi_2.Controls

            my_erlaubt = False
            If TypeOf m_control Is Button Then
                my_erlaubt = True
            End If
            If TypeOf m_control Is Label Then
                my_erlaubt = True
            End If
            If TypeOf m_control Is TextBox Then
                my_erlaubt = True
            End If
            If TypeOf m_control Is CheckBox Then
                my_erlaubt = True
            End If

            If my_erlaubt = True Then

                m_Con_pos_2(CInt(m_i)).m_Top = m_control.Top
                m_Con_pos_2(CInt(m_i)).m_Left = m_control.Left
                m_Con_pos_2(CInt(m_i)).m_Height = m_control.Height
                m_Con_pos_2(CInt(m_i)).m_Width = m_control.Width

                m_Con_pos_2(CInt(m_i)).m_Font_hoch = m_control.Font.Size
                m_Con_pos_2(CInt(m_i)).m_font_fett = m_control.Font.Bold


            End If

            m_i = m_i + 1

        Next m_control
        '.................................................................................................
        m_i = 1

        ' Same capture for tab 3 into m_Con_pos_3.
        For Each m_control In tabi_3.Controls

            my_erlaubt = False
            If TypeOf m_control Is Button Then
                my_erlaubt = True
            End If
            If TypeOf m_control Is Label Then
                my_erlaubt = True
            End If
            If TypeOf m_control Is TextBox Then
                my_erlaubt = True
            End If
            If TypeOf m_control Is CheckBox Then
                my_erlaubt = True
            End If

            If my_erlaubt = True Then

                m_Con_pos_3(CInt(m_i)).m_Top = m_control.Top
                m_Con_pos_3(CInt(m_i)).m_Left = m_control.Left
                m_Con_pos_3(CInt(m_i)).m_Height = m_control.Height
                m_Con_pos_3(CInt(m_i)).m_Width = m_control.Width

                m_Con_pos_3(CInt(m_i)).m_Font_hoch = m_control.Font.Size
                m_Con_pos_3(CInt(m_i)).m_font_fett = m_control.Font.Bold

            End If

            m_i = m_i + 1

        Next m_control
        '.................................................................................................
        m_i = 1

        ' Tab 4 is captured and later rescaled even though its page is not part of gr_tab.
        For Each m_control In tabi_4.Controls

            my_erlaubt = False
            If TypeOf m_control Is Button Then
                my_erlaubt = True
            End If
            If TypeOf m_control Is Label Then
                my_erlaubt = True
            End If
            If TypeOf m_control Is TextBox Then
                my_erlaubt = True
            End If
            If TypeOf m_control Is CheckBox Then
                my_erlaubt = True
            End If

            If my_erlaubt = True Then

                m_Con_pos_4(CInt(m_i)).m_Top = m_control.Top
                m_Con_pos_4(CInt(m_i)).m_Left = m_control.Left
                m_Con_pos_4(CInt(m_i)).m_Height = m_control.Height
                m_Con_pos_4(CInt(m_i)).m_Width = m_control.Width

                m_Con_pos_4(CInt(m_i)).m_Font_hoch = m_control.Font.Size
                m_Con_pos_4(CInt(m_i)).m_font_fett = m_control.Font.Bold

            End If

            m_i = m_i + 1

        Next m_control

        '.................................................................................................
        m_i = 1

        For Each m_control In tabi_5.Controls

            my_erlaubt = False
            If TypeOf m_control Is Button Then
                my_erlaubt = True
            End If
            If TypeOf m_control Is Label Then
                my_erlaubt = True
            End If
            If TypeOf m_control Is TextBox Then
                my_erlaubt = True
            End If
            If TypeOf m_control Is CheckBox Then
                my_erlaubt = True
            End If
            ' Tab 5 also records PictureBox controls, so the logo preview scales with the form as
            ' well; Resize's tab 5 loop uses the same extended type list.
            If TypeOf m_control Is PictureBox Then
                my_erlaubt = True
            End If
            If my_erlaubt = True Then

                m_Con_pos_5(CInt(m_i)).m_Top = m_control.Top
                m_Con_pos_5(CInt(m_i)).m_Left = m_control.Left
                m_Con_pos_5(CInt(m_i)).m_Height = m_control.Height
                m_Con_pos_5(CInt(m_i)).m_Width = m_control.Width

                m_Con_pos_5(CInt(m_i)).m_Font_hoch = m_control.Font.Size
                m_Con_pos_5(CInt(m_i)).m_font_fett = m_control.Font.Bold

            End If

            m_i = m_i + 1

        Next m_control

        ' Ends the capture phase; from now on Resize also repositions and resizes the tab
        ' contents.
        form_geladen = "ja"

    End Sub

    '-----------------------------------------------------------------------------------------------------
    Private Sub hp_6_b_save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hp_6_b_save.Click
        '.........................................................................................
        'Dateipfad' überprüfen
        If Len(tabi_5_text_dateipfad.Text) > 0 Then
            '.......................................................................................
            Dim my_err As String
            ' The logo fields are checked only when a logo path is set. Each failing test
            ' overwrites my_err, so only the message of the last failing rule is shown. Val yields
            ' 0 for empty or non-numeric text, so such a field counts as missing, and a value of
            ' exactly 0 is rejected as well.
            my_err = ""
            If Val(Trim(tabi_5_wert_logo_breit.Text)) = 0 Then
                my_err = "kein Eingabe der Breite des Logos"
            End If
            '.......................................................................
            If Val(Trim(tabi_5_wert_logo_hoch.Text)) = 0 Then
                my_err = "kein Eingabe der Höhe des Logos"
            End If
            '.......................................................................
            If Val(Trim(tabi_5_wert_vonlinks.Text)) = 0 Then
                my_err = "kein Eingabe der Position des Logos"
            End If
            '.......................................................................
            If Val(Trim(tabi_5_wert_vonoben.Text)) = 0 Then
                my_err = "kein Eingabe der Position des Logos"
            End If
            '.......................................................................
            If Val(Trim(tabi_5_wert_vonlinks.Text)) + Val(tabi_5_wert_logo_breit.Text) > 20.9 Then
                my_err = "Wert : (von links) + (Breite des Logos) ist grösser Papierbreite (20.9 cm)"
            End If
            '.......................................................................
            If Len(my_err) > 0 Then
                my_err = my_err + vbCr + vbCr + "Daten wurden NICHT gespeichert"
                MsgBox(my_err, MsgBoxStyle.Critical, "Fehler bei den Angaben")
                Exit Sub
            End If
        End If

        ' Each setting goes to grund.dat as section, key and value via my_ini_schreiben. The keys
        ' here must match those read in hp_grund_einstellungen_lesen, including spellings such as
        ' "Hohe", or the value will not come back on the next read.
        my_ini_schreiben("grund.dat", "Absender", "zeile_1", tabi_1_absender_1.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_2", tabi_1_absender_2.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_3", tabi_1_absender_3.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_4", tabi_1_absender_4.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_5", tabi_1_absender_5.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_6", tabi_1_absender_6.Text)
        my_ini_schreiben("grund.dat", "Absender", "zeile_7", tabi_1_absender_7.Text)

        ' Check boxes are stored as the strings JA or NEIN; the reader upper-cases what it gets,
        ' so only a stored "JA" in any case turns a box back on.
        If tabi_1_k_absender_mitdrucken.Checked = True Then
            my_ini_schreiben("grund.dat", "Absender", "drucken", "JA")
        Else
            my_ini_schreiben("grund.dat", "Absender", "drucken", "NEIN")
        End If
        '....................................................
        If tabi_1_k_mini_Adresse_drucken.Checked = True Then
            my_ini_schreiben("grund.dat", "mini_absender", "drucken", "JA")
        Else
            my_ini_schreiben("grund.dat", "mini_absender", "drucken", "NEIN")
        End If
        my_ini_schreiben("grund.dat", "mini_absender", "text", tabi_1_wert_miniadresse.Text)
        ' The validity text is saved verbatim; nothing here parses or checks it as a date.
        my_ini_schreiben("grund.dat", "Angebot", "Zeitraum", tabi_1_wert_gilt_bis.Text)

        '...................................................
        my_ini_schreiben("grund.dat", "Optionen", "speicherpfad_kiss", tabi_2_e_pfad.Text)

        If tabi_2_k_profimode.Checked = True Then
            my_ini_schreiben("grund.dat", "Optionen", "Profimodus", "JA")
        Else
            my_ini_schreiben("grund.dat", "Optionen", "Profimodus", "NEIN")
        End If
        ' The VAT box holds whatever the reader put there, because its KeyPress handler discards
        ' every typed character.
        my_ini_schreiben("grund.dat", "Optionen", "Mwst", tabi_2_wert_mwst.Text)

        '...................................................
        If hp_6.Visible = True Then
            hp_6.berechnen()
        End If


        '.....................................................
        If Len(Trim(tabi_3_wert_rabatt_dw.Text)) = 0 Then
            tabi_3_wert_rabatt_dw.Text = CStr(0)
        End If
        If Len(Trim(tabi_3_wert_rabatt_ew.Text)) = 0 Then
            tabi_3_wert_rabatt_ew.Text = CStr(0)
        End If
        If Len(Trim(tabi_3_wert_rabatt_wand.Text)) = 0 Then
            tabi_3_wert_rabatt_wand.Text = CStr(0)
        End If
        If Len(Trim(tabi_3_wert_rabatt_schacht.Text)) = 0 Then
            tabi_3_wert_rabatt_schacht.Text = CStr(0)
        End If

        my_ini_schreiben("grund.dat", "rabatte", "dw", tabi_3_wert_rabatt_dw.Text)
        my_ini_schreiben("grund.dat", "rabatte", "ew", tabi_3_wert_rabatt_ew.Text)
        my_ini_schreiben("grund.dat", "rabatte", "wand", tabi_3_wert_rabatt_wand.Text)
        my_ini_schreiben("grund.dat", "rabatte", "schacht", tabi_3_wert_rabatt_schacht.Text)

        If tabi_3_rabatt_farbe.Checked = True Then
            my_ini_schreiben("grund.dat", "rabatte", "Rabattfarbe", "JA")
        Else
            my_ini_schreiben("grund.dat", "rabatte", "Rabattfarbe", "NEIN")
        End If

        If tabi_3_button_farbe.Checked = True Then
            my_ini_schreiben("grund.dat", "rabatte", "buttonfarbe", "JA")
        Else
            my_ini_schreiben("grund.dat", "rabatte", "buttonfarbe", "NEIN")
        End If

        '.....................................................
        If Tabi_4_k_montage_anbieten.Checked = True Then
            my_ini_schreiben("grund.dat", "Montage", "anbieten", "JA")
        Else
            my_ini_schreiben("grund.dat", "Montage", "anbieten", "NEIN")
        End If
        ' The ausweisen key is written only when one of the two options is checked; if neither is,
        ' the earlier value in the file stays. The reader treats anything other than NEIN as the
        ' first option.
        If tabi_4_p_1.Checked = True Then
            my_ini_schreiben("grund.dat", "Montage", "ausweisen", "JA")
        End If
        If tabi_4_p_2.Checked = True Then
            my_ini_schreiben("grund.dat", "Montage", "ausweisen", "NEIN")
        End If

        '.....................................................
        my_ini_schreiben("grund.dat", "Logo", "Breite", tabi_5_wert_logo_breit.Text)
        my_ini_schreiben("grund.dat", "Logo", "Hohe", tabi_5_wert_logo_hoch.Text)
        my_ini_schreiben("grund.dat", "Logo", "von_links", tabi_5_wert_vonlinks.Text)
        my_ini_schreiben("grund.dat", "Logo", "von_oben", tabi_5_wert_vonoben.Text)
        my_ini_schreiben("grund.dat", "Logo", "Pfad", tabi_5_text_dateipfad.Text)

        ' Re-enables hp_1 through hp_ew and hides this form instead of closing it, so the instance
        ' and its fields, including the recorded positions and form_geladen, remain for the next
        ' time it is shown.
        hp_1.Enabled = True
        hp_2.Enabled = True
        hp_3_a.Enabled = True
        hp_3_b.Enabled = True
        hp_3_c.Enabled = True
        hp_4.Enabled = True
        hp_5.Enabled = True
        hp_6.Enabled = True
        hp_schacht.Enabled = True
        hp_ew.Enabled = True

        Me.Visible = False

    End Sub

    '-----------------------------------------------------------------------------------------------------
    Sub hp_grund_einstellungen_lesen()

        ' Counterpart of the save handler: reads each key written there and pushes it into the
        ' matching control. Nothing in this form calls it; the fields show file values only after
        ' it has been called.
        Dim my_text As String
        '...........................................................
        tabi_1_absender_1.Text = CStr(my_ini_lesen("grund.dat", "Absender", "zeile_1"))
        tabi_1_absender_2.Text = CStr(my_ini_lesen("grund.dat", "Absender", "zeile_2"))
        tabi_1_absender_3.Text = CStr(my_ini_lesen("grund.dat", "Absender", "zeile_3"))
        tabi_1_absender_4.Text = CStr(my_ini_lesen("grund.dat", "Absender", "zeile_4"))
        tabi_1_absender_5.Text = CStr(my_ini_lesen("grund.dat", "Absender", "zeile_5"))
        tabi_1_absender_6.Text = CStr(my_ini_lesen("grund.dat", "Absender", "zeile_6"))
        tabi_1_absender_7.Text = CStr(my_ini_lesen("grund.dat", "Absender", "zeile_7"))

        my_text = CStr(my_ini_lesen("grund.dat", "Absender", "drucken"))
        ' The comparison is on the upper-cased text, so "ja", "Ja" and "JA" all check the box; any
        ' other value, including an empty one, clears it.
        If UCase(my_text) = "JA" Then
            tabi_1_k_absender_mitdrucken.Checked = True
        Else
            tabi_1_k_absender_mitdrucken.Checked = False
        End If

        my_text = CStr(my_ini_lesen("grund.dat", "mini_absender", "drucken"))
        If UCase(my_text) = "JA" Then
            tabi_1_k_mini_Adresse_drucken.Checked = True
        Else
            tabi_1_k_mini_Adresse_drucken.Checked = False
        End If


        tabi_1_wert_miniadresse.Text = CStr(my_ini_lesen("grund.dat", "mini_absender", "text"))
        tabi_1_wert_gilt_bis.Text = CStr(my_ini_lesen("grund.dat", "Angebot", "Zeitraum"))

        '........................................
        my_text = CStr(my_ini_lesen("grund.dat", "Optionen", "speicherpfad_kiss"))
        ' With no stored path the application's startup folder is used. Path.Combine with a single
        ' argument returns that path unchanged, so this default may lack the trailing backslash
        ' that the folder dialog adds.
        If my_text = "" Then
            my_text = System.IO.Path.Combine(Application.StartupPath)
        End If
        tabi_2_e_pfad.Text = my_text


        my_text = CStr(my_ini_lesen("grund.dat", "Optionen", "Profimodus"))
        If UCase(my_text) = "JA" Then
            tabi_2_k_profimode.Checked = True
        Else
            tabi_2_k_profimode.Checked = False
        End If
        ' The VAT rate is always set to 19 here; the stored Mwst value is not read back.
        tabi_2_wert_mwst.Text = CStr(19)
        '............................................................
        tabi_3_wert_rabatt_dw.Text = CStr(my_ini_lesen("grund.dat", "rabatte", "dw"))
        tabi_3_wert_rabatt_ew.Text = CStr(my_ini_lesen("grund.dat", "rabatte", "ew"))
        tabi_3_wert_rabatt_wand.Text = CStr(my_ini_lesen("grund.dat", "rabatte", "wand"))
        tabi_3_wert_rabatt_schacht.Text = CStr(my_ini_lesen("grund.dat", "rabatte", "schacht"))


        my_text = CStr(my_ini_lesen("grund.dat", "rabatte", "rabattfarbe"))
        If UCase(my_text) = "JA" Then
            tabi_3_rabatt_farbe.Checked = True
        Else
            tabi_3_rabatt_farbe.Checked = False
        End If

        my_text = CStr(my_ini_lesen("grund.dat", "rabatte", "buttonfarbe"))
        If UCase(my_text) = "JA" Then
            tabi_3_button_farbe.Checked = True
        Else
            tabi_3_button_farbe.Checked = False
        End If

        '................................................
        my_text = CStr(my_ini_lesen("grund.dat", "Montage", "anbieten"))
        If UCase(my_text) = "JA" Then
            Tabi_4_k_montage_anbieten.Checked = True
        Else
            Tabi_4_k_montage_anbieten.Checked = False
        End If

        my_text = CStr(my_ini_lesen("grund.dat", "Montage", "ausweisen"))
        ' Only an explicit NEIN selects the second option; an empty or unknown value falls back to
        ' the first (costs listed separately), so exactly one of the two is checked after reading.
        If UCase(my_text) = "NEIN" Then
            tabi_4_p_1.Checked = False
            tabi_4_p_2.Checked = True
        Else
            tabi_4_p_1.Checked = True
            tabi_4_p_2.Checked = False
        End If

        '....................................................
        tabi_5_wert_logo_breit.Text = CStr(my_ini_lesen("grund.dat", "Logo", "Breite"))
        tabi_5_wert_logo_hoch.Text = CStr(my_ini_lesen("grund.dat", "Logo", "Hohe"))
        tabi_5_wert_vonlinks.Text = CStr(my_ini_lesen("grund.dat", "Logo", "von_links"))
        tabi_5_wert_vonoben.Text = CStr(my_ini_lesen("grund.dat", "Logo", "von_oben"))

        Dim my_ipfad As String
        ' The stored path is shown even if the file no longer exists; the picture is only loaded
        ' when it does.
        my_ipfad = CStr(my_ini_lesen("grund.dat", "Logo", "Pfad"))

        tabi_5_text_dateipfad.Text = my_ipfad
        '...........................................................
        If (My.Computer.FileSystem.FileExists((my_ipfad))) = True Then
            ' The previous image is kept until the new bitmap is assigned and disposed only
            ' afterwards, so the PictureBox never shows a disposed image and the old bitmap's
            ' resources are released.
            Dim my_alt_bild As System.Drawing.Image = tabi_5_bild_logo.Image
            tabi_5_bild_logo.Image = CType(New System.Drawing.Bitmap(my_ipfad), System.Drawing.Image)
            If my_alt_bild IsNot Nothing Then my_alt_bild.Dispose()
        End If

    End Sub

    '-----------------------------------------------------------------------------------------------------
    Private Sub hp_gr_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_gr_weg.Click
        ' Cancel path: the same re-enabling and hiding as after a save, but nothing is written;
        ' edited fields keep their unsaved text until the reader refills them.
        hp_1.Enabled = True
        hp_2.Enabled = True
        hp_3_a.Enabled = True
        hp_3_b.Enabled = True
        hp_3_c.Enabled = True
        hp_4.Enabled = True
        hp_5.Enabled = True
        hp_6.Enabled = True
        hp_schacht.Enabled = True
        hp_ew.Enabled = True

        Me.Visible = False


    End Sub


    '-----------------------------------------------------------------------------------------------------
    Private Sub hp_grund_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Runs on every move of the form and only calls Module1.ReleaseCapture.
        Module1.ReleaseCapture()

    End Sub
    '-----------------------------------------------------------------------------------------------------
    Private Sub hp_grund_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' A minimized window is neither held at its minimum size nor laid out.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        ' Holds the form at 640 by 480 or larger. Changing Height or Width here can raise Resize
        ' again with the corrected size before this call continues with the values below.
        If Me.Height < 480 Then
            Me.Height = 480
        End If
        If Me.Width < 640 Then
            Me.Width = 640
        End If
        Dim m_i As Object
        ''''''''''''''''-----------------------------------''''''''''''''''''
        'Row for the current control.
        Dim m_control As Control


        Dim faktor_x As Object
        ' Scale factors relative to the 690 by 630 design size fixed in Load; for example, a form
        ' of 1380 by 945 gives faktor_x 2 and faktor_y 1.5.
        faktor_x = CDbl(Me.Width / 690)

        Dim faktor_y As Object
        faktor_y = CDbl(Me.Height / 630)

        Dim faktor_font As Object
        Dim schrift_hoch As Object

        ' The smaller factor drives all fonts, so text grows only as far as the tighter dimension
        ' allows. In the example faktor_font is 11 × 1.5 = 16.5 and schrift_hoch is 1.5.
        If faktor_x > faktor_y Then
            faktor_font = 11 * faktor_y
            schrift_hoch = faktor_y
        Else
            faktor_font = 11 * faktor_x
            schrift_hoch = faktor_x
        End If

        ' Shared bold Arial for the two buttons and the tab control. Int truncates and one is
        ' subtracted, so 16.5 becomes 15 points; at the 640 by 480 minimum the smaller factor is
        ' about 0.76, giving 8.38, then 8, then 7 points.
        Dim my_font As New System.Drawing.Font("Arial", CSng(Int(faktor_font) - 1), FontStyle.Bold)


        ' The two buttons and the tab control use fixed design coordinates written here, each
        ' multiplied by its axis factor and rounded by CInt, not values from the recorded arrays.
        hp_gr_weg.Top = CInt(565 * faktor_y)
        hp_gr_weg.Left = CInt(230 * faktor_x)
        hp_gr_weg.Height = CInt(34 * faktor_y)
        hp_gr_weg.Width = CInt(200 * faktor_x)
        hp_gr_weg.Font = my_font

        hp_6_b_save.Top = CInt(565 * faktor_y)
        hp_6_b_save.Left = CInt(472 * faktor_x)
        hp_6_b_save.Height = CInt(34 * faktor_y)
        hp_6_b_save.Width = CInt(200 * faktor_x)
        hp_6_b_save.Font = my_font

        gr_tab.Top = CInt(14 * faktor_y)
        gr_tab.Left = CInt(10 * faktor_x)
        gr_tab.Height = CInt(525 * faktor_y)
        gr_tab.Width = CInt(660 * faktor_x)
        gr_tab.Font = my_font

        Dim my_erlaubt As Object
        ' Before Load finishes the arrays hold zeros, and scaling from them would shrink every
        ' control to zero size at the origin. The tab contents are therefore left alone until
        ' form_geladen is "ja".
        If form_geladen = "ja" Then
            m_i = 1
            For Each m_control In tabi_1.Controls

                my_erlaubt = False
                If TypeOf m_control Is Button Then
                    my_erlaubt = True
                End If
                If TypeOf m_control Is Label Then
                    my_erlaubt = True
                End If
                If TypeOf m_control Is TextBox Then
                    my_erlaubt = True
                End If
                If TypeOf m_control Is CheckBox Then
                    my_erlaubt = True
                End If

                If my_erlaubt = True Then
                    ' Always scales from the recorded design value, never from the current one, so
                    ' repeated resizes do not accumulate rounding; for example, a Left of 100 at
                    ' faktor_x 2 becomes 200, and at faktor_x 1 returns to 100.
                    m_control.Left = CInt(m_Con_pos_1(CInt(m_i)).m_Left * faktor_x)
                    m_control.Top = CInt(m_Con_pos_1(CInt(m_i)).m_Top * faktor_y)
                    m_control.Width = CInt(m_Con_pos_1(CInt(m_i)).m_Width * faktor_x)
                    m_control.Height = CInt(m_Con_pos_1(CInt(m_i)).m_Height * faktor_y)

                    ' A new Arial font is built on every resize at the recorded size times
                    ' schrift_hoch; for example, 9 points at 1.5 becomes 13.5. The family is
                    ' always Arial regardless of the designer font.
                    If m_Con_pos_1(CInt(m_i)).m_font_fett = True Then
                        m_control.Font = New System.Drawing.Font("Arial", CSng(m_Con_pos_1(CInt(m_i)).m_Font_hoch * schrift_hoch), FontStyle.Bold)
                    Else
                        m_control.Font = New System.Drawing.Font("Arial", CSng(m_Con_pos_1(CInt(m_i)).m_Font_hoch * schrift_hoch), FontStyle.Regular)
                    End If

                End If

                m_i = m_i + 1

            Next m_control

            '.................................................................................................
            m_i = 1

            ' Same rescaling for tab 2; the counter restarts at 1 exactly as in Load so each
            ' control meets its own slot.
            For Each m_control In tabi_2.Controls

                my_erlaubt = False
                If TypeOf m_control Is Button Then
                    my_erlaubt = True
                End If
                If TypeOf m_control Is Label Then
                    my_erlaubt = True
                End If
                If TypeOf m_control Is TextBox Then
                    my_erlaubt = True
                End If
                If TypeOf m_control Is CheckBox Then
                    my_erlaubt = True
                End If

                If my_erlaubt = True Then
                    m_control.Left = CInt(m_Con_pos_2(CInt(m_i)).m_Left * faktor_x)
                    m_control.Top = CInt(m_Con_pos_2(CInt(m_i)).m_Top * faktor_y)
                    m_control.Width = CInt(m_Con_pos_2(CInt(m_i)).m_Width * faktor_x)
                    m_control.Height = CInt(m_Con_pos_2(CInt(m_i)).m_Height * faktor_y)

                    If m_Con_pos_2(CInt(m_i)).m_font_fett = True Then
                        m_control.Font = New System.Drawing.Font("Arial", CSng(m_Con_pos_2(CInt(m_i)).m_Font_hoch * schrift_hoch), FontStyle.Bold)
                    Else
                        m_control.Font = New System.Drawing.Font("Arial", CSng(m_Con_pos_2(CInt(m_i)).m_Font_hoch * schrift_hoch), FontStyle.Regular)
                    End If

                End If

                m_i = m_i + 1

            Next m_control

            '.................................................................................................
            m_i = 1

            ' Same rescaling for tab 3 from m_Con_pos_3.
            For Each m_control In tabi_3.Controls

                my_erlaubt = False
                If TypeOf m_control Is Button Then
                    my_erlaubt = True
                End If
                If TypeOf m_control Is Label Then
                    my_erlaubt = True
                End If
                If TypeOf m_control Is TextBox Then
                    my_erlaubt = True
                End If
                If TypeOf m_control Is CheckBox Then
                    my_erlaubt = True
                End If

                If my_erlaubt = True Then
                    m_control.Left = CInt(m_Con_pos_3(CInt(m_i)).m_Left * faktor_x)
                    m_control.Top = CInt(m_Con_pos_3(CInt(m_i)).m_Top * faktor_y)
                    m_control.Width = CInt(m_Con_pos_3(CInt(m_i)).m_Width * faktor_x)
                    m_control.Height = CInt(m_Con_pos_3(CInt(m_i)).m_Height * faktor_y)

                    If m_Con_pos_3(CInt(m_i)).m_font_fett = True Then
                        m_control.Font = New System.Drawing.Font("Arial", CSng(m_Con_pos_3(CInt(m_i)).m_Font_hoch * schrift_hoch), FontStyle.Bold)
                    Else
                        m_control.Font = New System.Drawing.Font("Arial", CSng(m_Con_pos_3(CInt(m_i)).m_Font_hoch * schrift_hoch), FontStyle.Regular)
                    End If

                End If

                m_i = m_i + 1

            Next m_control
            '.................................................................................................

            m_i = 1

            ' Same rescaling for tab 4, whose page is not part of gr_tab.
            For Each m_control In tabi_4.Controls

                my_erlaubt = False
                If TypeOf m_control Is Button Then
                    my_erlaubt = True
                End If
                If TypeOf m_control Is Label Then
                    my_erlaubt = True
                End If
                If TypeOf m_control Is TextBox Then
                    my_erlaubt = True
                End If
                If TypeOf m_control Is CheckBox Then
                    my_erlaubt = True
                End If

                If my_erlaubt = True Then
                    m_control.Left = CInt(m_Con_pos_4(CInt(m_i)).m_Left * faktor_x)
                    m_control.Top = CInt(m_Con_pos_4(CInt(m_i)).m_Top * faktor_y)
                    m_control.Width = CInt(m_Con_pos_4(CInt(m_i)).m_Width * faktor_x)
                    m_control.Height = CInt(m_Con_pos_4(CInt(m_i)).m_Height * faktor_y)

                    If m_Con_pos_4(CInt(m_i)).m_font_fett = True Then
                        m_control.Font = New System.Drawing.Font("Arial", CSng(m_Con_pos_4(CInt(m_i)).m_Font_hoch * schrift_hoch), FontStyle.Bold)
                    Else
                        m_control.Font = New System.Drawing.Font("Arial", CSng(m_Con_pos_4(CInt(m_i)).m_Font_hoch * schrift_hoch), FontStyle.Regular)
                    End If

                End If

                m_i = m_i + 1

            Next m_control
            '.................................................................................................

            m_i = 1

            For Each m_control In tabi_5.Controls

                my_erlaubt = False
                If TypeOf m_control Is Button Then
                    my_erlaubt = True
                End If
                If TypeOf m_control Is Label Then
                    my_erlaubt = True
                End If
                If TypeOf m_control Is TextBox Then
                    my_erlaubt = True
                End If
                If TypeOf m_control Is CheckBox Then
                    my_erlaubt = True
                End If
                ' PictureBox is included here just as in Load's tab 5 loop. The type lists of the
                ' two loops must stay identical: a control rescaled here but never recorded there
                ' would get zero width and height.
                If TypeOf m_control Is PictureBox Then
                    my_erlaubt = True
                End If

                If my_erlaubt = True Then
                    m_control.Left = CInt(m_Con_pos_5(CInt(m_i)).m_Left * faktor_x)
                    m_control.Top = CInt(m_Con_pos_5(CInt(m_i)).m_Top * faktor_y)
                    m_control.Width = CInt(m_Con_pos_5(CInt(m_i)).m_Width * faktor_x)
                    m_control.Height = CInt(m_Con_pos_5(CInt(m_i)).m_Height * faktor_y)

                    If m_Con_pos_5(CInt(m_i)).m_font_fett = True Then
                        m_control.Font = New System.Drawing.Font("Arial", CSng(m_Con_pos_5(CInt(m_i)).m_Font_hoch * schrift_hoch), FontStyle.Bold)
                    Else
                        m_control.Font = New System.Drawing.Font("Arial", CSng(m_Con_pos_5(CInt(m_i)).m_Font_hoch * schrift_hoch), FontStyle.Regular)
                    End If

                End If

                m_i = m_i + 1

            Next m_control

            '.................................................................................................


        End If

    End Sub
    '-----------------------------------------------------------------------------------------------------
    Private Sub tabi_5_grafik_laden_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabi_5_grafik_laden.Click

        ' The picker starts in the user's local application data folder and offers only JPG and
        ' GIF files.
        OpenFileDialog.InitialDirectory = Application.LocalUserAppDataPath
        OpenFileDialog.Filter = "JPG-Dateien|*.jpg|GIF-Dateien|*.gif"

        If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim my_dateiname As String
            my_dateiname = OpenFileDialog.FileName

            ' After OK the file is checked for existence, its path is shown in the keyboard-locked
            ' path box, and the preview is replaced; the path reaches grund.dat only when the save
            ' handler runs.
            If (My.Computer.FileSystem.FileExists((my_dateiname))) = True Then

                tabi_5_text_dateipfad.Text = my_dateiname

                ' Same swap-then-dispose order as in the reader, so the old bitmap is released
                ' only after the new one is displayed.
                Dim my_alt_bild As System.Drawing.Image = tabi_5_bild_logo.Image
                tabi_5_bild_logo.Image = CType(New System.Drawing.Bitmap(my_dateiname), System.Drawing.Image)
                If my_alt_bild IsNot Nothing Then my_alt_bild.Dispose()

            End If

        End If
    End Sub
    '-----------------------------------------------------------------------------------------------------
    Private Sub tabi_5_text_dateipfad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tabi_5_text_dateipfad.KeyDown
        ' Suppressing every key here and nulling each character in KeyPress together keep the path
        ' box from being edited by keyboard; it changes only through the picker, the reader or
        ' tabi_5_no_grafik.
        e.SuppressKeyPress = True

    End Sub
    '-----------------------------------------------------------------------------------------------------
    Private Sub tabi_5_text_dateipfad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_5_text_dateipfad.KeyPress
        e.KeyChar = Chr(0)
    End Sub
    '-----------------------------------------------------------------------------------------------------
    Private Sub tabi_5_text_dateipfad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_5_text_dateipfad.TextChanged

    End Sub
    '-----------------------------------------------------------------------------------------------------
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Writes, for each control on tab 5, a block of lines of the form "name.top = value*
        ' faktor_y" (likewise left, Height, Width and a font line) to a fixed text file, turning
        ' the current layout into assignment statements. Str puts a leading space before positive
        ' numbers, so a Top of 40 yields "name.top =  40* faktor_y".
        Dim objecte As System.IO.StreamWriter

        objecte = System.IO.File.CreateText("c:\papa.txt")

        objecte.WriteLine("' hauptform")
        Dim m_control As Control

        For Each m_control In tabi_5.Controls

            Dim my_satz As String
            my_satz = m_control.Name + ".top = " + Str(m_control.Top) + "* faktor_y"
            objecte.WriteLine(my_satz)
            my_satz = m_control.Name + ".left = " + Str(m_control.Left) + "* faktor_x"
            objecte.WriteLine(my_satz)
            my_satz = m_control.Name + ".Height = " + Str(m_control.Height) + "* faktor_y"
            objecte.WriteLine(my_satz)
            my_satz = m_control.Name + ".Width = " + Str(m_control.Width) + "* faktor_x"
            objecte.WriteLine(my_satz)
            my_satz = m_control.Name + ".font = vfont"
            objecte.WriteLine(my_satz)
            objecte.WriteLine("")
        Next m_control

        ' Close flushes the written lines and releases the file.
        objecte.Close()
    End Sub

    '-----------------------------------------------------------------------------------------------------
    Private Sub tabi_2_wert_mwst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_2_wert_mwst.KeyPress
        ' Every typed character is replaced by a null character and so discarded; the VAT box
        ' cannot be changed by typing, and its value comes from the reader, which sets 19.
        e.KeyChar = Convert.ToChar(0)
    End Sub

    Private Sub tabi_2_wert_mwst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_2_wert_mwst.TextChanged

    End Sub

    ''' <summary>
    ''' Filters keys for the dw discount box: digits and backspace pass unchanged, a comma becomes a
    ''' period (character 46) unless the text already contains one, a second period is dropped, and
    ''' every other key is discarded. This keeps the text parseable by Val, which accepts only a
    ''' period as decimal separator.
    ''' </summary>
    Private Sub tabi_3_wert_rabatt_dw_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_3_wert_rabatt_dw.KeyPress

        Dim tempxx As Object
        Dim my_such As String
        my_such = tabi_3_wert_rabatt_dw.Text

        tempxx = Convert.ToString(e.KeyChar)

        Select Case tempxx
            Case "0" To "9", Chr(8)

            Case ","
                ' InStr returns the 1-based position of the period or 0, and any nonzero result
                ' counts as True. For example, with text "12.5" a typed comma is dropped, while
                ' with text "12" it turns the text into "12.".
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Chr(8)
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select


    End Sub

    Private Sub tabi_3_wert_rabatt_dw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_3_wert_rabatt_dw.TextChanged

    End Sub

    ''' <summary>
    ''' Same key filter for the ew discount box.
    ''' </summary>
    Private Sub tabi_3_wert_rabatt_ew_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_3_wert_rabatt_ew.KeyPress


        Dim tempxx As Object
        Dim my_such As String
        my_such = tabi_3_wert_rabatt_ew.Text

        tempxx = Convert.ToString(e.KeyChar)

        Select Case tempxx
            Case "0" To "9", Chr(8)

            Case ","
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select

    End Sub

    Private Sub tabi_3_wert_rabatt_ew_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_3_wert_rabatt_ew.TextChanged

    End Sub

    ''' <summary>
    ''' Same key filter for the wall discount box.
    ''' </summary>
    Private Sub tabi_3_wert_rabatt_wand_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_3_wert_rabatt_wand.KeyPress

        Dim tempxx As Object
        Dim my_such As String
        my_such = tabi_3_wert_rabatt_wand.Text

        tempxx = Convert.ToString(e.KeyChar)

        Select Case tempxx
            Case "0" To "9", Chr(8)

            Case ","
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Chr(8)
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select


    End Sub

    Private Sub tabi_3_wert_rabatt_wand_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_3_wert_rabatt_wand.TextChanged

    End Sub

    ''' <summary>
    ''' Same key filter for the schacht discount box.
    ''' </summary>
    Private Sub tabi_3_wert_rabatt_schacht_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_3_wert_rabatt_schacht.KeyPress

        Dim tempxx As Object
        Dim my_such As String
        my_such = tabi_3_wert_rabatt_schacht.Text

        tempxx = Convert.ToString(e.KeyChar)

        Select Case tempxx
            Case "0" To "9", Chr(8)

            Case ","
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Chr(8)
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select


    End Sub

    Private Sub tabi_3_wert_rabatt_schacht_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_3_wert_rabatt_schacht.TextChanged

    End Sub

    ''' <summary>
    ''' Same key filter for the logo's top offset, so the save check's Val reads a dot-decimal
    ''' number.
    ''' </summary>
    Private Sub tabi_5_wert_vonoben_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_5_wert_vonoben.KeyPress

        Dim tempxx As Object
        Dim my_such As String
        my_such = tabi_5_wert_vonoben.Text

        tempxx = Convert.ToString(e.KeyChar)

        Select Case tempxx
            Case "0" To "9", Chr(8)

            Case ","
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select


    End Sub

    Private Sub tabi_5_wert_vonoben_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_5_wert_vonoben.TextChanged

    End Sub

    ''' <summary>
    ''' Same key filter for the logo's left offset, which enters the 20.9 cm width check on save.
    ''' </summary>
    Private Sub tabi_5_wert_vonlinks_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_5_wert_vonlinks.KeyPress

        Dim tempxx As Object
        Dim my_such As String
        my_such = tabi_5_wert_vonlinks.Text

        tempxx = Convert.ToString(e.KeyChar)

        Select Case tempxx
            Case "0" To "9", Chr(8)

            Case ","
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select


    End Sub

    Private Sub tabi_5_wert_vonlinks_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_5_wert_vonlinks.TextChanged

    End Sub

    ''' <summary>
    ''' Same key filter for the logo height.
    ''' </summary>
    Private Sub tabi_5_wert_logo_hoch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_5_wert_logo_hoch.KeyPress

        Dim tempxx As Object
        Dim my_such As String
        my_such = tabi_5_wert_logo_hoch.Text

        tempxx = Convert.ToString(e.KeyChar)

        Select Case tempxx
            Case "0" To "9", Chr(8)

            Case ","
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select

    End Sub

    Private Sub tabi_5_wert_logo_hoch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_5_wert_logo_hoch.TextChanged

    End Sub

    ''' <summary>
    ''' Same key filter for the logo width, which is added to the left offset in the 20.9 cm width
    ''' check on save.
    ''' </summary>
    Private Sub tabi_5_wert_logo_breit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_5_wert_logo_breit.KeyPress

        Dim tempxx As Object
        Dim my_such As String
        my_such = tabi_5_wert_logo_breit.Text

        tempxx = Convert.ToString(e.KeyChar)

        Select Case tempxx
            Case "0" To "9", Chr(8)

            Case ","
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(my_such, ".") Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select

    End Sub

    Private Sub tabi_5_wert_logo_breit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_5_wert_logo_breit.TextChanged

    End Sub

    ''' <summary>
    ''' Clearing the path makes the next save skip the logo validation and store an empty path; the
    ''' preview image itself is left as it is.
    ''' </summary>
    Private Sub tabi_5_no_grafik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_5_no_grafik.Click
        tabi_5_text_dateipfad.Text = ""
    End Sub


    ''' <summary>
    ''' Lets the user pick the storage folder with a FolderBrowserDialog. A backslash is appended
    ''' unless my_Right reports one already at the end, so the stored path can take a file name
    ''' directly.
    ''' </summary>
    Private Sub tabi_2_b_pfad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabi_2_b_pfad.Click
        Dim my_pfad As Object

        Dim Dialog As New FolderBrowserDialog
        If Dialog.ShowDialog() = DialogResult.OK Then

            Dim my_xpfad As String
            my_xpfad = Dialog.SelectedPath

            If my_Right(my_xpfad, 1) = "\" Then
                tabi_2_e_pfad.Text = my_xpfad
            Else
                tabi_2_e_pfad.Text = my_xpfad + "\"
            End If

            my_pfad = tabi_2_e_pfad.Text

        End If

    End Sub

    ''' <summary>
    ''' Typing is blocked, so the storage path changes only through the folder dialog or the reader.
    ''' </summary>
    Private Sub tabi_2_e_pfad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tabi_2_e_pfad.KeyPress
        e.KeyChar = Chr(0)

    End Sub
End Class
