' Runs part of the hp form. The da floor switches show a floor's eight room lists and eight
' labels, and the noda switches hide them. The house-type list moves the floor panel between
' apartment levels and house floors. The grid gg shows and edits the quantities of the teile
' parts. A grid edit passes through a fixed order of events that share the gg_edit string:
' CellBeginEdit sets "edit", CellValidating accepts digits only and moves it to "getestet" or
' "getestet-leer", and CellEndEdit calls in_gitter("update") and sets "ok". House-type changes and
' grid updates clear angebot_gespeichert.
Partial Public Class hp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only when the switch becomes checked. A change to unchecked leaves the keller controls
    ''' as they are, so hiding them is left to other handlers.
    ''' </summary>
    Private Sub hp_p_keller_da_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_p_keller_da.CheckedChanged
        If hp_p_keller_da.Checked = True Then
            hp_l_zimmer_k_1.Visible = True
            hp_l_zimmer_k_2.Visible = True
            hp_l_zimmer_k_3.Visible = True
            hp_l_zimmer_k_4.Visible = True
            hp_l_zimmer_k_5.Visible = True
            hp_l_zimmer_k_6.Visible = True
            hp_l_zimmer_k_7.Visible = True
            hp_l_zimmer_k_8.Visible = True
            hp_a_zimmer_k_1.Visible = True
            hp_a_zimmer_k_2.Visible = True
            hp_a_zimmer_k_3.Visible = True
            hp_a_zimmer_k_4.Visible = True
            hp_a_zimmer_k_5.Visible = True
            hp_a_zimmer_k_6.Visible = True
            hp_a_zimmer_k_7.Visible = True
            hp_a_zimmer_k_8.Visible = True
        End If
    End Sub
    Private Sub hp_p_erd_da_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_p_erd_da.CheckedChanged
        If hp_p_erd_da.Checked = True Then
            hp_l_zimmer_erd_1.Visible = True
            hp_l_zimmer_erd_2.Visible = True
            hp_l_zimmer_erd_3.Visible = True
            hp_l_zimmer_erd_4.Visible = True
            hp_l_zimmer_erd_5.Visible = True
            hp_l_zimmer_erd_6.Visible = True
            hp_l_zimmer_erd_7.Visible = True
            hp_l_zimmer_erd_8.Visible = True
            hp_a_zimmer_erd_1.Visible = True
            hp_a_zimmer_erd_2.Visible = True
            hp_a_zimmer_erd_3.Visible = True
            hp_a_zimmer_erd_4.Visible = True
            hp_a_zimmer_erd_5.Visible = True
            hp_a_zimmer_erd_6.Visible = True
            hp_a_zimmer_erd_7.Visible = True
            hp_a_zimmer_erd_8.Visible = True
        End If
    End Sub
    Private Sub hp_p_og1_da_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_p_og1_da.CheckedChanged
        If hp_p_og1_da.Checked = True Then
            hp_l_zimmer_og1_1.Visible = True
            hp_l_zimmer_og1_2.Visible = True
            hp_l_zimmer_og1_3.Visible = True
            hp_l_zimmer_og1_4.Visible = True
            hp_l_zimmer_og1_5.Visible = True
            hp_l_zimmer_og1_6.Visible = True
            hp_l_zimmer_og1_7.Visible = True
            hp_l_zimmer_og1_8.Visible = True
            hp_a_zimmer_og1_1.Visible = True
            hp_a_zimmer_og1_2.Visible = True
            hp_a_zimmer_og1_3.Visible = True
            hp_a_zimmer_og1_4.Visible = True
            hp_a_zimmer_og1_5.Visible = True
            hp_a_zimmer_og1_6.Visible = True
            hp_a_zimmer_og1_7.Visible = True
            hp_a_zimmer_og1_8.Visible = True
        End If
    End Sub
    Private Sub hp_p_og2_da_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_p_og2_da.CheckedChanged
        If hp_p_og2_da.Checked = True Then
            hp_l_zimmer_og2_1.Visible = True
            hp_l_zimmer_og2_2.Visible = True
            hp_l_zimmer_og2_3.Visible = True
            hp_l_zimmer_og2_4.Visible = True
            hp_l_zimmer_og2_5.Visible = True
            hp_l_zimmer_og2_6.Visible = True
            hp_l_zimmer_og2_7.Visible = True
            hp_l_zimmer_og2_8.Visible = True
            hp_a_zimmer_og2_1.Visible = True
            hp_a_zimmer_og2_2.Visible = True
            hp_a_zimmer_og2_3.Visible = True
            hp_a_zimmer_og2_4.Visible = True
            hp_a_zimmer_og2_5.Visible = True
            hp_a_zimmer_og2_6.Visible = True
            hp_a_zimmer_og2_7.Visible = True
            hp_a_zimmer_og2_8.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Hides the eight erd lists and labels and sets each list back to index 0, so a hidden floor
    ''' keeps no room choice. Setting SelectedIndex 0 needs at least one item in each list; an empty
    ''' list throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub hp_p_erd_noda_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_p_erd_noda.CheckedChanged
        If hp_p_erd_noda.Checked = True Then
            hp_l_zimmer_erd_1.Visible = False
            hp_l_zimmer_erd_2.Visible = False
            hp_l_zimmer_erd_3.Visible = False
            hp_l_zimmer_erd_4.Visible = False
            hp_l_zimmer_erd_5.Visible = False
            hp_l_zimmer_erd_6.Visible = False
            hp_l_zimmer_erd_7.Visible = False
            hp_l_zimmer_erd_8.Visible = False
            hp_l_zimmer_erd_1.SelectedIndex = 0
            hp_l_zimmer_erd_2.SelectedIndex = 0
            hp_l_zimmer_erd_3.SelectedIndex = 0
            hp_l_zimmer_erd_4.SelectedIndex = 0
            hp_l_zimmer_erd_5.SelectedIndex = 0
            hp_l_zimmer_erd_6.SelectedIndex = 0
            hp_l_zimmer_erd_7.SelectedIndex = 0
            hp_l_zimmer_erd_8.SelectedIndex = 0

            hp_a_zimmer_erd_1.Visible = False
            hp_a_zimmer_erd_2.Visible = False
            hp_a_zimmer_erd_3.Visible = False
            hp_a_zimmer_erd_4.Visible = False
            hp_a_zimmer_erd_5.Visible = False
            hp_a_zimmer_erd_6.Visible = False
            hp_a_zimmer_erd_7.Visible = False
            hp_a_zimmer_erd_8.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Same hiding and reset as the erd handler, for the og1 lists and labels.
    ''' </summary>
    Private Sub hp_p_og1_noda_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_p_og1_noda.CheckedChanged
        If hp_p_og1_noda.Checked = True Then
            hp_l_zimmer_og1_1.Visible = False
            hp_l_zimmer_og1_2.Visible = False
            hp_l_zimmer_og1_3.Visible = False
            hp_l_zimmer_og1_4.Visible = False
            hp_l_zimmer_og1_5.Visible = False
            hp_l_zimmer_og1_6.Visible = False
            hp_l_zimmer_og1_7.Visible = False
            hp_l_zimmer_og1_8.Visible = False
            hp_l_zimmer_og1_1.SelectedIndex = 0
            hp_l_zimmer_og1_2.SelectedIndex = 0
            hp_l_zimmer_og1_3.SelectedIndex = 0
            hp_l_zimmer_og1_4.SelectedIndex = 0
            hp_l_zimmer_og1_5.SelectedIndex = 0
            hp_l_zimmer_og1_6.SelectedIndex = 0
            hp_l_zimmer_og1_7.SelectedIndex = 0
            hp_l_zimmer_og1_8.SelectedIndex = 0

            hp_a_zimmer_og1_1.Visible = False
            hp_a_zimmer_og1_2.Visible = False
            hp_a_zimmer_og1_3.Visible = False
            hp_a_zimmer_og1_4.Visible = False
            hp_a_zimmer_og1_5.Visible = False
            hp_a_zimmer_og1_6.Visible = False
            hp_a_zimmer_og1_7.Visible = False
            hp_a_zimmer_og1_8.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Same hiding and reset for og2; in apartment mode this runs from the house-type handler while
    ''' the og2 switches themselves are hidden.
    ''' </summary>
    Private Sub hp_p_og2_noda_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_p_og2_noda.CheckedChanged
        If hp_p_og2_noda.Checked = True Then
            hp_l_zimmer_og2_1.Visible = False
            hp_l_zimmer_og2_2.Visible = False
            hp_l_zimmer_og2_3.Visible = False
            hp_l_zimmer_og2_4.Visible = False
            hp_l_zimmer_og2_5.Visible = False
            hp_l_zimmer_og2_6.Visible = False
            hp_l_zimmer_og2_7.Visible = False
            hp_l_zimmer_og2_8.Visible = False
            hp_l_zimmer_og2_1.SelectedIndex = 0
            hp_l_zimmer_og2_2.SelectedIndex = 0
            hp_l_zimmer_og2_3.SelectedIndex = 0
            hp_l_zimmer_og2_4.SelectedIndex = 0
            hp_l_zimmer_og2_5.SelectedIndex = 0
            hp_l_zimmer_og2_6.SelectedIndex = 0
            hp_l_zimmer_og2_7.SelectedIndex = 0
            hp_l_zimmer_og2_8.SelectedIndex = 0

            hp_a_zimmer_og2_1.Visible = False
            hp_a_zimmer_og2_2.Visible = False
            hp_a_zimmer_og2_3.Visible = False
            hp_a_zimmer_og2_4.Visible = False
            hp_a_zimmer_og2_5.Visible = False
            hp_a_zimmer_og2_6.Visible = False
            hp_a_zimmer_og2_7.Visible = False
            hp_a_zimmer_og2_8.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Index 2 selects apartment mode. Any other index, including -1 when nothing is chosen,
    ''' selects house mode. Both modes rebuild hp_l_standort_gerat, rename the four floor labels and
    ''' set the floor switches, whose handlers then show or hide the room controls.
    ''' </summary>
    Private Sub hp_l_bauart_haus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_l_bauart_haus.SelectedIndexChanged
        angebot_gespeichert = False
        If hp_l_bauart_haus.SelectedIndex = 2 Then
            hp_a_wohneinheiten.Visible = True
            hp_e_wohneinheiten.Visible = True
            hp_a_wohneinheiten_einheit.Visible = True
            hp_a_hinweis_wohneinheit.Visible = True
            ' Löschen aus Auswahlfeld standort_gerät
            hp_l_standort_gerat.Items.Clear()
            ' Entry 0 is a dash line. Selecting 1 picks "Wohnung" at once, while the house branch
            ' below leaves the list on the dash line.
            hp_l_standort_gerat.Items.Add("------------------------------------------------------------")
            hp_l_standort_gerat.Items.Add("Wohnung")
            hp_l_standort_gerat.SelectedIndex = 1
            hp_a_zimmer_ort_k.Text = "Ebene 1"
            hp_a_zimmer_ort_erd.Text = "Ebene 2"
            hp_a_zimmer_ort_og1.Text = "Ebene 3"
            hp_a_zimmer_ort_og2.Text = "Ebene 4"

            ' keller_noda is checked before keller_da. CheckedChanged is raised only when Checked
            ' really changes, so when the two share a group, keller_da's handler runs and shows
            ' the keller controls even if keller_da was checked before.
            hp_p_keller_noda.Checked = True
            hp_p_keller_da.Checked = True
            ' The erd, og1 and og2 noda handlers hide those floors and reset their lists, so the
            ' apartment starts with only the keller row, labelled Ebene 1, in use.
            hp_p_erd_noda.Checked = True
            hp_p_og1_noda.Checked = True
            hp_p_og2_noda.Checked = True
            hp_a_zimmer_hinweis.Visible = True

            ' Only the og1 and og2 labels and switches are hidden. The erd switches stay visible,
            ' so Ebene 2 can still be switched on.
            hp_a_zimmer_ort_og1.Visible = False
            hp_a_zimmer_ort_og2.Visible = False
            hp_p_og1_noda.Visible = False
            hp_p_og2_noda.Visible = False
            hp_p_og1_da.Visible = False
            hp_p_og2_da.Visible = False
            Label20.Visible = False
            hp_b_info_wohneinheiten.Visible = True
        Else
            ' Leaving apartment mode empties hp_e_wohneinheiten, so a count typed earlier does not
            ' stay behind hidden.
            hp_a_wohneinheiten.Visible = False
            hp_e_wohneinheiten.Visible = False
            hp_a_wohneinheiten_einheit.Visible = False
            hp_e_wohneinheiten.Text = ""
            hp_a_hinweis_wohneinheit.Visible = False

            hp_l_standort_gerat.Items.Clear()
            hp_l_standort_gerat.Items.Add("------------------------------------------------------------")
            hp_l_standort_gerat.Items.Add("Kellergeschoss")
            hp_l_standort_gerat.Items.Add("Erdgeschoss")
            hp_l_standort_gerat.Items.Add("Dachgeschoss")
            ' Index 0 leaves the dash line selected, so no floor is chosen after the switch.
            hp_l_standort_gerat.SelectedIndex = 0

            hp_a_zimmer_ort_k.Text = "Keller"
            hp_a_zimmer_ort_erd.Text = "Erdgeschoss"
            hp_a_zimmer_ort_og1.Text = "Obergeschoss"
            hp_a_zimmer_ort_og2.Text = "Dachgeschoss"

            ' House mode starts with the erd rooms shown and keller, og1 and og2 hidden. Here
            ' keller_da is not checked afterwards, so this branch does not show the keller
            ' controls.
            hp_p_keller_noda.Checked = True
            hp_p_erd_da.Checked = True
            hp_p_og1_noda.Checked = True
            hp_p_og2_noda.Checked = True
            hp_a_zimmer_hinweis.Visible = False
            hp_a_zimmer_ort_og1.Visible = True
            hp_a_zimmer_ort_og2.Visible = True
            hp_p_og1_noda.Visible = True
            hp_p_og2_noda.Visible = True
            hp_p_og1_da.Visible = True
            hp_p_og2_da.Visible = True
            Label20.Visible = True
            hp_b_info_wohneinheiten.Visible = False
        End If

        ' Both branches end here: whichever mode was chosen, tabi_3_bauteile and tabi_4_drucken
        ' are taken out of hp_Tab and stay out until they are added again.
        hp_Tab.TabPages.Remove(tabi_3_bauteile)
        hp_Tab.TabPages.Remove(tabi_4_drucken)

    End Sub
    ''' <summary>
    ''' Joins gg with teile(1) to teile(anz_teile). Columns are 0 artikel_nr, 1 bezeichung, 2
    ''' anzahl, 3 unit price, 4 g_preis and 5 the teile index. The button text sets the row set:
    ''' "Alle Bauteile" lists only parts with anzahl above 0, and "Nur ausgewählte Teile" lists
    ''' every part. An art other than "update" or "neu" skips both paths and only runs preis_rechnen
    ''' and the refresh.
    ''' </summary>
    Sub in_gitter(ByVal art As String)
        Dim i, k
        Dim nr
        ' Update needs the rows that "neu" built under the same button text. Rows are matched to
        ' parts by position and column 5, never by artikel_nr.
        If art = "update" Then
            angebot_gespeichert = False
            k = -1
            ' This loop walks teile in the same order as the "neu" path. In the filtered view a
            ' part is read when the next row holds its index in column 5, so a part set to 0 since
            ' the rows were built keeps its row and the rows after it stay in step.
            For i = 1 To anz_teile
                ' The button text is read on every pass. Text other than the two strings reads
                ' nothing.
                If hp_b_alle_bauteile.Text = "Alle Bauteile" Then
                    ' AndAlso stops the lookup past the last row. Example: rows hold parts 2 and 5
                    ' in column 5. At i=1 the next row holds 2, so it is skipped; i=2 reads row 0;
                    ' i=3 and 4 skip; i=5 reads row 1.
                    If k + 1 < gg.Rows.Count AndAlso gg.Rows(k + 1).Cells(5).Value = i Then
                        k = k + 1
                        ' Column 5 holds the teile index written when the row was built. In this
                        ' mode that index, here equal to i, names the part whose anzahl is read
                        ' back from column 2.
                        nr = gg.Rows(k).Cells(5).Value
                        teile(nr).anzahl = gg.Rows(k).Cells(2).Value
                        ' An e_preis equal to 0.01 is shown and totalled as 0. Otherwise the total
                        ' is anzahl times e_preis; for example, anzahl 3 at 12.50 gives g_preis
                        ' 37.50 in column 4.
                        If teile(nr).e_preis = 0.01 Then
                            gg.Rows(k).Cells(3).Value = 0
                            teile(nr).g_preis = 0
                            gg.Rows(k).Cells(4).Value = 0
                        Else
                            gg.Rows(k).Cells(3).Value = teile(nr).e_preis
                            teile(nr).g_preis = teile(nr).anzahl * teile(nr).e_preis
                            gg.Rows(k).Cells(4).Value = teile(nr).g_preis
                        End If
                    End If


                End If
                ' Rows and parts line up one to one here, with row k for part k+1, so the grid
                ' needs at least anz_teile rows. Fewer rows make gg.Rows(k) throw
                ' ArgumentOutOfRangeException.
                If hp_b_alle_bauteile.Text = "Nur ausgewählte Teile" Then
                    k = k + 1
                    teile(i).anzahl = gg.Rows(k).Cells(2).Value
                    gg.Rows(k).Cells(4).Value = teile(i).g_preis
                    If teile(i).e_preis = 0.01 Then
                        gg.Rows(k).Cells(3).Value = 0
                        teile(i).g_preis = 0
                        gg.Rows(k).Cells(4).Value = 0
                    Else
                        gg.Rows(k).Cells(3).Value = teile(i).e_preis
                        teile(i).g_preis = teile(i).anzahl * teile(i).e_preis
                        gg.Rows(k).Cells(4).Value = teile(i).g_preis
                    End If

                    gg.Rows(k).Cells(4).Value = teile(i).g_preis
                    ' Column 5 is kept equal to i, the part this row was read into.
                    gg.Rows(k).Cells(5).Value = i
                End If

            Next i
        End If
        ' Rebuilding clears every row, so cell text not yet taken over by an update is lost.
        If art = "neu" Then
            gg.Rows.Clear()
            For i = 1 To anz_teile
                If hp_b_alle_bauteile.Text = "Alle Bauteile" Then
                    ' A part with anzahl 0 or less gets no row in this mode, which is why the
                    ' update path steps over parts by column 5.
                    If teile(i).anzahl > 0 Then
                        gg.Rows.Add(1)
                        k = gg.Rows.Count - 1
                        gg.Rows(k).Cells(0).Value = teile(i).artikel_nr
                        gg.Rows(k).Cells(1).Value = teile(i).bezeichung
                        gg.Rows(k).Cells(2).Value = teile(i).anzahl
                        If teile(i).e_preis = 0.01 Then
                            gg.Rows(k).Cells(3).Value = 0
                            gg.Rows(k).Cells(4).Value = 0
                        Else
                            gg.Rows(k).Cells(3).Value = teile(i).e_preis
                            teile(i).g_preis = teile(i).anzahl * teile(i).e_preis

                        End If
                        gg.Rows(k).Cells(4).Value = teile(i).g_preis
                        gg.Rows(k).Cells(5).Value = i
                    End If

                End If

                If hp_b_alle_bauteile.Text = "Nur ausgewählte Teile" Then
                    ' Every part gets a row here, including those with anzahl 0, so row k matches
                    ' part k+1 as the update path expects.
                    gg.Rows.Add(1)
                    k = gg.Rows.Count - 1
                    gg.Rows(k).Cells(0).Value = teile(i).artikel_nr
                    gg.Rows(k).Cells(1).Value = teile(i).bezeichung
                    gg.Rows(k).Cells(2).Value = teile(i).anzahl
                    If teile(i).e_preis = 0.01 Then
                        gg.Rows(k).Cells(3).Value = 0
                        gg.Rows(k).Cells(3).Value = 0
                    Else
                        gg.Rows(k).Cells(3).Value = teile(i).e_preis
                        gg.Rows(k).Cells(4).Value = teile(i).g_preis
                    End If

                    teile(i).g_preis = teile(i).anzahl * teile(i).e_preis
                    gg.Rows(k).Cells(4).Value = teile(i).g_preis
                    gg.Rows(k).Cells(5).Value = i
                End If

            Next i
        End If
        ' preis_rechnen runs after teile holds the new quantities and totals, whichever art was
        ' passed.
        preis_rechnen()
        gg.Refresh()
    End Sub

    Private Sub gg_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles gg.CellBeginEdit
        ' "edit" is the only state in which CellValidating checks the entry, so each check needs a
        ' CellBeginEdit first.
        gg_edit = "edit"
        ' As text, like .NET's Object cell, the entry is parsed as typed, so CellValidating also sees a
        ' refused or emptied entry (Mono parses it with the converter of the cell's old value).
        gg.CurrentCell.Value = CStr(gg.CurrentCell.Value)
    End Sub

    ''' <summary>
    ''' Runs only after validation has passed. A cancelled validation keeps the editor open, and
    ''' this handler waits.
    ''' </summary>
    Private Sub gg_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gg.CellEndEdit
        ' For "getestet" the typed digits are already in the cell; update takes column 2 into
        ' teile and rewrites the row's prices.
        If gg_edit = "getestet" Then
            in_gitter("update")
            ' "ok" stops further checks and updates until the next CellBeginEdit sets "edit"
            ' again.
            gg_edit = "ok"
        End If
        ' An emptied cell is set to 0 and taken over into teile like a typed quantity.
        If gg_edit = "getestet-leer" Then
            Dim sp, wert, ze
            wert = 0
            ' The current cell is taken as the edited one; its row and column receive the 0.
            sp = gg.CurrentCell.ColumnIndex
            ze = gg.CurrentCell.RowIndex
            gg.Rows(ze).Cells(sp).Value = wert
            in_gitter("update")
            gg_edit = "ok"
        End If


    End Sub
    ''' <summary>
    ''' Also raised when the user only moves between cells. The gg_edit guard leaves those moves
    ''' unchecked.
    ''' </summary>
    Private Sub gg_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles gg.CellValidating
        Dim s, inp As String
        Dim fehler, ungueltig, z
        If gg_edit = "edit" Then
            fehler = False
            ' Trim drops leading and trailing spaces, so " 12 " passes, while "1 2" fails on its
            ' inner space.
            inp = e.FormattedValue
            inp = Trim(inp)
            If Len(inp) > 0 Then
                ' Every character must be one of 0 to 9, so "-3" and "1,5" are refused. Length and
                ' size are not bounded, so "007" and very long digit strings pass.
                For z = 1 To Len(inp)
                    s = Mid(inp, z, 1)
                    ungueltig = True
                    If s = "0" Then ungueltig = False
                    If s = "1" Then ungueltig = False
                    If s = "2" Then ungueltig = False
                    If s = "3" Then ungueltig = False
                    If s = "4" Then ungueltig = False
                    If s = "5" Then ungueltig = False
                    If s = "6" Then ungueltig = False
                    If s = "7" Then ungueltig = False
                    If s = "8" Then ungueltig = False
                    If s = "9" Then ungueltig = False
                    If s = "0" Then ungueltig = False

                    If ungueltig = True Then
                        fehler = True
                    End If
                Next
                If fehler = True Then
                    MsgBox("Ungültige Eingabe", MsgBoxStyle.Exclamation)
                    ' Cancel keeps the cell in edit mode and gg_edit stays "edit", so the next
                    ' attempt is checked again.
                    e.Cancel = True
                Else
                    gg_edit = "getestet"
                End If
            Else
                ' An empty or blank entry is not refused. CellEndEdit then writes 0 into the cell.
                gg_edit = "getestet-leer"

            End If
        End If
    End Sub
End Class
