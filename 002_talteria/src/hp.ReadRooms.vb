' Reads the room names shown in the form's labels into the shared `zimmer` grid and derives each
' room's selection index, extract amount and active flag. `zimmer_einlesen` first clears the whole
' grid. It then copies 32 label texts into rows 1 to 4, columns 1 to 8. Finally it classifies each
' filled slot by exact name match, so callers see a fully rebuilt grid after each call.
Partial Public Class hp
    Inherits System.Windows.Forms.Form

    Public Sub zimmer_einlesen()
        Dim i As Object
        Dim u As Object
        ' The reset covers columns 1 to 10, but only columns 1 to 8 are filled later. Slots 9 and
        ' 10 therefore always end blank, with index 0 and inactive. The reset is also needed
        ' because the mapping below only writes to slots whose name matches. Without it, an
        ' unmatched slot would keep the index, amount and flag from an earlier call.
        For i = 1 To 4
            For u = 1 To 10
                zimmer(i, u).raum_selindex = 0
                zimmer(i, u).raum_name = ""
                zimmer(i, u).abluft_menge = 0
                zimmer(i, u).aktiv = False
            Next
        Next
        ' Each row takes one label group: row 1 the `k` labels, row 2 `erd`, row 3 `og1` and row 4
        ' `og2`. The column number equals the label's numeric suffix.
        zimmer(1, 1).raum_name = hp_l_zimmer_k_1.Text
        zimmer(1, 2).raum_name = hp_l_zimmer_k_2.Text
        zimmer(1, 3).raum_name = hp_l_zimmer_k_3.Text
        zimmer(1, 4).raum_name = hp_l_zimmer_k_4.Text
        zimmer(1, 5).raum_name = hp_l_zimmer_k_5.Text
        zimmer(1, 6).raum_name = hp_l_zimmer_k_6.Text
        zimmer(1, 7).raum_name = hp_l_zimmer_k_7.Text
        zimmer(1, 8).raum_name = hp_l_zimmer_k_8.Text

        zimmer(2, 1).raum_name = hp_l_zimmer_erd_1.Text
        zimmer(2, 2).raum_name = hp_l_zimmer_erd_2.Text
        zimmer(2, 3).raum_name = hp_l_zimmer_erd_3.Text
        zimmer(2, 4).raum_name = hp_l_zimmer_erd_4.Text
        zimmer(2, 5).raum_name = hp_l_zimmer_erd_5.Text
        zimmer(2, 6).raum_name = hp_l_zimmer_erd_6.Text
        zimmer(2, 7).raum_name = hp_l_zimmer_erd_7.Text
        zimmer(2, 8).raum_name = hp_l_zimmer_erd_8.Text

        zimmer(3, 1).raum_name = hp_l_zimmer_og1_1.Text
        zimmer(3, 2).raum_name = hp_l_zimmer_og1_2.Text
        zimmer(3, 3).raum_name = hp_l_zimmer_og1_3.Text
        zimmer(3, 4).raum_name = hp_l_zimmer_og1_4.Text
        zimmer(3, 5).raum_name = hp_l_zimmer_og1_5.Text
        zimmer(3, 6).raum_name = hp_l_zimmer_og1_6.Text
        zimmer(3, 7).raum_name = hp_l_zimmer_og1_7.Text
        zimmer(3, 8).raum_name = hp_l_zimmer_og1_8.Text

        zimmer(4, 1).raum_name = hp_l_zimmer_og2_1.Text
        zimmer(4, 2).raum_name = hp_l_zimmer_og2_2.Text
        zimmer(4, 3).raum_name = hp_l_zimmer_og2_3.Text
        zimmer(4, 4).raum_name = hp_l_zimmer_og2_4.Text
        zimmer(4, 5).raum_name = hp_l_zimmer_og2_5.Text
        zimmer(4, 6).raum_name = hp_l_zimmer_og2_6.Text
        zimmer(4, 7).raum_name = hp_l_zimmer_og2_7.Text
        zimmer(4, 8).raum_name = hp_l_zimmer_og2_8.Text
        For i = 1 To 4
            For u = 1 To 8
                ' This placeholder text gives index 0, the same as any name that matches no check.
                ' It was already 0 from the reset.
                If zimmer(i, u).raum_name = "--- Zimmer ist nicht vorhanden ---" Then
                    zimmer(i, u).raum_selindex = 0
                End If
                If zimmer(i, u).raum_name = "Wohnzimmer" Then
                    zimmer(i, u).raum_selindex = 1
                End If
                If zimmer(i, u).raum_name = "Kinderzimmer" Then
                    zimmer(i, u).raum_selindex = 2
                End If
                If zimmer(i, u).raum_name = "Schlafzimmer" Then
                    zimmer(i, u).raum_selindex = 3
                End If
                If zimmer(i, u).raum_name = "Esszimmer" Then
                    zimmer(i, u).raum_selindex = 4
                End If
                If zimmer(i, u).raum_name = "Arbeitszimmer" Then
                    zimmer(i, u).raum_selindex = 5
                End If
                If zimmer(i, u).raum_name = "Gästezimmer" Then
                    zimmer(i, u).raum_selindex = 6
                End If
                ' From here the index numbering restarts at 1, and an extract amount of 20 or 40
                ' is set as well. So one index can mean two names, and `abluft_menge` tells them
                ' apart. For example, "Esszimmer" gives index 4 with amount 0, while "Küche" gives
                ' index 4 with amount 40.
                If zimmer(i, u).raum_name = "Hausarbeitsraum" Then
                    zimmer(i, u).raum_selindex = 1
                    zimmer(i, u).abluft_menge = 20
                End If
                If zimmer(i, u).raum_name = "Kellerraum" Then
                    zimmer(i, u).raum_selindex = 2
                    zimmer(i, u).abluft_menge = 20
                End If
                If zimmer(i, u).raum_name = "WC" Then
                    zimmer(i, u).raum_selindex = 3
                    zimmer(i, u).abluft_menge = 20
                End If
                If zimmer(i, u).raum_name = "Küche" Then
                    zimmer(i, u).raum_selindex = 4
                    zimmer(i, u).abluft_menge = 40
                End If
                If zimmer(i, u).raum_name = "Kochnische" Then
                    zimmer(i, u).raum_selindex = 5
                    zimmer(i, u).abluft_menge = 40
                End If
                If zimmer(i, u).raum_name = "Bad mit / ohne WC" Then
                    zimmer(i, u).raum_selindex = 6
                    zimmer(i, u).abluft_menge = 40
                End If
                If zimmer(i, u).raum_name = "Duschraum" Then
                    zimmer(i, u).raum_selindex = 7
                    zimmer(i, u).abluft_menge = 40
                End If
                ' "Flur" and "Diele" carry the highest indices, 8 and 9, each with amount 20.
                ' Every name has its own separate check, so at most one branch matches a slot.
                If zimmer(i, u).raum_name = "Flur" Then
                    zimmer(i, u).raum_selindex = 8
                    zimmer(i, u).abluft_menge = 20
                End If
                If zimmer(i, u).raum_name = "Diele" Then
                    zimmer(i, u).raum_selindex = 9
                    zimmer(i, u).abluft_menge = 20
                End If
                ' The active flag comes only from the index and must be set after all the name
                ' checks. An empty label, placeholder text or any unlisted spelling leaves the
                ' index at 0, so that slot is marked inactive.
                If zimmer(i, u).raum_selindex = 0 Then
                    zimmer(i, u).aktiv = False
                Else
                    zimmer(i, u).aktiv = True
                End If
            Next
        Next
    End Sub

End Class
