' Maintains the kunden table of the Access file kunden_db.mdb, found in the application's startup
' folder, in a form that shows one customer at a time. gitter_laden reads every row into gg,
' keeping all ten fields in its cells and counting them in max_satz_nr. daten_lesen then copies
' the row at the 1-based position satz_nr into the text boxes, and the toolbar handlers only move
' that position. Insert, update and delete run through the one shared connection and command, and
' the grid is then reloaded so positions match the table again. Load records each control's
' designed geometry so that Resize can scale it.
Option Explicit On

Imports system.IO
Imports System.data.oledb

Public Class hp_kunden_db

#Region " Tastatur bedienung verändern "

    ''' <summary>
    ''' Turns Enter into a Tab keystroke, so pressing Enter moves focus to the next field instead of
    ''' reaching the focused control.
    ''' </summary>
    Private Sub hp_kunden_db_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send(vbTab)
        End If
    End Sub

    Private Sub hp_kunden_db_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    End Sub
#End Region


#Region " Deklaration "

    ''' <summary>
    ''' One connection and one command serve every query in the form, so each method sets
    ''' CommandText and its parameters before use and opens and closes the connection around it.
    ''' </summary>
    Dim dbpath As String = IO.Path.Combine(Application.StartupPath, "kunden_db.mdb")
    Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & dbpath & ";")
    Dim sql As String = "SELECT * FROM kunden;"
    Dim cmd As New OleDbCommand(sql, conn)
    Dim da As OleDbDataAdapter = New OleDbDataAdapter(cmd)
    Dim ds As DataSet = New DataSet
    Dim reader As OleDbDataReader

    ''' <summary>
    ''' 1-based position of the shown customer; row index in gg is satz_nr - 1, so record 3 is row
    ''' 2.
    ''' </summary>
    Dim satz_nr As Double
    ''' <summary>
    ''' Number of rows gitter_laden loaded; 0 means the table was empty and daten_lesen blanks the
    ''' fields.
    ''' </summary>
    Dim max_satz_nr As Double
    ''' <summary>
    ''' Set by the Neu button and cleared by daten_lesen; decides whether saving inserts or updates.
    ''' </summary>
    Dim neuer_datensatz As Boolean

    ''' <summary>
    ''' Indexed by each control's place in Me.Controls starting at 1, so Load and Resize must walk
    ''' the controls in the same order; the array holds indices up to 100.
    ''' </summary>
    Dim m_Con_pos(100) As ControlPositionType

    Private Structure ControlPositionType
        Dim m_Left As Single
        Dim m_Top As Single
        Dim m_Width As Single
        Dim m_Height As Single
        Dim m_Font_hoch As Single
        Dim m_font_fett As Boolean
    End Structure

    Dim posi(10) As Integer
    Dim form_geladen As String

#End Region

#Region " Form laden  "

    Private Sub reader_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only the two name columns stay visible; columns 2 to 9 are hidden below but still carry
        ' the remaining fields for daten_lesen.
        gg.Columns(0).HeaderText = "Name 1"
        gg.Columns(1).HeaderText = "Name 2"

        gg.Columns(0).Width = 305
        gg.Columns(1).Width = 305

        ' The table covers the form except for 50 pixels at the bottom, and stays hidden until the
        ' Tabelle button shows it.
        gg.Left = 0
        gg.Width = Me.Width
        gg.Height = Me.Height - 50
        gg.Top = 0

        gg.Visible = False
        Dim i

        For i = 2 To 9
            gg.Columns.Item(i).Visible = False
        Next

        Dim cont As Control
        Dim h, fett
        h = 1

        ' h goes up for every control, including kinds that are not recorded, so the indices line
        ' up with the same loop in Resize.
        For Each cont In Me.Controls
            fett = False
            If TypeOf cont Is Button Then fett = True
            If TypeOf cont Is Label Then fett = True
            If TypeOf cont Is TextBox Then fett = True
            If TypeOf cont Is CheckBox Then fett = True
            If TypeOf cont Is PictureBox Then fett = True
            If fett = True Then

                m_Con_pos(h).m_Top = cont.Top
                m_Con_pos(h).m_Left = cont.Left
                m_Con_pos(h).m_Height = cont.Height
                m_Con_pos(h).m_Width = cont.Width
                m_Con_pos(h).m_Font_hoch = cont.Font.Size
                m_Con_pos(h).m_font_fett = cont.Font.Bold

            End If
            h = h + 1
        Next

        ' Resize only rescales controls after this flag is set, because before Load the position
        ' array holds zeros and would shrink every control to nothing.
        form_geladen = "ja"

    End Sub

#End Region


#Region " Toolbarbutton Vor Click "


    Private Sub hp_tool_vor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_tool_vor.Click
        ' Clamped at max_satz_nr; with an empty table that is 0, and daten_lesen then blanks the
        ' fields.
        satz_nr = satz_nr + 1
        If satz_nr > max_satz_nr Then satz_nr = max_satz_nr
        daten_lesen(satz_nr)
    End Sub

#End Region


#Region " Eigentliches lesen einer Zeile "

    Sub daten_lesen(ByVal satz_nr As Double)
        Me.satz_nr = satz_nr                   ' the shown record is the form's position, also for the search
        neuer_datensatz = False
        ' With no rows loaded, there is no grid row to read, so the fields are blanked.
        If max_satz_nr <= 0 Then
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
            ' Converts the 1-based position to a row index; position 0 is raised to row 0.
            Dim satz_nr_index As Object = satz_nr - 1
            If satz_nr_index < 0 Then satz_nr_index = 0
            hp_d_wert_name_1.Text = gg.Rows(satz_nr_index).Cells(0).Value
            hp_d_wert_name_2.Text = gg.Rows(satz_nr_index).Cells(1).Value
            hp_d_wert_strasse.Text = gg.Rows(satz_nr_index).Cells(2).Value
            hp_d_wert_plz.Text = gg.Rows(satz_nr_index).Cells(3).Value
            hp_d_wert_ort.Text = gg.Rows(satz_nr_index).Cells(4).Value
            hp_d_wert_telefon.Text = gg.Rows(satz_nr_index).Cells(5).Value
            hp_d_wert_fax.Text = gg.Rows(satz_nr_index).Cells(6).Value
            hp_d_wert_handy.Text = gg.Rows(satz_nr_index).Cells(7).Value
            hp_d_wert_mail.Text = gg.Rows(satz_nr_index).Cells(8).Value
            hp_d_wert_auto_nr.Text = gg.Rows(satz_nr_index).Cells(9).Value
        End If
    End Sub

#End Region


#Region " Toolbarbutton Back Click "

    Private Sub hp_tool_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_tool_back.Click
        ' Clamped at 1, so Back on the first customer shows it again.
        satz_nr = satz_nr - 1
        If satz_nr < 1 Then satz_nr = 1
        daten_lesen(satz_nr)
    End Sub

#End Region


#Region " Speichern bzw. Update "

    ''' <summary>
    ''' OleDb binds "?" placeholders by position, not name, so the values must be passed in the same
    ''' order as the placeholders in CommandText.
    ''' </summary>
    Private Sub parameter_setzen(ByVal ParamArray werte() As Object)
        cmd.Parameters.Clear()
        For Each wert As Object In werte
            cmd.Parameters.AddWithValue("?", wert)
        Next
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_d_b_save.Click

        If Len(Trim(hp_d_wert_name_1.Text)) = 0 Then
            MsgBox("Erste Zeile des Namen wurde nicht eingeben", MsgBoxStyle.Exclamation, "Fehler")

        Else


            Dim check_update
            Dim x As Integer
            ' neuer_datensatz, set by the Neu button, chooses between inserting a row and updating
            ' the shown one.
            If neuer_datensatz = True Then

                conn.Open()
                ' auto_nr is not supplied; the new row's value is only seen after gitter_laden
                ' reloads the table.
                cmd.CommandText = "insert into kunden (name_1, name_2,strasse,plz,ort,telefon,fax,mobil,email) values ( ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                parameter_setzen(hp_d_wert_name_1.Text, hp_d_wert_name_2.Text, hp_d_wert_strasse.Text, hp_d_wert_plz.Text, hp_d_wert_ort.Text, hp_d_wert_telefon.Text, hp_d_wert_fax.Text, hp_d_wert_handy.Text, hp_d_wert_mail.Text)
                x = cmd.ExecuteNonQuery()
                conn.Close()

            Else

                check_update = "Update Kunden SET "
                check_update = check_update + "name_1 = ?, "
                check_update = check_update + "name_2 = ?, "
                check_update = check_update + "strasse = ?, "
                check_update = check_update + "plz = ?, "
                check_update = check_update + "ort = ?, "
                check_update = check_update + "telefon = ?, "
                check_update = check_update + "fax = ?, "
                check_update = check_update + "mobil = ?, "
                check_update = check_update + "Email = ? "
                ' The row is found by auto_nr, which is read from the hidden text box filled by
                ' daten_lesen and passed last to match this final placeholder.
                check_update = check_update + "where auto_nr = ?"

                cmd.CommandText = check_update
                parameter_setzen(hp_d_wert_name_1.Text, hp_d_wert_name_2.Text, hp_d_wert_strasse.Text, hp_d_wert_plz.Text, hp_d_wert_ort.Text, hp_d_wert_telefon.Text, hp_d_wert_fax.Text, hp_d_wert_handy.Text, hp_d_wert_mail.Text, CLng(hp_d_wert_auto_nr.Text))
                conn.Open()
                x = cmd.ExecuteNonQuery()
                conn.Close()

            End If

            ' When opened for a customer search, the saved fields are copied into hp's hp_6 text
            ' boxes, hp is re-enabled and this form closes.
            If datenbank_aufruf = "kunde suchen" Then

                hp.hp_6_wert_name1.Text = hp_d_wert_name_1.Text
                hp.hp_6_wert_name2.Text = hp_d_wert_name_2.Text
                hp.hp_6_wert_strasse.Text = hp_d_wert_strasse.Text
                hp.hp_6_wert_plz.Text = hp_d_wert_plz.Text
                hp.hp_6_wert_ort.Text = hp_d_wert_ort.Text
                hp.hp_6_wert_tele.Text = hp_d_wert_telefon.Text
                hp.hp_6_wert_fax.Text = hp_d_wert_fax.Text
                hp.hp_6_wert_handy.Text = hp_d_wert_handy.Text
                hp.hp_6_wert_mail.Text = hp_d_wert_mail.Text

                hp.Enabled = True
                hp.Enabled = True

                Me.Close()
            Else
                ' Reloading first makes max_satz_nr include the inserted row before the position
                ' is set to it.
                Call gitter_laden()
                ' A new customer is the last row; the saved row is shown, which ends new-record mode.
                If neuer_datensatz = True Then satz_nr = max_satz_nr
                daten_lesen(satz_nr)
            End If

            hp_tool_neu.Enabled = True
        End If
    End Sub

#End Region


#Region " Toolbar Neu "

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

#End Region


#Region " Toolbar Button: Klick  Suche "

    ''' <summary>
    ''' Sizes and centres hp_kunden_suche over this form and shows it modally. With
    ''' AutoScaleDimensions of 6 by 13 the size stays 470 by 240; a width of 12 would give 940.
    ''' </summary>
    Private Sub hp_tool_suche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_tool_suche.Click

        ' The designed size, scaled as the dialog's controls were where its font is larger (Mono).
        hp_kunden_suche.Width = 470 * hp_kunden_suche.AutoScaleDimensions.Width / 6
        hp_kunden_suche.Height = 240 * hp_kunden_suche.AutoScaleDimensions.Height / 13

        hp_kunden_suche.Top = Me.Top + (Me.Height / 2 - hp_kunden_suche.Height / 2)
        hp_kunden_suche.Left = Me.Left + Me.Width / 2 - hp_kunden_suche.Width / 2

        Dim bash, x

        bash = 0
        x = 0

        hp_kunden_suche.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog

        hp_kunden_suche.MinimizeBox = False
        hp_kunden_suche.MaximizeBox = False
        hp_kunden_suche.ShowInTaskbar = False
        hp_kunden_suche.ShowDialog()

    End Sub

#End Region


#Region " Toolbar Button: Klick  Kill "

    Private Sub hp_tool_kill_Click(sender As System.Object, e As System.EventArgs) Handles hp_tool_kill.Click
        Dim ergebnis
        Dim check_update
        Dim x

        ergebnis = MsgBox("Wollen Sie den angezeigten Kunden wirklich löschen ? ", MsgBoxStyle.YesNo, "Frage")
        If ergebnis = MsgBoxResult.Yes Then
            check_update = "delete from kunden where auto_nr = ?"

            cmd.CommandText = check_update
            ' The customer to delete is identified by the auto_nr of the shown record.
            parameter_setzen(CLng(hp_d_wert_auto_nr.Text))
            conn.Open()
            x = cmd.ExecuteNonQuery()
            conn.Close()
            ' Steps back one position so that, after the reload, a neighbouring customer is shown;
            ' deleting record 5 of 5 shows record 4, and deleting record 1 gives 0, which
            ' daten_lesen reads as row 0.
            satz_nr = satz_nr - 1
            gitter_laden()

            daten_lesen(satz_nr)
        End If

    End Sub

#End Region


#Region " Toolbar Button: Klick  Abbrechen "

    Private Sub hp_d_b_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_d_b_weg.Click

        ' In new-record mode Cancel drops the empty entry and returns to the first customer;
        ' otherwise it re-enables hp and closes the form.
        If neuer_datensatz = True Then
            hp_tool_neu.Enabled = True
            neuer_datensatz = False
            satz_nr = 1
            daten_lesen(satz_nr)
        Else
            hp.Enabled = True
            Me.Close()
        End If
    End Sub

#End Region


#Region " Toolbarbutton Anfang Click "

    Private Sub hp_tool_anfang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_tool_anfang.Click
        satz_nr = 1
        daten_lesen(satz_nr)
    End Sub

#End Region


#Region " Toolbarbutton Ende Click "

    Private Sub hp_tool_ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_tool_ende.Click
        satz_nr = max_satz_nr
        daten_lesen(satz_nr)
    End Sub

#End Region


#Region " Toolbutton Tabelle "

    Private Sub hp_tool_tabelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_tool_tabelle.Click
        gg.Visible = True
        hp_d_gitter_beschreibung.Visible = True


    End Sub

#End Region


#Region " Anpassung Form an die gespeicherten Einstellungen vom letzen Set "

    Private Sub hp_kunden_db_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ReleaseCapture()
    End Sub


    Private Sub hp_kunden_db_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Scale factors compared with the designed size of 630 by 560; a form of 945 by 560 gives
        ' 1.5 across and 1.0 down.
        Dim control_relativ_breite = Me.Width / 630
        Dim control_relativ_hoehe = Me.Height / 560

        Dim searle, font_grose_Faktor

        ' Fonts follow the smaller factor so text fits both ways; in the 945 by 560 example a 10
        ' pt font stays 10 pt.
        If control_relativ_breite > control_relativ_hoehe Then
            searle = 11 * control_relativ_hoehe
            font_grose_Faktor = control_relativ_hoehe
        Else
            searle = 11 * control_relativ_breite
            font_grose_Faktor = control_relativ_breite
        End If


        Dim i
        For i = 1 To 10
            ' Fills posi(1) to posi(10) with 330 to 600 in steps of 30, scaled by the height
            ' factor.
            posi(i) = (300 + i * 30) * control_relativ_hoehe
        Next

        Dim cont As Control

        If WindowState = FormWindowState.Minimized Then
            'erforderliches ereignis falls das Fenster minimiert ist 

        Else
            If form_geladen = "ja" Then
                Dim h, fett
                h = 1
                For Each cont In Me.Controls
                    fett = False
                    If TypeOf cont Is Button Then fett = True
                    If TypeOf cont Is Label Then fett = True
                    If TypeOf cont Is TextBox Then fett = True
                    If TypeOf cont Is CheckBox Then fett = True
                    If TypeOf cont Is PictureBox Then fett = True
                    If fett = True Then
                        ' Each control is placed from its stored design values, not its current
                        ' ones, so repeated resizes do not accumulate rounding.
                        cont.Left = m_Con_pos(h).m_Left * control_relativ_breite
                        cont.Top = m_Con_pos(h).m_Top * control_relativ_hoehe
                        cont.Width = m_Con_pos(h).m_Width * control_relativ_breite
                        cont.Height = m_Con_pos(h).m_Height * control_relativ_hoehe

                        If m_Con_pos(h).m_font_fett = True Then
                            ' The new font is always Arial, keeping only the stored size and bold
                            ' state of the original.
                            cont.Font = New System.Drawing.Font("Arial", m_Con_pos(h).m_Font_hoch * font_grose_Faktor, FontStyle.Bold)
                        Else
                            cont.Font = New System.Drawing.Font("Arial", m_Con_pos(h).m_Font_hoch * font_grose_Faktor, FontStyle.Regular)
                        End If

                    End If
                    h = h + 1
                Next
            End If

            ' The visible name columns grow with the width only, from 305 pixels each at the
            ' designed size.
            gg.Columns.Item(0).Width = 305 * control_relativ_breite
            gg.Columns.Item(1).Width = 305 * control_relativ_breite
        End If
    End Sub
#End Region

    Private Sub gg_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub hp_kunden_db_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Runs on every visibility change, so each time the form is shown or hidden it reloads the
        ' table and returns to the first customer.
        Call gitter_laden()

        satz_nr = 1
        daten_lesen(satz_nr)


    End Sub

#Region " gg "

    Public Sub gitter_laden()
        conn.Open()
        cmd.CommandText = "select * from kunden"
        ' Clears parameters left over from an earlier insert, update or delete, since this query
        ' has no placeholders.
        cmd.Parameters.Clear()
        reader = cmd.ExecuteReader
        gg.Rows.Clear()
        ' The count is rebuilt with the rows, so after any change max_satz_nr equals the number of
        ' rows in gg.
        max_satz_nr = 0
        Dim y As Object
        While reader.Read
            gg.Rows.Add(1)
            y = gg.Rows.Count - 1
            max_satz_nr = max_satz_nr + 1
            ' ToString turns a DBNull field into an empty string, so empty database fields show as
            ' blank text boxes.
            gg.Rows(y).Cells(0).Value = reader.Item("name_1").ToString
            gg.Rows(y).Cells(1).Value = reader.Item("name_2").ToString
            gg.Rows(y).Cells(2).Value = reader.Item("strasse").ToString
            gg.Rows(y).Cells(3).Value = reader.Item("PLZ").ToString
            gg.Rows(y).Cells(4).Value = reader.Item("Ort").ToString
            gg.Rows(y).Cells(5).Value = reader.Item("Telefon").ToString
            gg.Rows(y).Cells(6).Value = reader.Item("Fax").ToString
            gg.Rows(y).Cells(7).Value = reader.Item("Mobil").ToString
            gg.Rows(y).Cells(8).Value = reader.Item("Email").ToString
            ' auto_nr is stored as the raw value; save and delete later read it back from the text
            ' box with CLng.
            gg.Rows(y).Cells(9).Value = reader.Item("auto_nr")
        End While
        conn.Close()
    End Sub


    Private Sub gg_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles gg.DoubleClick
        ' Needs a selected row; the row index plus 1 gives the 1-based position that daten_lesen
        ' expects.
        satz_nr = gg.SelectedRows(0).Index + 1
        daten_lesen(satz_nr)
        gg.Visible = False
        hp_d_gitter_beschreibung.Visible = False
    End Sub

#End Region

End Class
