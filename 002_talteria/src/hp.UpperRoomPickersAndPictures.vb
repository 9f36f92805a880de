' Keeps the room-type choices on the two upper floors consistent, and lets three pictures be
' enlarged and restored by clicking. Every room combo box handler on a floor recounts all four
' boxes of that floor, weighting index 1 as two rooms and any higher index as one. It then rejects
' a second index-1 choice, stops a fourth room from joining an index-1 room, and switches the
' fourth box's Enabled state. Each change also sets angebot_gespeichert to False. The picture
' handlers share the bild_1_big, bild_2_big and bild_3_big flags with zoom_bild_back, and the
' magnifier stores the third picture's geometry in the bild_3_* fields before enlarging it.
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient
Partial Public Class hp
    Inherits System.Windows.Forms.Form


#Region "Events/Change"

    ''' <summary>
    ''' Runs on every index change of the second first-floor room box, whether the user or code
    ''' makes it. It rebuilds the floor totals from all four boxes instead of keeping a running sum,
    ''' so the result never depends on the order of earlier changes.
    ''' </summary>
    Private Sub hp_l_zimmer_og1_2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles hp_l_zimmer_og1_2.SelectedIndexChanged
        ' Any change sets angebot_gespeichert to False, including one that is rejected and
        ' reverted below.
        angebot_gespeichert = False
        ' Declared As Object, so the += and the comparisons below are late-bound and need Option
        ' Strict Off. l_diff counts boxes at index 1; l_count adds 2 for index 1 and 1 for any
        ' higher index, and index 0 adds nothing.
        Dim l_diff As Object = 0
        Dim l_count As Object = 0
        Dim l_msg As Object
        Dim l_response As Object
        ' Example: box 1 at index 1, box 2 at index 3, box 3 at index 2 and box 4 at index 0 give
        ' l_count 2+1+1 = 4 and l_diff 1.
        If hp_l_zimmer_og1_1.SelectedIndex > 0 Then
            If hp_l_zimmer_og1_1.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og1_2.SelectedIndex > 0 Then
            If hp_l_zimmer_og1_2.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og1_3.SelectedIndex > 0 Then
            If hp_l_zimmer_og1_3.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og1_4.SelectedIndex > 0 Then
            If hp_l_zimmer_og1_4.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If

        ' Two or more index-1 boxes on one floor are refused by clearing only the box that raised
        ' this event, so the earlier index-1 choice stays.
        If l_diff > 1 Then
            l_msg = "Es ist nur ein Wohnzimmer pro Etage möglich" & Chr(13) & "Die Eingabe wird gelöscht"
            l_response = MsgBox(l_msg, vbExclamation, "Fehler")
            ' Setting SelectedIndex to a different value raises this handler again, so the recount
            ' runs once more with the box cleared and takes over the checks below.
            hp_l_zimmer_og1_2.SelectedIndex = 0
            Exit Sub
        End If
        ' With l_diff at most 1 here, 5 is the highest reachable total. It occurs only when one
        ' box is at index 1 and the other three are all filled, so box 4 is always selected at
        ' this point and the warning always shows before box 4 is cleared.
        If l_count = 5 Then
            ' Box 4 stays disabled afterwards. Only a later recount with no index-1 box turns it
            ' back on, so removing one of the other rooms does not re-enable it.
            hp_l_zimmer_og1_4.Enabled = False
            If hp_l_zimmer_og1_4.SelectedIndex > 0 Then
                l_msg = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " & Chr(13)
                l_msg = l_msg + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                l_response = MsgBox(l_msg, vbExclamation, "Fehler")
            End If
            ' Clearing box 4 raises box 4's own handler, which recounts to 4 and changes nothing
            ' further.
            hp_l_zimmer_og1_4.SelectedIndex = 0
        End If
        ' When exactly one box is at index 1 and the total is below 5, Enabled is left as it was.
        If l_diff = 0 Then hp_l_zimmer_og1_4.Enabled = True

    End Sub
    ''' <summary>
    ''' Same recount and checks as the box 2 handler; only the box reset on a second index-1 choice
    ''' differs.
    ''' </summary>
    Private Sub hp_l_zimmer_og1_3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles hp_l_zimmer_og1_3.SelectedIndexChanged
        angebot_gespeichert = False
        Dim l_diff As Object = 0
        Dim l_count As Object = 0
        Dim l_msg As Object
        Dim l_response As Object
        If hp_l_zimmer_og1_1.SelectedIndex > 0 Then
            If hp_l_zimmer_og1_1.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og1_2.SelectedIndex > 0 Then
            If hp_l_zimmer_og1_2.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og1_3.SelectedIndex > 0 Then
            If hp_l_zimmer_og1_3.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og1_4.SelectedIndex > 0 Then
            If hp_l_zimmer_og1_4.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If l_diff > 1 Then
            l_msg = "Es ist nur ein Wohnzimmer pro Etage möglich" & Chr(13) & "Die Eingabe wird gelöscht"
            l_response = MsgBox(l_msg, vbExclamation, "Fehler")
            ' Example: box 1 at index 1 and the user picks index 1 in box 3 gives l_diff 2. Box 3
            ' is reset to 0, and the re-raised run counts l_diff 1 and l_count 2 when boxes 2 and
            ' 4 are empty.
            hp_l_zimmer_og1_3.SelectedIndex = 0
            Exit Sub
        End If
        ' Filling box 3 beside an index-1 room and a filled box 4 reaches 5 here. The cap then
        ' removes box 4's room, not the room just chosen in box 3.
        If l_count = 5 Then
            hp_l_zimmer_og1_4.Enabled = False
            If hp_l_zimmer_og1_4.SelectedIndex > 0 Then
                l_msg = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " & Chr(13)
                l_msg = l_msg + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                l_response = MsgBox(l_msg, vbExclamation, "Fehler")
            End If
            hp_l_zimmer_og1_4.SelectedIndex = 0
        End If
        If l_diff = 0 Then hp_l_zimmer_og1_4.Enabled = True

    End Sub
    ''' <summary>
    ''' A choice in box 4 itself is checked the same way. If it completes a floor of one index-1
    ''' room and three others, the user's new choice is reverted at once.
    ''' </summary>
    Private Sub hp_l_zimmer_og1_4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles hp_l_zimmer_og1_4.SelectedIndexChanged
        angebot_gespeichert = False
        Dim l_diff As Object = 0
        Dim l_count As Object = 0
        Dim l_msg As Object
        Dim l_response As Object
        If hp_l_zimmer_og1_1.SelectedIndex > 0 Then
            If hp_l_zimmer_og1_1.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og1_2.SelectedIndex > 0 Then
            If hp_l_zimmer_og1_2.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og1_3.SelectedIndex > 0 Then
            If hp_l_zimmer_og1_3.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og1_4.SelectedIndex > 0 Then
            If hp_l_zimmer_og1_4.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If

        If l_diff > 1 Then
            l_msg = "Es ist nur ein Wohnzimmer pro Etage möglich" & Chr(13) & "Die Eingabe wird gelöscht"
            l_response = MsgBox(l_msg, vbExclamation, "Fehler")
            ' Picking index 1 here while another box is already at index 1 clears box 4, and the
            ' Exit Sub leaves its Enabled state unchanged.
            hp_l_zimmer_og1_4.SelectedIndex = 0
            Exit Sub
        End If
        If l_count = 5 Then
            ' Disabling box 4 inside its own handler does not stop the following SelectedIndex = 0
            ' from raising SelectedIndexChanged, because that event also fires for changes made in
            ' code.
            hp_l_zimmer_og1_4.Enabled = False
            If hp_l_zimmer_og1_4.SelectedIndex > 0 Then
                l_msg = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " & Chr(13)
                l_msg = l_msg + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                l_response = MsgBox(l_msg, vbExclamation, "Fehler")
            End If
            hp_l_zimmer_og1_4.SelectedIndex = 0
        End If
        If l_diff = 0 Then hp_l_zimmer_og1_4.Enabled = True
    End Sub

    ''' <summary>
    ''' Second-floor counterpart that reads only the og2 boxes and guards og2 box 4. The first-floor
    ''' boxes play no part, so each floor is limited on its own.
    ''' </summary>
    Private Sub hp_l_zimmer_og2_1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles hp_l_zimmer_og2_1.SelectedIndexChanged
        angebot_gespeichert = False
        Dim l_diff As Object = 0
        Dim l_count As Object = 0
        Dim l_msg As Object
        Dim l_response As Object
        If hp_l_zimmer_og2_1.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_1.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og2_2.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_2.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og2_3.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_3.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og2_4.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_4.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If l_diff > 1 Then
            l_msg = "Es ist nur ein Wohnzimmer pro Etage möglich" & Chr(13) & "Die Eingabe wird gelöscht"
            l_response = MsgBox(l_msg, vbExclamation, "Fehler")
            ' Here box 1 is cleared when it becomes the second index-1 box, so an index-1 room
            ' already in boxes 2 to 4 wins.
            hp_l_zimmer_og2_1.SelectedIndex = 0
            Exit Sub
        End If
        ' Example: boxes 1 to 3 at indexes 1, 2 and 4 give 2+1+1 = 4. Any room in box 4 adds 1 to
        ' reach 5, so box 4 is disabled and cleared, and the floor keeps three rooms.
        If l_count = 5 Then
            hp_l_zimmer_og2_4.Enabled = False
            If hp_l_zimmer_og2_4.SelectedIndex > 0 Then
                l_msg = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " & Chr(13)
                l_msg = l_msg + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                l_response = MsgBox(l_msg, vbExclamation, "Fehler")
            End If
            hp_l_zimmer_og2_4.SelectedIndex = 0
        End If
        ' With no index-1 box the total can be at most 4, so box 4 can always be offered again.
        If l_diff = 0 Then hp_l_zimmer_og2_4.Enabled = True
    End Sub
    ''' <summary>
    ''' Same rules for the second box of the second floor.
    ''' </summary>
    Private Sub hp_l_zimmer_og2_2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles hp_l_zimmer_og2_2.SelectedIndexChanged
        angebot_gespeichert = False
        Dim l_diff As Object = 0
        Dim l_count As Object = 0
        Dim l_msg As Object
        Dim l_response As Object
        If hp_l_zimmer_og2_1.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_1.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og2_2.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_2.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og2_3.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_3.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og2_4.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_4.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If l_diff > 1 Then
            l_msg = "Es ist nur ein Wohnzimmer pro Etage möglich" & Chr(13) & "Die Eingabe wird gelöscht"
            l_response = MsgBox(l_msg, vbExclamation, "Fehler")
            ' Only this box is cleared; the other boxes on the floor keep their values.
            hp_l_zimmer_og2_2.SelectedIndex = 0
            Exit Sub
        End If
        If l_count = 5 Then
            hp_l_zimmer_og2_4.Enabled = False
            If hp_l_zimmer_og2_4.SelectedIndex > 0 Then
                l_msg = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " & Chr(13)
                l_msg = l_msg + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                l_response = MsgBox(l_msg, vbExclamation, "Fehler")
            End If
            hp_l_zimmer_og2_4.SelectedIndex = 0
        End If
        If l_diff = 0 Then hp_l_zimmer_og2_4.Enabled = True

    End Sub
    ''' <summary>
    ''' Same rules for the third box of the second floor.
    ''' </summary>
    Private Sub hp_l_zimmer_og2_3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles hp_l_zimmer_og2_3.SelectedIndexChanged
        angebot_gespeichert = False
        Dim l_diff As Object = 0
        Dim l_count As Object = 0
        Dim l_msg As Object
        Dim l_response As Object
        If hp_l_zimmer_og2_1.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_1.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og2_2.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_2.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og2_3.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_3.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og2_4.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_4.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If l_diff > 1 Then
            l_msg = "Es ist nur ein Wohnzimmer pro Etage möglich" & Chr(13) & "Die Eingabe wird gelöscht"
            l_response = MsgBox(l_msg, vbExclamation, "Fehler")
            hp_l_zimmer_og2_3.SelectedIndex = 0
            Exit Sub
        End If
        If l_count = 5 Then
            ' Box 4 is disabled even though this event came from box 3, because the cap always
            ' falls on the fourth box.
            hp_l_zimmer_og2_4.Enabled = False
            If hp_l_zimmer_og2_4.SelectedIndex > 0 Then
                l_msg = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " & Chr(13)
                l_msg = l_msg + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                l_response = MsgBox(l_msg, vbExclamation, "Fehler")
            End If
            hp_l_zimmer_og2_4.SelectedIndex = 0
        End If
        If l_diff = 0 Then hp_l_zimmer_og2_4.Enabled = True

    End Sub
    ''' <summary>
    ''' Same rules for the fourth box of the second floor, which is also the box this handler may
    ''' revert.
    ''' </summary>
    Private Sub hp_l_zimmer_og2_4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles hp_l_zimmer_og2_4.SelectedIndexChanged
        angebot_gespeichert = False
        Dim l_diff As Object = 0
        Dim l_count As Object = 0
        Dim l_msg As Object
        Dim l_response As Object
        If hp_l_zimmer_og2_1.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_1.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og2_2.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_2.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og2_3.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_3.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If
        If hp_l_zimmer_og2_4.SelectedIndex > 0 Then
            If hp_l_zimmer_og2_4.SelectedIndex = 1 Then
                l_count += 2
                l_diff += 1
            Else
                l_count += 1
            End If
        End If

        If l_diff > 1 Then
            l_msg = "Es ist nur ein Wohnzimmer pro Etage möglich" & Chr(13) & "Die Eingabe wird gelöscht"
            l_response = MsgBox(l_msg, vbExclamation, "Fehler")
            hp_l_zimmer_og2_4.SelectedIndex = 0
            Exit Sub
        End If
        If l_count = 5 Then
            hp_l_zimmer_og2_4.Enabled = False
            If hp_l_zimmer_og2_4.SelectedIndex > 0 Then
                l_msg = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " & Chr(13)
                l_msg = l_msg + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                l_response = MsgBox(l_msg, vbExclamation, "Fehler")
            End If
            ' Clearing box 4 here re-enters this same handler, whose recount gives 4 and does
            ' nothing more.
            hp_l_zimmer_og2_4.SelectedIndex = 0
        End If
        If l_diff = 0 Then hp_l_zimmer_og2_4.Enabled = True
    End Sub

    ''' <summary>
    ''' Clicking the enlarged third picture shrinks it again through zoom_bild_back. While
    ''' bild_3_big is False the click does nothing.
    ''' </summary>
    Private Sub bildbox_Click(sender As System.Object, e As System.EventArgs) Handles bildbox.Click
        If bild_3_big = True Then
            zoom_bild_back()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the third picture: the first click saves its geometry and enlarges it, and the next
    ''' click passes to zoom_bild_back.
    ''' </summary>
    Private Sub pic_lupe_teile_Click(sender As System.Object, e As System.EventArgs) Handles pic_lupe_teile.Click
        ' Scale factor for both width and height. It is held As Object, so the products are
        ' Doubles, converted to Integer when assigned to the control properties, with any half
        ' rounded to the nearest even value.
        Dim faktor As Object = 2.7
        If bild_3_big = False Then
            ' Geometry is saved only while not zoomed, so the bild_3_* fields keep the pre-zoom
            ' size and position and are never overwritten with enlarged values.
            bild_3_top = bildbox.Top
            bild_3_left = bildbox.Left
            bild_3_hoch = bildbox.Height
            bild_3_breit = bildbox.Width
            bildbox.Top = bild_3_top
            ' Centres the enlarged box horizontally in tabi_3_bauteile. Example: a tab width of
            ' 800 and a box width of 200 give a zoomed width of 540 and Left = 400 - 270 = 130.
            ' Top is unchanged, so the box grows downward.
            bildbox.Left = ((tabi_3_bauteile.Width / 2) - ((bild_3_breit * faktor) / 2))
            bildbox.Height = bild_3_hoch * faktor
            bildbox.Width = bild_3_breit * faktor
            ' bildbox_Click and the next magnifier click test this flag to choose zoom_bild_back.
            bild_3_big = True
        ElseIf bild_3_big = True Then
            zoom_bild_back()
        End If
    End Sub

    ''' <summary>
    ''' Reacts only while bild_2_big is True; in that state a click on the device picture calls
    ''' zoom_bild_back.
    ''' </summary>
    Private Sub bild_geraet_Click(sender As System.Object, e As System.EventArgs) Handles bild_geraet.Click
        If bild_2_big = True Then
            zoom_bild_back()
        End If
    End Sub

    ''' <summary>
    ''' While bild_1_big is True, a click on the house picture first makes bild_geraet visible and
    ''' then calls zoom_bild_back.
    ''' </summary>
    Private Sub bild_haus_Click(sender As System.Object, e As System.EventArgs) Handles bild_haus.Click
        If bild_1_big = True Then
            bild_geraet.Visible = True
            zoom_bild_back()
        End If
    End Sub
#End Region

End Class
