' Saves the designed layout of the form and its tab pages into form-level position arrays, and
' puts enlarged pictures back to their saved bounds. pos_sichern reads the form's direct controls,
' then each hp_Tab page and both tabi_teile pages. For each control it stores the bounds, font
' size and boldness under a 1-based index in enumeration order. zoom_bild_back checks the three
' bild_*_big flags and undoes each enlargement that is flagged.
Partial Public Class hp
    Inherits System.Windows.Forms.Form

    '######################################################################### Variablen am Forms-Level
    '################################################################################
    Private Sub pos_sichern()
        Dim i As Object
        Dim ctl As Control


        ' Chr(13) breaks the prompt onto a second line.
        hp_a_wohneinheiten.Text = "Bitte geben Sie die Anzahl der   " & Chr(13) &
            "Wohneinheiten im Mehrfamilienhaus an : "

        For i = 1 To 10
            ' posi(i) holds the vertical offset of row i, one row being the price field's height
            ' plus 4 pixels of gap; with Height 20, posi(3) = 3 * 24 = 72.
            posi(i) = i * (hp_a_listenpreis.Height + 4)
        Next

        ' Each tab page is selected before its controls are read. The index restarts at 1 per
        ' collection, so code reading these arrays must walk the same collection in the same
        ' order, and each array needs at least as many slots as that collection has controls.
        hp_Tab.SelectedIndex = 0
        i = 1
        ' The form's own Controls holds only its direct children, so controls inside the tab pages
        ' are stored by the loops below.
        For Each ctl In Controls
            m_Con_pos(i).m_Top = ctl.Top
            m_Con_pos(i).m_Left = ctl.Left
            m_Con_pos(i).m_Height = ctl.Height
            m_Con_pos(i).m_Width = ctl.Width
            m_Con_pos(i).m_Font_hoch = ctl.Font.Size
            m_Con_pos(i).m_font_fett = ctl.Font.Bold
            i = i + 1
        Next ctl
        hp_Tab.SelectedIndex = 1
        i = 1
        For Each ctl In tabi_1_grund.Controls
            m_Con_pos_1(i).m_Top = ctl.Top
            m_Con_pos_1(i).m_Left = ctl.Left
            m_Con_pos_1(i).m_Height = ctl.Height
            m_Con_pos_1(i).m_Width = ctl.Width
            m_Con_pos_1(i).m_Font_hoch = ctl.Font.Size
            m_Con_pos_1(i).m_font_fett = ctl.Font.Bold
            i = i + 1
        Next ctl
        hp_Tab.SelectedIndex = 2
        i = 1
        For Each ctl In tabi_2_zimmer.Controls
            m_Con_pos_2(i).m_Top = ctl.Top
            m_Con_pos_2(i).m_Left = ctl.Left
            m_Con_pos_2(i).m_Height = ctl.Height
            m_Con_pos_2(i).m_Width = ctl.Width
            m_Con_pos_2(i).m_Font_hoch = ctl.Font.Size
            m_Con_pos_2(i).m_font_fett = ctl.Font.Bold
            i = i + 1
        Next ctl
        hp_Tab.SelectedIndex = 3
        i = 1
        For Each ctl In tabi_3_bauteile.Controls
            m_Con_pos_3(i).m_Top = ctl.Top
            m_Con_pos_3(i).m_Left = ctl.Left
            m_Con_pos_3(i).m_Height = ctl.Height
            m_Con_pos_3(i).m_Width = ctl.Width
            m_Con_pos_3(i).m_Font_hoch = ctl.Font.Size
            m_Con_pos_3(i).m_font_fett = ctl.Font.Bold
            i = i + 1
        Next ctl
        hp_Tab.SelectedIndex = 4
        i = 1
        For Each ctl In tabi_4_drucken.Controls
            m_Con_pos_4(i).m_Top = ctl.Top
            m_Con_pos_4(i).m_Left = ctl.Left
            m_Con_pos_4(i).m_Height = ctl.Height
            m_Con_pos_4(i).m_Width = ctl.Width
            m_Con_pos_4(i).m_Font_hoch = ctl.Font.Size
            m_Con_pos_4(i).m_font_fett = ctl.Font.Bold
            i = i + 1
        Next ctl

        ' hp_Tab is returned to page 3 before the two tabi_teile pages are selected and read.
        hp_Tab.SelectedIndex = 3
        tabi_teile.SelectedIndex = 0
        i = 1
        For Each ctl In TabPage1.Controls
            m_Con_pos_5(i).m_Top = ctl.Top
            m_Con_pos_5(i).m_Left = ctl.Left
            m_Con_pos_5(i).m_Height = ctl.Height
            m_Con_pos_5(i).m_Width = ctl.Width
            m_Con_pos_5(i).m_Font_hoch = ctl.Font.Size
            m_Con_pos_5(i).m_font_fett = ctl.Font.Bold
            i = i + 1
        Next ctl
        tabi_teile.SelectedIndex = 1
        i = 1
        For Each ctl In TabPage2.Controls
            m_Con_pos_6(i).m_Top = ctl.Top
            m_Con_pos_6(i).m_Left = ctl.Left
            m_Con_pos_6(i).m_Height = ctl.Height
            m_Con_pos_6(i).m_Width = ctl.Width
            m_Con_pos_6(i).m_Font_hoch = ctl.Font.Size
            m_Con_pos_6(i).m_font_fett = ctl.Font.Bold
            i = i + 1
        Next ctl
        ' Both tab controls are reset to their first page after the snapshot, and the two
        ' position-number controls start hidden.
        tabi_teile.SelectedIndex = 0
        hp_Tab.SelectedIndex = 0
        hp_a_pos_nr.Visible = False
        hp_a_pos_nr_ausgabe.Visible = False
    End Sub

    ''' <summary>
    ''' bild_geraet is made visible whatever the flags say.
    ''' </summary>
    Public Sub zoom_bild_back()
        '##### Variable neu setzen
        bild_geraet.Visible = True

        ' Each flag is cleared as its picture is restored, so calling this again leaves unflagged
        ' pictures where they are.
        If bild_1_big = True Then
            bild_1_big = False
            bild_haus.Top = bild_1_top
            bild_haus.Left = bild_1_left
            bild_haus.Height = bild_1_hoch
            bild_haus.Width = bild_1_breit
        End If
        If bild_2_big = True Then
            bild_2_big = False
            bild_geraet.Top = bild_2_top
            bild_geraet.Left = bild_2_left
            bild_geraet.Height = bild_2_hoch
            bild_geraet.Width = bild_2_breit
        End If
        If bild_3_big = True Then
            bild_3_big = False
            bildbox.Top = bild_3_top
            bildbox.Left = bild_3_left
            bildbox.Height = bild_3_hoch
            bildbox.Width = bild_3_breit
        End If
    End Sub
End Class
