' Loads priced parts from the OLE DB table preise for the chosen secondary diameter and system
' into the teile_v array, then shows that array or the teile array in VariantGrid or ItemGrid with
' line totals and calls berechnen. daten_lesen_v resets teile_v and anz_teile_v, keeps only the
' rows that pass its filters, and finishes with in_gitter_v("neu"). With "neu" the grid methods
' rebuild their grid from the array; with any other argument they read edited quantities back into
' the array. The diameter handler keeps the previous selection in alter_select_du_index so it can
' ask for confirmation before reloading, or undo the change.
Imports System.Data.OleDb

Namespace hp
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index 0 returns at once, so the grid stays hidden and the earlier parts stay in teile_v.
    ''' </summary>
    Public Sub daten_lesen_v()

        If SecondaryDiameterList.SelectedIndex = 0 Then Exit Sub

        VariantGrid.Visible = True

        Dim temp_string As String
        Dim command As OleDbCommand
        Dim adapter As OleDbDataAdapter

        Dim temp_object, i As Object
        Dim dataSet As DataSet
        Dim datenTabelle As DataTable
        Dim row As DataRow

        Dim temp_du As String
        Dim anfuerung As String
        Dim syst_code As String

        'Loeschen der Teilemaengen bei erneutem Einlesen
        temp_du = my_Left(SecondaryDiameterList.Text, 3)

        ' The old count is cleared before anz_teile_v is reset, and the arrays are used from index
        ' 1.
        For i = 1 To anz_teile_v
            teile_v(i).artikel_nr = ""
            teile_v(i).bezeichnung = ""
            teile_v(i).bezeichnung_1 = ""
            teile_v(i).bezeichnung_2 = ""
            teile_v(i).bild = ""
            teile_v(i).e_preis = 0
            teile_v(i).g_preis = 0
            teile_v(i).anzahl = 0
        Next

        anz_teile_v = 0
        syst_code = ""
        ' List indices 4 and 5 both map to code 04; any other index leaves syst_code empty.
        If hp_l_system_v.SelectedIndex = 1 Then syst_code = "01"
        If hp_l_system_v.SelectedIndex = 2 Then syst_code = "02"
        If hp_l_system_v.SelectedIndex = 3 Then syst_code = "03"
        If hp_l_system_v.SelectedIndex = 4 Then syst_code = "04"
        If hp_l_system_v.SelectedIndex = 5 Then syst_code = "04"
        If hp_l_system_v.SelectedIndex = 6 Then syst_code = "05"


        temp_string = "SELECT * FROM preise where du = ? and Systemcode = ?"
        temp_string = temp_string & " ORDER BY sort_code"

        Dim ok As Object

        ' OleDb binds ? parameters by position, not by name, so the AddWithValue calls must stay
        ' in the same order as the placeholders.
        command = New OleDbCommand(temp_string, conn)
        command.Parameters.AddWithValue("@du", temp_du)
        command.Parameters.AddWithValue("@Systemcode", syst_code)
        adapter = New OleDbDataAdapter(command)

        dataSet = New DataSet
        ' The connection is closed in Finally, so it is closed even if Fill throws.
        conn.Open()
        Try
            dataSet.Clear()
            adapter.Fill(dataSet, "preise")
            datenTabelle = dataSet.Tables("preise")

            ' i counts only the kept rows, so they fill slots 1, 2, 3 and so on without gaps, and
            ' the last value becomes anz_teile_v.
            i = 0
            For Each row In datenTabelle.Rows

                If row("preis") Is System.DBNull.Value Then
                    temp_object = 0
                Else
                    temp_object = Trim(row("preis"))
                End If

                If row("bauart") Is System.DBNull.Value Then
                    anfuerung = ""
                Else
                    anfuerung = Trim(row("bauart"))
                End If

                ' A row is dropped if its price is missing or zero. Bauart H rows are dropped when the
                ' system text in hp_l_system_v contains Unterdruck, and U rows when it contains
                ' Überdruck.
                ok = True
                If temp_object = 0 Then ok = False
                If InStr(hp_l_system_v.Text, "Unterdruck") > 0 AndAlso UCase(anfuerung) = "H" Then ok = False
                If InStr(hp_l_system_v.Text, "Überdruck") > 0 AndAlso UCase(anfuerung) = "U" Then ok = False

                If ok = True Then

                    i = i + 1

                    If row("artikel_nr") Is System.DBNull.Value Then
                        teile_v(i).artikel_nr = ""
                    Else
                        teile_v(i).artikel_nr = Trim(row("artikel_nr"))
                    End If

                    If row("beschreibung") Is System.DBNull.Value Then
                        teile_v(i).bezeichnung = ""
                    Else
                        teile_v(i).bezeichnung = Trim(row("beschreibung"))
                    End If

                    If row("beschreibung_1") Is System.DBNull.Value Then
                        teile_v(i).bezeichnung_1 = ""
                    Else
                        teile_v(i).bezeichnung_1 = Trim(row("beschreibung_1"))
                    End If

                    If row("beschreibung_2") Is System.DBNull.Value Then
                        teile_v(i).bezeichnung_2 = ""
                    Else
                        teile_v(i).bezeichnung_2 = Trim(row("beschreibung_2"))
                    End If

                    If row("bild") Is System.DBNull.Value Then
                        ' A missing picture becomes the marker no_bild; picture names that are
                        ' present are upper-cased.
                        teile_v(i).bild = "no_bild"
                    Else
                        teile_v(i).bild = UCase(Trim(row("bild")))
                    End If

                    teile_v(i).artikel_nr = Trim(teile_v(i).artikel_nr)
                    teile_v(i).bezeichnung_1 = Trim(teile_v(i).bezeichnung_1)
                    teile_v(i).bezeichnung_2 = Trim(teile_v(i).bezeichnung_2)
                    ' For example, a preis of "12.50" becomes 12.5. anzahl stays 0 from the
                    ' clearing loop, so each new grid row starts with a total of 0.
                    teile_v(i).e_preis = CDbl(temp_object)

                End If

            Next row

        Finally
            conn.Close()
        End Try
        anz_teile_v = i

        'Click vor und aufzeichnen der gefundenen Teile
        in_gitter_v("neu")

    End Sub
    ''' <summary>
    ''' For "neu", the grid is cleared and one row is added for each part in teile. For any other
    ''' argument, the grid must already hold anz_teile rows in the same order as the array, because
    ''' row zeile maps to part zeile+1.
    ''' </summary>
    Public Sub in_gitter(was_tun As String)

        Dim zeile As Object
        Dim i As Object

        If was_tun = "neu" Then
            ItemGrid.Rows.Clear()

            zeile = -1

            For i = 1 To anz_teile

                If was_tun = "neu" Then ItemGrid.Rows.Add(1)

                ' The row just added is the last one, so its index is Count - 1.
                zeile = ItemGrid.Rows.Count - 1
                ItemGrid.Rows(zeile).Cells(0).Value = teile(i).artikel_nr
                ItemGrid.Rows(zeile).Cells(1).Value = teile(i).bezeichnung
                ItemGrid.Rows(zeile).Cells(2).Value = teile(i).anzahl
                ItemGrid.Rows(zeile).Cells(3).Value = teile(i).e_preis
                ' For example, anzahl 3 and e_preis 12.5 give g_preis 37.5 in column 4.
                teile(i).g_preis = teile(i).anzahl * teile(i).e_preis
                ItemGrid.Rows(zeile).Cells(4).Value = teile(i).g_preis
            Next
        Else

            zeile = -1

            For i = 1 To anz_teile

                zeile = zeile + 1

                ItemGrid.Rows(zeile).Cells(0).Value = teile(i).artikel_nr
                ItemGrid.Rows(zeile).Cells(1).Value = teile(i).bezeichnung
                ' In the update path, the user-edited cell in column 2 is the source of the
                ' quantity, so totals follow what was typed into the grid.
                teile(i).anzahl = ItemGrid.Rows(zeile).Cells(2).Value
                ItemGrid.Rows(zeile).Cells(3).Value = teile(i).e_preis
                teile(i).g_preis = teile(i).anzahl * teile(i).e_preis
                ItemGrid.Rows(zeile).Cells(4).Value = teile(i).g_preis
            Next

        End If

        Dim su_netto As Object = 0
        Dim su_brutto As Object = 0

        For i = 1 To anz_teile
            su_netto = su_netto + teile(i).anzahl * (teile(i).e_preis)
            su_brutto = su_brutto + teile(i).anzahl * (teile(i).hoch)
        Next

        ' berechnen runs after every refresh, so any edit or reload goes on into the overall
        ' calculation.
        berechnen()

    End Sub

    ''' <summary>
    ''' Does the same work as in_gitter, but on VariantGrid with teile_v and anz_teile_v.
    ''' </summary>
    Public Sub in_gitter_v(was_tun As String)

        Dim zeile As Object
        Dim i As Object

        If was_tun = "neu" Then
            VariantGrid.Rows.Clear()

            zeile = -1

            For i = 1 To anz_teile_v

                If was_tun = "neu" Then VariantGrid.Rows.Add(1)

                zeile = VariantGrid.Rows.Count - 1
                VariantGrid.Rows(zeile).Cells(0).Value = teile_v(i).artikel_nr
                VariantGrid.Rows(zeile).Cells(1).Value = teile_v(i).bezeichnung
                VariantGrid.Rows(zeile).Cells(2).Value = teile_v(i).anzahl
                VariantGrid.Rows(zeile).Cells(3).Value = teile_v(i).e_preis
                teile_v(i).g_preis = teile_v(i).anzahl * teile_v(i).e_preis
                VariantGrid.Rows(zeile).Cells(4).Value = teile_v(i).g_preis
            Next
        Else

            zeile = -1

            For i = 1 To anz_teile_v

                zeile = zeile + 1

                VariantGrid.Rows(zeile).Cells(0).Value = teile_v(i).artikel_nr
                VariantGrid.Rows(zeile).Cells(1).Value = teile_v(i).bezeichnung
                ' The edited quantity is copied back into teile_v, and the line total is then
                ' recomputed from it.
                teile_v(i).anzahl = VariantGrid.Rows(zeile).Cells(2).Value
                VariantGrid.Rows(zeile).Cells(3).Value = teile_v(i).e_preis
                teile_v(i).g_preis = teile_v(i).anzahl * teile_v(i).e_preis
                VariantGrid.Rows(zeile).Cells(4).Value = teile_v(i).g_preis

            Next

        End If

        Dim su_netto As Object = 0
        Dim su_brutto As Object = 0

        For i = 1 To anz_teile_v
            su_netto = su_netto + teile_v(i).anzahl * (teile_v(i).e_preis)
            su_brutto = su_brutto + teile_v(i).anzahl * (teile_v(i).hoch)
        Next

        ' berechnen is called here as well, so a variant load reaches the overall calculation
        ' without a separate call.
        berechnen()

    End Sub

    '--------------------------------------------------------------------------------------
    ' Sobald eine Änderung im Durchmesser gemacht wurde, ganzes Gitter löschen und neu laden
    '--------------------------------------------------------------------------------------
    Private Sub hp_l_du_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiameterComboBox.SelectedIndexChanged

        ' Index 0 after loading, with no offer loaded, brings a warning and a return to the
        ' previous index. Setting SelectedIndex raises this handler again with that old index.
        If DiameterComboBox.SelectedIndex = 0 And form_geladen = "ja" Then
            If angebot_geladen = False Then
                Dim msg As Object
                msg = "Bitte wählen Sie ein gültigen Durchmesser aus "
                MsgBox(msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Fehler")
                DiameterComboBox.SelectedIndex = alter_select_du_index
                Exit Sub
            End If
        End If

        Dim ok_durchmesser As Object = True
        ' On the first real choice, alter_select_du_index is still 0, so the data load runs
        ' without any prompt and ok_durchmesser is cleared.
        If alter_select_du_index = 0 Then
            ok_durchmesser = False
            alter_select_du_index = DiameterComboBox.SelectedIndex
            daten_lesen()
        End If

        ' Choosing the index that is already stored does nothing. This also stops the re-entrant
        ' event that a revert raises from asking again.
        If alter_select_du_index = DiameterComboBox.SelectedIndex Then ok_durchmesser = False

        If ok_durchmesser = True Then
            Dim msgbox_answer As Object
            ' einganbestätigung
            msgbox_answer = MsgBox("Damit verlieren Sie alle eingegeben Bauteile. Sind sie Sicher ? ", MsgBoxStyle.YesNo, "Frage")
            ' Yes stores the new index and reloads. No restores the old index, and the event that
            ' this raises then stops at the equality check above.
            If msgbox_answer = MsgBoxResult.Yes Then
                alter_select_du_index = DiameterComboBox.SelectedIndex
                daten_lesen()
            Else
                DiameterComboBox.SelectedIndex = alter_select_du_index
            End If
        End If

        ItemGrid.Select()

    End Sub
    ''' <summary>
    ''' This handler has no Handles clause. When wired up, it reloads the data on every selection
    ''' change.
    ''' </summary>
    Private Sub hp_l_wand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        daten_lesen()

    End Sub
    ''' <summary>
    ''' End ends the whole application once this form has closed.
    ''' </summary>
    Private Sub hp_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub
    Private Sub hp_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case (e.KeyCode)
            Case Keys.Enter
                ' Enter is suppressed and sent on as Tab, so it moves focus to the next control
                ' instead of acting as Enter.
                e.SuppressKeyPress = True
                SendKeys.Send(vbTab)
        End Select

    End Sub

End Class
End Namespace
