' Provides a search dialog over the "preise" table of an Access database stored next to the
' executable, and adds the chosen part to the shared teile array. Typing in the search box
' re-queries the table and binds the results to gg_db. Clicking a grid row enables the OK button.
' OK either reactivates an existing slot with a zero quantity or appends new entries after
' anz_teile, then updates hp. The OK button is disabled again after every search or successful
' add, so a row must be clicked before each add.
Imports System.IO
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Data.OleDb
Public Class hp_db_suche
    ''' <summary>
    ''' The database file is resolved relative to the application folder, so it must sit beside the
    ''' executable.
    ''' </summary>
    Dim dbpath As String = Path.Combine(Application.StartupPath, "preise_luft.mdb")
    ''' <summary>
    ''' One connection is shared by both queries; each handler opens it and closes it in a Finally
    ''' block.
    ''' </summary>
    Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Jet OLEDB:Database Password=<DB_PASSWORD> ; Data Source=" + dbpath + ";")
    ' Connection wird vorbereitet
    Private Sub hp_db_suche_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub hp_db_e_suche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_db_e_suche.Click
        hp_db_suche_a_OK.Visible = False
        hp_db_suche_b_ok.Enabled = False

    End Sub

    ''' <summary>
    ''' Any change to the search text hides the success label and disables OK, so a stale grid
    ''' selection cannot be added.
    ''' </summary>
    Private Sub hp_db_e_suche_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_db_e_suche.TextChanged
        hp_db_suche_a_OK.Visible = False
        hp_db_suche_b_ok.Enabled = False
        Dim cmd As OleDbCommand
        Dim cmdbuilder As OleDbCommandBuilder
        Dim adapter As OleDbDataAdapter
        Dim dset As DataSet
        Dim table As DataTable
        Dim row As DataRow
        Dim b As Object

        Dim suche As String
        Dim sql_txt As String

        suche = hp_db_e_suche.Text
        sql_txt = ""
        ' If both options are checked, the Bezeichnung_1 query replaces the art_nr query because
        ' it is assigned later; only rows with a positive 2014 price are listed.
        If hp_db_such_p_art.Checked = True Then
            sql_txt = "SELECT *  " _
            + "FROM preise where preise_2014 > 0 and art_nr Like ? " _
            + "order by sort_nr"
        End If
        If hp_db_such_p_bez.Checked = True Then
            sql_txt = "SELECT *  " _
                   + "FROM preise where preise_2014 > 0 and Bezeichnung_1 Like ? " _
                   + "order by sort_nr"
        End If
        cmd = New OleDbCommand(sql_txt, conn)
        ' OleDb binds the ? placeholder by position, not by name. Wrapping the text in % makes it
        ' a contains-match, so typing "ab" sends "%ab%".
        cmd.Parameters.AddWithValue("@suche", "%" + suche + "%")
        adapter = New OleDbDataAdapter(cmd)
        dset = New DataSet
        cmdbuilder = New OleDbCommandBuilder(adapter)
        conn.Open()
        Try
            dset.Clear()
            adapter.Fill(dset, "preise")
            table = dset.Tables("Preise")
            ' AutoGenerateColumns is off, so only the columns already defined on gg_db are shown;
            ' the read in the OK handler assumes cell 0 holds the article number.
            gg_db.AutoGenerateColumns = False
            gg_db.DataSource = table
        Finally
            conn.Close()
        End Try

    End Sub

    Private Sub hp_db_suche_b_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_db_suche_b_weg.Click
        Me.Close()
    End Sub

    Private Sub hp_db_suche_b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_db_suche_b_ok.Click
        Dim zeile_nr As Object
        Dim i As Object
        Dim error_txt As Object
        Dim ok As Object
        Dim zeile_art_nr As String
        Dim cmd As OleDbCommand
        Dim adapter As OleDbDataAdapter
        Dim dset As DataSet
        Dim table As DataTable
        Dim row As DataRow
        Dim b As Object
        Dim id As Object

        Dim suche As String
        Dim sql_txt As String
        Dim old_anz_teile As Object
        Dim preis As Object
        Dim zeile_art_nr2 As String


        ' A missing current cell becomes -1 so that both "no selection" cases reach the same error
        ' message.
        If gg_db.CurrentCell Is Nothing Then
            zeile_nr = -1
        Else
            zeile_nr = gg_db.CurrentCell.RowIndex
        End If
        If zeile_nr < 0 Then
            error_txt = "Bitte wählen Sie das Bauteil in der Liste aus"
            MsgBox(error_txt, 16, "Fehlerhafte Eingaben")
            Exit Sub
        End If
        zeile_art_nr = gg_db.Rows(zeile_nr).Cells(0).Value
        ok = False
        ' Walks the 1-based used range of teile. A match with quantity 0 is reused in place; a
        ' match with a nonzero quantity is rejected further down.
        For i = 1 To anz_teile Step 1 'zuerst ob nicht schon im angebot
            If teile(i).artikel_nr = zeile_art_nr Then
                If teile(i).anzahl = 0 Then
                    ' Val reads the leading number in the quantity box and returns 0 for an empty
                    ' box.
                    teile(i).anzahl = Val(hp_db_suche_e_anzahl.Text)
                    hp_db_suche_a_OK.Visible = True
                    Exit Sub

                Else
                    ok = True
                End If

            End If
        Next

        If ok = True Then
            error_txt = "Das Bauteil ist bereits im Angebot enthalten"
            MsgBox(error_txt, 16, "Fehlerhafte Eingaben")
            Exit Sub
        End If
        sql_txt = ""
        ' Reloads the whole priced table and matches the article number in memory, using an exact
        ' comparison on the trimmed Art_Nr.
        sql_txt = "SELECT * FROM preise where preise_2014 > 0  order by sort_nr"
        cmd = New OleDbCommand(sql_txt, conn)
        adapter = New OleDbDataAdapter(cmd)
        dset = New DataSet
        conn.Open()
        Try
            dset.Clear()
            adapter.Fill(dset, "preise")
            table = dset.Tables("Preise")
            ' New parts are appended after the current last slot. If several rows share the
            ' article number, each one is appended, and i ends on the last one written.
            i = anz_teile
            preis = 0

            For Each row In table.Rows
                If (DBNull.Value.Equals(row("Preise_2014"))) Then
                    preis = 0
                Else
                    preis = row("Preise_2014")
                End If
                If (DBNull.Value.Equals(row("Art_Nr"))) Then
                    zeile_art_nr2 = ""
                Else
                    zeile_art_nr2 = Trim(row("Art_Nr"))
                End If
                If zeile_art_nr = zeile_art_nr2 Then
                    i = i + 1
                    id = row("id")
                    If (DBNull.Value.Equals(row("Art_Nr"))) Then
                        teile(i).artikel_nr = ""
                    Else
                        teile(i).artikel_nr = Trim(row("Art_Nr"))
                    End If
                    ' Stored article numbers are uppercased, while the duplicate check at the top
                    ' compares them as they are.
                    teile(i).artikel_nr = UCase(teile(i).artikel_nr)
                    If (DBNull.Value.Equals(row("bezeichnung_1"))) Then
                        teile(i).bezeichung_1 = ""
                    Else
                        teile(i).bezeichung_1 = Trim(row("bezeichnung_1"))
                    End If
                    If (DBNull.Value.Equals(row("bezeichnung_2"))) Then
                        teile(i).bezeichung_2 = ""
                    Else
                        teile(i).bezeichung_2 = Trim(row("bezeichnung_2"))
                    End If
                    If (DBNull.Value.Equals(row("bezeichnung_3"))) Then
                        teile(i).bezeichung_3 = ""
                    Else
                        teile(i).bezeichung_3 = Trim(row("bezeichnung_3"))
                    End If
                    If (DBNull.Value.Equals(row("bezeichnung_4"))) Then
                        teile(i).bezeichung_4 = ""
                    Else
                        teile(i).bezeichung_4 = Trim(row("bezeichnung_4"))
                    End If
                    If (DBNull.Value.Equals(row("bild"))) Then
                        teile(i).bild = ""
                    Else
                        teile(i).bild = Trim(row("bild"))
                    End If
                    ' An empty picture name is replaced by the marker "nicht_da" so later code
                    ' always receives a non-empty value.
                    If teile(i).bild = "" Then
                        teile(i).bild = "nicht_da"
                    End If


                    teile(i).e_preis = preis
                    ' Trim removes only the outer spaces, so empty middle parts leave double
                    ' spaces: "A","","C","" gives "A  C".
                    teile(i).bezeichung = (Trim(teile(i).bezeichung_1 + " " + teile(i).bezeichung_2 + " " + teile(i).bezeichung_3 + " " + teile(i).bezeichung_4))
                    teile(i).anzahl = Val(hp_db_suche_e_anzahl.Text)
                    teile(i).pos_nr = hp_db_suche_a_pos_nr.Text

                End If


            Next


        Finally
            conn.Close()
        End Try
        ' This is skipped if the query throws, so anz_teile changes only after a completed pass;
        ' with no matching row, i is still the old count.
        anz_teile = i
        hp_db_suche_a_OK.Visible = True
        hp_db_suche_b_ok.Enabled = False
        hp.in_gitter("neu")


        ' Moves the current cell to the fifth column of the last row of hp.gg.
        Dim sanz_zeile As Object = hp.gg.RowCount  'sanz_zeile ist jetz Anzahl der Zeilen
        hp.gg.CurrentCell = hp.gg(4, sanz_zeile - 1)

    End Sub

    Private Sub hp_db_suche_e_anzahl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_db_suche_e_anzahl.KeyPress

        Dim ss As String
        Dim aktions
        Dim s As Object
        Dim caseflag As Object
        ss = hp_db_suche_e_anzahl.Text
        s = Convert.ToString(e.KeyChar)

        ' Digits and backspace pass through unchanged.
        Select Case s

            Case "0" To "9", Chr(Keys.Back)
                caseflag = True

            Case Else
                caseflag = False

        End Select

        If caseflag Then Exit Sub

        ' Every other key, including comma and period, is replaced by Chr(0), which suppresses it
        ' and keeps the quantity a whole number.
        Select Case s
            Case ","
                e.KeyChar = Convert.ToChar(0)
            Case "."
                e.KeyChar = Convert.ToChar(0)

            Case Else
                e.KeyChar = Convert.ToChar(0)

        End Select

    End Sub

    Private Sub hp_db_suche_e_anzahl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_db_suche_e_anzahl.TextChanged

    End Sub

    ''' <summary>
    ''' Selecting a result row re-enables OK and hides the previous success label.
    ''' </summary>
    Private Sub gg_db_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gg_db.CellContentClick
        hp_db_suche_a_OK.Visible = False
        hp_db_suche_b_ok.Enabled = True
    End Sub

    Private Sub gg_db_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gg_db.Click
        hp_db_suche_a_OK.Visible = False
        hp_db_suche_b_ok.Enabled = True
    End Sub
End Class
