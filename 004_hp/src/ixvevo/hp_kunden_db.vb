' Shows and edits the customers stored in the kunden table of an Access file beside the program,
' one record at a time. gitter_laden reads the whole table into CustomerGrid, which then holds all
' record data: daten_lesen copies row satz_nr - 1 into the text boxes, and the navigation buttons
' only move satz_nr. Saving inserts or updates through the shared cmd and then reloads the grid,
' so gitter_laden must run before daten_lesen can read a row. satz_nr, max_satz_nr and
' neuer_datensatz are shared by all handlers. The Resize handler scales every control from the
' positions captured in Load.
Imports System.Data.OleDb
Namespace ixvevo
Public Class hp_kunden_db


    ''' <summary>
    ''' Design-time geometry and font of one control, recorded so that every resize can scale from
    ''' the original values rather than from the last scaled ones.
    ''' </summary>
    Private Structure ControlPositionType
        Public m_Left As Single
        Public m_Top As Single
        Public m_Width As Single
        Public m_Height As Single
        Public m_Font_hoch As Single
        Public m_font_fett As Boolean
    End Structure
    ''' <summary>
    ''' The database file is expected in the program's start folder and is opened through the Jet
    ''' 4.0 OLE DB provider.
    ''' </summary>
    Dim dbpath As String = IO.Path.Combine(Application.StartupPath, "kunden_db.mdb")
    Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & dbpath & ";")
    Dim sql As String = "SELECT * FROM kunden;"
    ''' <summary>
    ''' Every query, insert, update and delete runs through this one command. Each user sets
    ''' CommandText and clears Parameters first, so values left over from the previous statement are
    ''' never reused.
    ''' </summary>
    Dim cmd As New OleDbCommand(sql, conn)
    Dim da As New OleDbDataAdapter(cmd)
    Dim ds As New DataSet

    Dim reader As OleDbDataReader
    ''' <summary>
    ''' 1-based position of the shown record in the grid, so record 1 is row 0. It can become 0 on
    ''' an empty table or after deleting the first record.
    ''' </summary>
    Dim satz_nr As Double                'Datensatz-Zeiger
    ''' <summary>
    ''' Set by gitter_laden to the number of rows read. 0 means the table is empty, and daten_lesen
    ''' then clears the fields.
    ''' </summary>
    Dim max_satz_nr As Double 'Gesamtanzahl der Datensätze
    ''' <summary>
    ''' True from the New click until save, cancel or the next daten_lesen call. It makes save
    ''' insert instead of update.
    ''' </summary>
    Dim neuer_datensatz As Boolean
    ''' <summary>
    ''' Slot i belongs to the i-th control of Me.Controls, counted from 1.
    ''' </summary>
    Dim m_Con_pos(100) As ControlPositionType
    Dim posi(10) As Integer
    Dim form_geladen As String

    Private Sub hp_kunden_db_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter is swallowed and a Tab is sent instead, so Enter moves focus to the next field
        ' rather than reaching the focused control.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send(vbTab)
        End If
    End Sub

    Private Sub hp_kunden_db_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    End Sub

    Private Sub reader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CustomerGrid.Columns(0).HeaderText = "Name 1"             'Spaltenbeschriftungen
        CustomerGrid.Columns(1).HeaderText = "Name 2"             '
        CustomerGrid.Columns(0).Width = 305
        CustomerGrid.Columns(1).Width = 305
        CustomerGrid.Left = 0
        CustomerGrid.Width = Me.Width
        CustomerGrid.Height = Me.Height - 50
        CustomerGrid.Top = 0                                  ' Größe und Positiondes Gitters
        CustomerGrid.Visible = False
        Dim spalte
        ' Columns 2 to 9 stay hidden; they only carry the remaining fields and auto_nr for
        ' daten_lesen.
        For spalte = 2 To 9
            CustomerGrid.Columns(spalte).Visible = False
        Next

        '****************** Position und Größe der Komponenten werden gespeichert

        Dim ctl As Control
        Dim i
        i = 1
        ' i advances for every control, including the types that are not stored. This keeps slot
        ' numbers in step with the Resize loop, which counts the same way over the same
        ' collection.
        For Each ctl In Me.Controls            ' Positionsspeicherung
            Dim Found As Boolean
            Found = False
            If TypeOf ctl Is Button Then Found = True
            If TypeOf ctl Is Label Then Found = True
            If TypeOf ctl Is TextBox Then Found = True
            If TypeOf ctl Is CheckBox Then Found = True
            If TypeOf ctl Is PictureBox Then Found = True
            If (Found = True) Then
                m_Con_pos(i).m_Top = ctl.Top
                m_Con_pos(i).m_Left = ctl.Left
                m_Con_pos(i).m_Height = ctl.Height
                m_Con_pos(i).m_Width = ctl.Width
                m_Con_pos(i).m_Font_hoch = ctl.Font.Size
                m_Con_pos(i).m_font_fett = ctl.Font.Bold
            End If
            i = i + 1
        Next

        '********************************ENDE **************************
        form_geladen = "ja"
    End Sub
    ''' <summary>
    ''' Empties and refills the grid from the full table, one row per record in reader order.
    ''' max_satz_nr is recounted along the way. Cell indexes 0 to 9 must match the indexes
    ''' daten_lesen reads.
    ''' </summary>
    Sub gitter_laden()
        '***************** Gitter laden mit den Daten aus der Datenbank *********
        conn.Open()
        cmd.CommandText = "select * from kunden"
        reader = cmd.ExecuteReader
        CustomerGrid.Rows.Clear()
        max_satz_nr = 0

        Do While reader.Read
            CustomerGrid.Rows.Add(1)
            Dim anz
            anz = CustomerGrid.Rows.Count - 1
            max_satz_nr = max_satz_nr + 1
            CustomerGrid.Rows(anz).Cells(0).Value = reader("name_1").ToString
            CustomerGrid.Rows(anz).Cells(1).Value = reader("name_2").ToString
            CustomerGrid.Rows(anz).Cells(2).Value = reader("strasse").ToString
            CustomerGrid.Rows(anz).Cells(3).Value = reader("PLZ").ToString
            CustomerGrid.Rows(anz).Cells(4).Value = reader("Ort").ToString
            CustomerGrid.Rows(anz).Cells(5).Value = reader("Telefon").ToString
            CustomerGrid.Rows(anz).Cells(6).Value = reader("Fax").ToString
            CustomerGrid.Rows(anz).Cells(7).Value = reader("Mobil").ToString
            CustomerGrid.Rows(anz).Cells(8).Value = reader("Email").ToString
            ' auto_nr is stored without ToString; update and delete later convert it back from the
            ' text box with CLng.
            CustomerGrid.Rows(anz).Cells(9).Value = reader("auto_nr")
        Loop
        conn.Close()
        '****************** ENDE GITTER LADEN **************************
    End Sub

    Private Sub hp_tool_vor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_tool_vor.Click

        satz_nr = satz_nr + 1       'zum nächsten Datensatz
        ' On an empty table max_satz_nr is 0, so satz_nr becomes 0 and daten_lesen clears the
        ' fields.
        If satz_nr > max_satz_nr Then satz_nr = max_satz_nr
        daten_lesen(satz_nr)
    End Sub

    Sub daten_lesen(ByVal satz_nr As Double)
        Me.satz_nr = satz_nr                   ' the shown record is the form's position, also for the search

        ' Showing any record leaves new-record mode, so the next save is an update.
        neuer_datensatz = False
        If max_satz_nr <= 0 Then        'Datenbank ist leer
            max_satz_nr = 0
            hp_d_wert_name_1.Text = ""
            hp_d_wert_name_2.Text = ""
            hp_d_wert_strasse.Text = ""
            hp_d_wert_plz.Text = ""
            hp_d_wert_ort.Text = ""
            hp_d_wert_telefon.Text = ""
            hp_d_wert_fax.Text = ""
            hp_d_wert_handy.Text = ""
            hp_d_wert_mail.Text = ""
            hp_d_wert_auto_nr.Text = ""

        Else
            Dim zahl
            ' satz_nr 3 is grid row 2.
            zahl = satz_nr - 1      ' Datenbank hat keinen Datensatz 0
            ' satz_nr 0, reached after deleting record 1, shows row 0, which is then the former
            ' second record.
            If zahl < 0 Then zahl = 0

            hp_d_wert_name_1.Text = CustomerGrid.Rows(zahl).Cells(0).Value
            hp_d_wert_name_2.Text = CustomerGrid.Rows(zahl).Cells(1).Value
            hp_d_wert_strasse.Text = CustomerGrid.Rows(zahl).Cells(2).Value
            hp_d_wert_plz.Text = CustomerGrid.Rows(zahl).Cells(3).Value
            hp_d_wert_ort.Text = CustomerGrid.Rows(zahl).Cells(4).Value
            hp_d_wert_telefon.Text = CustomerGrid.Rows(zahl).Cells(5).Value
            hp_d_wert_fax.Text = CustomerGrid.Rows(zahl).Cells(6).Value
            hp_d_wert_handy.Text = CustomerGrid.Rows(zahl).Cells(7).Value
            hp_d_wert_mail.Text = CustomerGrid.Rows(zahl).Cells(8).Value
            ' The auto_nr box is the only source of the key that update and delete use.
            hp_d_wert_auto_nr.Text = CustomerGrid.Rows(zahl).Cells(9).Value


        End If

    End Sub

    Private Sub hp_tool_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_tool_back.Click
        satz_nr = satz_nr - 1               'einen Datensatz zurück
        If satz_nr < 1 Then satz_nr = 1
        daten_lesen(satz_nr)
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_d_b_save.Click
        ' A blank or space-only first name line stops the save before the database is touched.
        If Len(Trim(hp_d_wert_name_1.Text)) = 0 Then
            MsgBox("Erste Zeile des Namen wurde nicht eingeben", MsgBoxStyle.Exclamation, "Fehler")
            Exit Sub
        End If

        If neuer_datensatz = True Then
            Dim anz As Integer

            conn.Open()
            ' OLE DB binds ? placeholders by position, so the AddWithValue calls must follow the
            ' column order. Their names are only labels. auto_nr is not part of the insert and is
            ' not set here.
            cmd.CommandText = "insert into kunden (name_1, name_2,strasse,plz,ort,telefon,fax,mobil,email) values ( ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("name_1", hp_d_wert_name_1.Text)
            cmd.Parameters.AddWithValue("name_2", hp_d_wert_name_2.Text)
            cmd.Parameters.AddWithValue("strasse", hp_d_wert_strasse.Text)
            cmd.Parameters.AddWithValue("plz", hp_d_wert_plz.Text)
            cmd.Parameters.AddWithValue("ort", hp_d_wert_ort.Text)
            cmd.Parameters.AddWithValue("telefon", hp_d_wert_telefon.Text)
            cmd.Parameters.AddWithValue("fax", hp_d_wert_fax.Text)
            cmd.Parameters.AddWithValue("mobil", hp_d_wert_handy.Text)
            cmd.Parameters.AddWithValue("email", hp_d_wert_mail.Text)
            anz = cmd.ExecuteNonQuery
            cmd.Parameters.Clear()
            conn.Close()
        Else
            Dim sta
            Dim anz As Integer
            sta = "Update Kunden SET "
            sta = sta + "name_1 = ?, "
            sta = sta + "name_2 = ?, "
            sta = sta + "strasse = ?, "
            sta = sta + "plz = ?, "
            sta = sta + "ort = ?, "
            sta = sta + "telefon = ?, "
            sta = sta + "fax = ?, "
            sta = sta + "mobil = ?, "
            sta = sta + "Email = ? "
            ' auto_nr is the last placeholder, so its parameter must be added last.
            sta = sta + "where auto_nr = ?"
            cmd.CommandText = sta
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("name_1", hp_d_wert_name_1.Text)
            cmd.Parameters.AddWithValue("name_2", hp_d_wert_name_2.Text)
            cmd.Parameters.AddWithValue("strasse", hp_d_wert_strasse.Text)
            cmd.Parameters.AddWithValue("plz", hp_d_wert_plz.Text)
            cmd.Parameters.AddWithValue("ort", hp_d_wert_ort.Text)
            cmd.Parameters.AddWithValue("telefon", hp_d_wert_telefon.Text)
            cmd.Parameters.AddWithValue("fax", hp_d_wert_fax.Text)
            cmd.Parameters.AddWithValue("mobil", hp_d_wert_handy.Text)
            cmd.Parameters.AddWithValue("Email", hp_d_wert_mail.Text)
            ' CLng needs the box to hold a number, which it does only after a row has been shown.
            cmd.Parameters.AddWithValue("auto_nr", CLng(hp_d_wert_auto_nr.Text))
            conn.Open()
            anz = cmd.ExecuteNonQuery
            cmd.Parameters.Clear()
            conn.Close()
        End If

        ' datenbank_aufruf is set outside this file. With "kunde suchen" the saved values are
        ' copied into MainForm's recipient fields and this form is hidden instead of being
        ' reloaded.
        If datenbank_aufruf = "kunde suchen" Then
            MainForm.hp_e_r_name1.Text = hp_d_wert_name_1.Text
            MainForm.hp_e_r_name2.Text = hp_d_wert_name_2.Text
            MainForm.hp_e_r_strasse.Text = hp_d_wert_strasse.Text
            MainForm.RecipientPostCode.Text = hp_d_wert_plz.Text
            MainForm.RecipientCityBox.Text = hp_d_wert_ort.Text
            MainForm.hp_e_r_tele.Text = hp_d_wert_telefon.Text
            MainForm.RecipientFax.Text = hp_d_wert_fax.Text
            MainForm.hp_e_r_handy.Text = hp_d_wert_handy.Text
            MainForm.hp_e_r_mail.Text = hp_d_wert_mail.Text
            MainForm.Enabled = True
            MainForm.Enabled = True
            ' Hiding raises VisibleChanged, which reloads the grid and resets the position to
            ' record 1.
            Me.Visible = False
        Else
            ' Reloading makes the grid, and so daten_lesen, show the values just written.
            gitter_laden()
            ' A new customer is the last row; the saved row is shown, which ends new-record mode.
            If neuer_datensatz = True Then satz_nr = max_satz_nr
            daten_lesen(satz_nr)
        End If

        ' Re-enables New, which hp_tool_neu_Click disabled while a record was being entered.
        hp_tool_neu.Enabled = True

    End Sub


    ''' <summary>
    ''' Clears the entry fields for a new customer. The auto_nr box keeps the previous value, but
    ''' save ignores it in insert mode.
    ''' </summary>
    Private Sub hp_tool_neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_tool_neu.Click
        neuer_datensatz = True
        hp_d_wert_name_1.Text = ""
        hp_d_wert_name_2.Text = ""
        hp_d_wert_strasse.Text = ""
        hp_d_wert_plz.Text = ""
        hp_d_wert_ort.Text = ""
        hp_d_wert_telefon.Text = ""
        hp_d_wert_fax.Text = ""
        hp_d_wert_handy.Text = ""
        hp_d_wert_mail.Text = ""
        hp_tool_neu.Enabled = False
    End Sub

    Private Sub hp_tool_suche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_tool_suche.Click

        ' The designed size, scaled as the dialog's controls were where its font is larger (Mono).
        hp_kunden_suche.Width = 470 * hp_kunden_suche.AutoScaleDimensions.Width / 6
        hp_kunden_suche.Height = 240 * hp_kunden_suche.AutoScaleDimensions.Height / 13
        ' Centres the search dialog over this form. For a height of 554 and a dialog height of 240,
        ' its top is Me.Top + 277 - 120 = Me.Top + 157.
        hp_kunden_suche.Top = Me.Top + (Me.Height / 2 - hp_kunden_suche.Height / 2)
        ' For a width of 630 and a dialog width of 470, the left edge is Me.Left + 315 - 235 =
        ' Me.Left + 80.
        hp_kunden_suche.Left = Me.Left + (Me.Width / 2) - (hp_kunden_suche.Width / 2)

        hp_kunden_suche.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        hp_kunden_suche.MinimizeBox = False
        hp_kunden_suche.MaximizeBox = False
        hp_kunden_suche.ShowInTaskbar = False
        ' Opened modally, so this handler returns only after the search dialog closes.
        hp_kunden_suche.ShowDialog()
    End Sub

    Private Sub hp_tool_kill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_tool_kill.Click
        Dim sta
        Dim anz As Integer
        Dim antwort
        antwort = MsgBox("Wollen Sie den angezeigten Kunden wirklich löschen ? ", MsgBoxStyle.YesNo, "Frage")
        If antwort = MsgBoxResult.Yes Then
            ' Deletes by the auto_nr of the shown record, after the user confirms.
            sta = "delete from kunden where auto_nr = ?"
            cmd.CommandText = sta
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("auto_nr", CLng(hp_d_wert_auto_nr.Text))
            conn.Open()
            anz = cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            conn.Close()
            ' Deleting the last of 5 records leaves satz_nr at 4, the new last record.
            satz_nr = satz_nr - 1       'zum vorherigen Datensatz

            ' The grid is rebuilt before daten_lesen so that row indexes match the table without
            ' the deleted row.
            gitter_laden()
            daten_lesen(satz_nr)
        End If

    End Sub

    Private Sub hp_d_b_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Cancel in new-record mode drops the entry and returns to record 1. Otherwise it hands
        ' control back to MainForm and hides this form, which raises VisibleChanged.
        If neuer_datensatz = True Then
            hp_tool_neu.Enabled = True
            neuer_datensatz = False
            satz_nr = 1

            daten_lesen(satz_nr)
        Else
            MainForm.Enabled = True
            Me.Visible = False
        End If


    End Sub

    Private Sub hp_tool_anfang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_tool_anfang.Click
        satz_nr = 1         ' zum  1.Datensatz
        daten_lesen(satz_nr)
    End Sub

    Private Sub hp_tool_ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_tool_ende.Click
        satz_nr = max_satz_nr      ' zum letzten  Datensatz
        daten_lesen(satz_nr)
    End Sub

    ''' <summary>
    ''' Shows the full table over the detail fields; a double-click on a row returns to the detail
    ''' view.
    ''' </summary>
    Private Sub hp_tool_tabelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_tool_tabelle.Click
        CustomerGrid.Visible = True
        hp_d_gitter_beschreibung.Visible = True
    End Sub

    Private Sub hp_kunden_db_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ReleaseCapture()
    End Sub
    ''' <summary>
    ''' Scales every stored control by the ratio of the current size to a 630 x 560 design. For 945
    ''' x 560: aa = 1.5 and bb = 1, so lefts and widths grow by half while tops and heights stay.
    ''' </summary>
    Private Sub hp_kunden_db_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize


        Dim aa, bb, cc, dd
        Dim ctl As Control
        aa = Me.Width / 630
        bb = Me.Height / 560

        ' dd is the smaller of the two factors, so fonts only grow when both width and height
        ' grow. In the 945 x 560 example, dd = 1 and font sizes are unchanged.
        If aa > bb Then
            cc = 11 * bb
            dd = bb
        Else
            cc = 11 * aa
            dd = aa
        End If
        Dim nr
        For nr = 1 To 10
            ' posi(1) is 330 * bb and posi(10) is 600 * bb, which is 330 and 600 at the design
            ' height.
            posi(nr) = (300 + nr * 30) * bb
        Next
        '*********************** Positionierung der Elemente **************

        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        Dim i
        If form_geladen = "ja" Then
            i = 1
            For Each ctl In Me.Controls
                Dim Found As Boolean
                Found = False
                If TypeOf ctl Is Button Then Found = True
                If TypeOf ctl Is Label Then Found = True
                If TypeOf ctl Is TextBox Then Found = True
                If TypeOf ctl Is CheckBox Then Found = True
                If TypeOf ctl Is PictureBox Then Found = True
                If (Found = True) Then
                    ctl.Left = (m_Con_pos(i).m_Left * aa)
                    ctl.Top = (m_Con_pos(i).m_Top * bb)
                    ctl.Width = (m_Con_pos(i).m_Width * aa)
                    ctl.Height = (m_Con_pos(i).m_Height * bb)

                    If m_Con_pos(i).m_font_fett = True Then
                        ' The font is rebuilt from the stored size and bold flag in Arial, so
                        ' other font families and styles are not kept after a resize.
                        ctl.Font = New Font("Arial", m_Con_pos(i).m_Font_hoch * dd, FontStyle.Bold)
                    Else
                        ctl.Font = New Font("Arial", m_Con_pos(i).m_Font_hoch * dd, FontStyle.Regular)
                    End If


                End If
                i = i + 1
            Next

        End If

        '****************************** ENDE  Positionierung **************************

        CustomerGrid.Columns(0).Width = 305 * aa
        ' The two visible columns are scaled by aa from the 305 set in Load.
        CustomerGrid.Columns(1).Width = 305 * aa

    End Sub

    Private Sub gg_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Runs on both showing and hiding. Each time it reloads the whole table and starts at record
    ''' 1; this is what fills the grid before the first daten_lesen.
    ''' </summary>
    Private Sub hp_kunden_db_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        gitter_laden()
        satz_nr = 1
        daten_lesen(satz_nr)
    End Sub

    Private Sub gg_DoubleClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerGrid.DoubleClick
        ' Row indexes are 0-based and satz_nr is 1-based, so the first row gives satz_nr 1. The
        ' call expects at least one selected row.
        satz_nr = CustomerGrid.SelectedRows(0).Index + 1                        ' Gitter Datensatzübernahme
        daten_lesen(satz_nr)
        ' Hides the grid and its caption again so the detail fields for the chosen row are
        ' visible.
        CustomerGrid.Visible = False
        hp_d_gitter_beschreibung.Visible = False
    End Sub

End Class
End Namespace
