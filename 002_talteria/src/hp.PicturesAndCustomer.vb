' Handles form events for enlarging two pictures on a tab, saving a customer record to the kunden
' table over OleDb, and picking which calculate button is shown. Each zoom handler stores its
' picture's original position and size in form-level fields before scaling, and calls
' zoom_bild_back on the second click. The save handler requires the first name line, then inserts
' one row through k_conn. button_schalten stacks the three calculate buttons at one spot and shows
' only the one matching the system list's selection; a tab click reruns it.
Imports System.Data.OleDb

Partial Public Class hp
    Inherits System.Windows.Forms.Form

#Region "global"

#End Region


#Region "Buttons"

    Private Sub bild_lupe_haus_Click(sender As Object, e As EventArgs) Handles bild_lupe_haus.Click
        ' Ratios of the tab to the picture plus a 10 pixel margin; the smaller one is used so the
        ' enlarged picture fits both ways. Example: tab 500 high and 600 wide, picture 190 by 290,
        ' gives hel 2.5 and brel 2, so faktor is 2.
        Dim hel = (tabi_1_grund.Height) / (bild_haus.Height + 10)
        Dim brel = (tabi_1_grund.Width) / (bild_haus.Width + 10)
        Dim faktor
        If hel > brel Then
            faktor = brel
        Else
            faktor = hel
        End If

        If bild_1_big = False Then
            ' Saves the original geometry into fields so the picture can be restored later.
            bild_1_top = bild_haus.Top
            bild_1_left = bild_haus.Left
            bild_1_hoch = bild_haus.Height
            bild_1_breit = bild_haus.Width
            bild_haus.Top = 5

            Dim mitte = tabi_1_grund.Width / 2
            Dim breite_neu = bild_1_breit * faktor

            ' Centres the picture horizontally; with the example, mitte 300 and breite_neu 580
            ' give Left 10.
            bild_haus.Left = mitte - breite_neu / 2
            bild_haus.Height = bild_1_hoch * faktor
            bild_haus.Width = bild_1_breit * faktor
            bild_1_big = True
            ' The device picture is hidden while the house picture is enlarged and shown again
            ' when it shrinks back.
            bild_geraet.Visible = False

        ElseIf bild_1_big = True Then
            bild_geraet.Visible = True
            zoom_bild_back()
        End If

    End Sub

    Private Sub bild_lupe_geraet_Click(sender As Object, e As EventArgs) Handles bild_lupe_geraet.Click
        ' Scales by the height ratio alone, without the width comparison used for the house
        ' picture.
        Dim hel = (tabi_1_grund.Height) / (bild_geraet.Height + 10)
        If bild_2_big = False Then
            bild_2_top = bild_geraet.Top
            bild_2_left = bild_geraet.Left
            bild_2_hoch = bild_geraet.Height
            bild_2_breit = bild_geraet.Width
            bild_geraet.Top = 5
            Dim mitte = tabi_1_grund.Width / 2
            Dim breite_neu = bild_2_breit * hel
            bild_geraet.Left = mitte - breite_neu / 2
            bild_geraet.Height = bild_2_hoch * hel
            bild_geraet.Width = bild_2_breit * hel

            bild_2_big = True
        ElseIf bild_2_big = True Then
            zoom_bild_back()
        End If
    End Sub



    Private Sub hp_6_b_kunden_db_save_Click(sender As Object, e As EventArgs) Handles hp_6_b_kunden_db_save.Click
        'check ob name 1 eingegeben wurde
        If Len(Trim(hp_6_wert_name1.Text)) = 0 Then
            MsgBox("Name Zeile 1 wurde nicht eingegeben." + vbCr + "Der Kunde kann nicht gespeichert werden", MsgBoxStyle.Exclamation, "Fehler")


        Else
            Dim SQL = "SELECT * FROM kunden;"
            Dim MySQLCommand As New OleDbCommand(SQL, k_conn)
            Dim myDataAdapter As New OleDbDataAdapter(MySQLCommand)
            Dim antwort
            Dim myData As New DataSet()
            ' The connection opens before the Try, so the Finally closes it whether or not the
            ' insert throws.
            k_conn.Open()
            Try
                ' OleDb binds ? placeholders by position, so the order of the AddWithValue calls
                ' must match the column list, not the parameter names.
                MySQLCommand.CommandText = "insert into kunden (name_1, name_2,strasse,plz,ort,telefon,fax,mobil,email) values (?, ?, ?, ?, ?, ?, ?, ?, ?)"
                MySQLCommand.Parameters.AddWithValue("@name_1", hp_6_wert_name1.Text)
                MySQLCommand.Parameters.AddWithValue("@name_2", hp_6_wert_name2.Text)
                MySQLCommand.Parameters.AddWithValue("@strasse", hp_6_wert_strasse.Text)
                MySQLCommand.Parameters.AddWithValue("@plz", hp_6_wert_plz.Text)
                MySQLCommand.Parameters.AddWithValue("@ort", hp_6_wert_ort.Text)
                MySQLCommand.Parameters.AddWithValue("@telefon", hp_6_wert_tele.Text)
                MySQLCommand.Parameters.AddWithValue("@fax", hp_6_wert_fax.Text)
                MySQLCommand.Parameters.AddWithValue("@mobil", hp_6_wert_handy.Text)
                MySQLCommand.Parameters.AddWithValue("@email", hp_6_wert_mail.Text)

                antwort = MySQLCommand.ExecuteNonQuery
            Finally
                k_conn.Close()
            End Try
            ' Reached only if the insert did not throw.
            MsgBox("Kunde wurde in die Datenbank übernommen", MsgBoxStyle.Exclamation, "Hinweis")

        End If

    End Sub


    Public Sub button_schalten()
        hp_b_berechnen.Visible = False
        hp_b_berechnen_75.Visible = False
        hp_b_berechnen_metall.Visible = False
        ' Captions are reset only outside test mode.
        If testmode = False Then
            hp_b_berechnen_75.Text = "Berechnen"
            hp_b_berechnen_metall.Text = "Berechnen"
        End If
        ' All three buttons share one location, so only the single visible one appears. A
        ' selection outside 0 to 2 leaves all of them hidden.
        hp_b_berechnen_75.Top = hp_b_berechnen.Top
        hp_b_berechnen_75.Left = hp_b_berechnen.Left
        hp_b_berechnen_metall.Top = hp_b_berechnen.Top
        hp_b_berechnen_metall.Left = hp_b_berechnen.Left
        If hp_l_systemauswahl.SelectedIndex = 0 Then
            hp_b_berechnen.Visible = True
        End If
        If hp_l_systemauswahl.SelectedIndex = 1 Then
            hp_b_berechnen_75.Visible = True
        End If
        If hp_l_systemauswahl.SelectedIndex = 2 Then
            hp_b_berechnen_metall.Visible = True
        End If
    End Sub
#End Region

#Region "Tabulatoren"
    Private Sub hp_Tab_Click(sender As Object, e As EventArgs) Handles hp_Tab.Click
        ' Re-evaluates the visible calculate button each time the tab control is clicked.
        button_schalten()


    End Sub

#End Region

#Region "Variables"
#End Region



End Class
