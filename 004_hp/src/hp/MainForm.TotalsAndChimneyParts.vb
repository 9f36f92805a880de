' Two routines work on the shared part arrays and the form's fields. daten_lesen reloads the teile
' list from the preise table. It filters by diameter and system, then hands the list to in_gitter.
' berechnen reads teile and the second list teile_v and writes each list's price, discount and net
' amount. It also writes the combined net, 19% VAT and gross totals into the output fields.
' Running daten_lesen first is what puts fresh teile data in place for berechnen to total.
Imports System.Data.OleDb
Namespace hp
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Public Sub berechnen()

        Dim ges_preis As Double = 0
        Dim wert_mwst As Double
        Dim wert_gesamt As Double
        Dim rabatt As Double
        Dim wert_e_preis_ohne_rabatt As Double
        Dim wert_e_preis_ohne_rabatt_v As Double
        Dim wert_e_preis_ohne_rabatt_ges As Double
        Dim wert_rabatt As Double
        Dim i As Double
        ' List price is the sum of quantity times unit price over entries 1 to anz_teile; entry 0
        ' is never read.
        For i = 1 To anz_teile
            ges_preis = ges_preis + (teile(i).anzahl * teile(i).e_preis)
        Next
        hp_a_wert_listenpreis.Text = Format(ges_preis, "c")

        ' Val reads the leading number of the text, so empty or non-numeric input gives 0 and no
        ' discount, and "12,5" yields 12 because Val stops at the comma.
        rabatt = Val(hp_e_rabatt.Text)
        ' The discount is a percentage of the list price: for example 1000 at 10 gives 100,
        ' leaving a net of 900.
        wert_rabatt = ges_preis / 100 * rabatt
        hp_a_wert_rabatt.Text = Format(wert_rabatt, "c")

        wert_e_preis_ohne_rabatt = ges_preis - wert_rabatt
        hp_a_wert_endpreis_ohne.Text = Format(wert_e_preis_ohne_rabatt, "c")

        ges_preis = 0
        ' The second list teile_v goes through the same sum, discount and net steps, using its own
        ' discount field.
        For i = 1 To anz_teile_v
            ges_preis = ges_preis + (teile_v(i).anzahl * teile_v(i).e_preis)
        Next
        hp_a_wert_listenpreis_v.Text = Format(ges_preis, "c")

        rabatt = Val(hp_e_rabatt_v.Text)
        wert_rabatt = ges_preis / 100 * rabatt
        hp_a_wert_rabatt_v.Text = Format(wert_rabatt, "c")

        wert_e_preis_ohne_rabatt_v = ges_preis - wert_rabatt
        hp_a_wert_endpreis_ohne_v.Text = Format(wert_e_preis_ohne_rabatt_v, "c")

        wert_e_preis_ohne_rabatt_ges = wert_e_preis_ohne_rabatt + wert_e_preis_ohne_rabatt_v
        ges_preis_ohne.Text = Format(wert_e_preis_ohne_rabatt_ges, "c")

        ' VAT is a fixed 19% of the combined net: nets of 900 and 500 give 1400, VAT 266 and a
        ' gross of 1666.
        wert_mwst = (wert_e_preis_ohne_rabatt + wert_e_preis_ohne_rabatt_v) / 100 * 19
        ges_preis_mwst.Text = Format(wert_mwst, "c")

        wert_gesamt = wert_e_preis_ohne_rabatt_ges + wert_mwst
        ges_preis_all.Text = Format(wert_gesamt, "c")
    End Sub

    Sub daten_lesen()
        ' Index 0 leaves the current list and grid unchanged.
        If DiameterComboBox.SelectedIndex = 0 Then Exit Sub

        ItemGrid.Visible = True
        ' Only the first three characters of the diameter text are matched against the du column.
        Dim my_du As String = my_Left(DiameterComboBox.Text, 3)
        Dim i As Integer
        ' Old entries are blanked before anz_teile drops to 0, so no stale values remain past the
        ' new count.
        For i = 1 To anz_teile
            teile(i).artikel_nr = ""
            teile(i).bezeichnung = ""
            teile(i).bezeichnung_1 = ""
            teile(i).bezeichnung_2 = ""
            teile(i).bild = ""
            teile(i).e_preis = 0
            teile(i).g_preis = 0
            teile(i).anzahl = 0
        Next
        anz_teile = 0

        Dim my_systemcode As String = ""
        ' Indexes 4 and 5 both map to code "04"; any index not listed leaves the code empty.
        If hp_l_system.SelectedIndex = 1 Then my_systemcode = "01"
        If hp_l_system.SelectedIndex = 2 Then my_systemcode = "02"
        If hp_l_system.SelectedIndex = 3 Then my_systemcode = "03"
        If hp_l_system.SelectedIndex = 4 Then my_systemcode = "04"
        If hp_l_system.SelectedIndex = 5 Then my_systemcode = "04"
        If hp_l_system.SelectedIndex = 6 Then my_systemcode = "05"

        Dim sql As String = "SELECT * FROM preise where du = ? and Systemcode = ?"
        sql = sql & " ORDER BY sort_code"
        Dim cmd As New OleDbCommand(sql, conn)
        ' OleDb parameters bind by position, so these additions must follow the order of the ?
        ' marks.
        cmd.Parameters.AddWithValue("?", my_du)
        cmd.Parameters.AddWithValue("?", my_systemcode)
        Dim da As New OleDbDataAdapter(cmd)

        Dim ds As New DataSet
        Dim dt As DataTable
        Dim row As DataRow
        Dim my_bauart As String
        Dim my_preis
        Dim ok As Boolean

        conn.Open()
        Try
            ds.Clear()
            da.Fill(ds, "preise")
            dt = ds.Tables("preise")
            ' i still holds the end value of the clearing loop and must restart at 0 to count
            ' accepted rows.
            i = 0
            For Each row In dt.Rows
                If IsDBNull(row("preis")) = True Then
                    my_preis = 0
                Else
                    my_preis = Trim(row("preis"))
                End If
                If IsDBNull(row("bauart")) Then
                    my_bauart = ""
                Else
                    my_bauart = Trim(row("bauart")) ' Unter- oder Überdruck
                End If

                ok = True
                ' Rows priced at 0, including those with a null price, are skipped.
                If my_preis = 0 Then ok = False
                ' A row whose bauart conflicts with the pressure type named in the system text is
                ' skipped: "H" for Unterdruck, "U" for Überdruck.
                If InStr(hp_l_system.Text, "Unterdruck") > 0 Then
                    If UCase(my_bauart) = "H" Then ok = False
                End If
                If InStr(hp_l_system.Text, "Überdruck") > 0 Then
                    If UCase(my_bauart) = "U" Then ok = False
                End If

                If ok = True Then
                    i = i + 1
                    If IsDBNull(row("artikel_nr")) = True Then
                        teile(i).artikel_nr = ""
                    Else
                        teile(i).artikel_nr = Trim(row("artikel_nr"))
                    End If
                    If IsDBNull(row("beschreibung")) = True Then
                        teile(i).bezeichnung = ""
                    Else
                        teile(i).bezeichnung = Trim(row("beschreibung"))
                    End If
                    If IsDBNull(row("beschreibung_1")) = True Then
                        teile(i).bezeichnung_1 = ""
                    Else
                        teile(i).bezeichnung_1 = Trim(row("beschreibung_1"))
                    End If
                    If IsDBNull(row("beschreibung_2")) = True Then
                        teile(i).bezeichnung_2 = ""
                    Else
                        teile(i).bezeichnung_2 = Trim(row("beschreibung_2"))
                    End If
                    If IsDBNull(row("bild")) = True Then
                        ' A missing image becomes the marker "no_bild"; given names are
                        ' upper-cased.
                        teile(i).bild = "no_bild"
                    Else
                        teile(i).bild = UCase(Trim(row("bild")))
                    End If

                    teile(i).artikel_nr = Trim(teile(i).artikel_nr)
                    teile(i).bezeichnung_1 = Trim(teile(i).bezeichnung_1)
                    teile(i).bezeichnung_2 = Trim(teile(i).bezeichnung_2)
                    teile(i).e_preis = my_preis
                End If
            Next
        Finally
            ' The connection closes even when Fill fails; the error then propagates with anz_teile
            ' still 0.
            conn.Close()
        End Try
        ' anz_teile becomes the number of rows kept, not the number the query returned.
        anz_teile = i
        in_gitter("neu")
    End Sub
End Class
End Namespace
