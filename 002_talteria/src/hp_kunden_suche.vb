''' <summary>
''' Searches the rows of hp_kunden_db.gg in the column chosen in hp_ds_l_suchliste, without regard
''' to case, by exact text or by prefix. On the first match it passes the one-based row number to
''' hp_kunden_db.daten_lesen, hides itself and re-enables hp_kunden_db; the cancel button also
''' re-enables it before closing.
''' </summary>
Public Class hp_kunden_suche
    Private Sub kunden_db_suche_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim s As String
        s = "Soll genau nach den Begriff gesucht werden  ? " & Chr(13)
        s = s & "Ansonsten wird nach den Anfangsbuchstaben gesucht"
        hp_ds_k_suche.Text = s
        ' Selecting the first entry gives a valid column index, because SelectedIndex is later
        ' used directly as the cell index.
        hp_ds_l_suchliste.SelectedIndex = 0

    End Sub

    Private Sub hp_ds_b_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_ds_b_weg.Click
        hp_kunden_db.Enabled = True
        Me.Close()
    End Sub

    Private Sub hp_ds_b_suche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_ds_b_suche.Click
        Dim suchfeld As String
        Dim i, len_f As Object
        Dim gefunden As Object
        Dim feld_index As Object

        suchfeld = hp_ds_wert_suche.Text

        ' Input made only of spaces is rejected, but the untrimmed text is what gets compared.
        If Len(Trim(suchfeld)) = 0 Then
            MsgBox("Bitte geben Sie den Suchbegriff ein", vbExclamation, "Fehler")
        Else
            len_f = Len(suchfeld)
            gefunden = False
            feld_index = hp_ds_l_suchliste.SelectedIndex
            ' The loop runs over every row, from the first through the last.
            For i = 0 To hp_kunden_db.gg.Rows.Count - 1
                Dim such_in_array As String
                such_in_array = UCase(hp_kunden_db.gg.Rows(i).Cells.Item(feld_index).value.ToString)
                If Not (hp_ds_k_suche.Checked()) Then
                    ' In prefix mode, a longer cell is cut to the search length, so "MUELLER"
                    ' searched with "mue" becomes "MUE" and matches.
                    If Len(such_in_array) > len_f Then
                        such_in_array = my_Left(such_in_array, len_f)
                    End If
                End If
                If such_in_array = UCase(suchfeld) Then
                    Dim abstand As Object
                    ' Row index i is zero-based, so the third row (i = 2) is passed as 3.
                    abstand = i + 1
                    hp_kunden_db.daten_lesen(abstand)
                    gefunden = True
                    Me.Visible = False
                    hp_kunden_db.Enabled = True
                    Exit For
                End If
            Next
            If gefunden = False Then
                MsgBox("Der Suchbegriff konnte nicht gefunden werden.", vbExclamation, "Fehler")
            End If

        End If
    End Sub

    Private Sub hp_kunden_suche_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ReleaseCapture()
    End Sub

    Private Sub hp_kunden_suche_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

    End Sub
End Class
