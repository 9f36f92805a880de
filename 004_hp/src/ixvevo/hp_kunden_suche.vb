Namespace ixvevo
Public Class hp_kunden_suche

    Private Sub kunden_db_suche_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim txt_suche As String
        txt_suche = "Soll genau nach den Begriff gesucht werden  ? " & Chr(13)
        txt_suche = txt_suche & "Ansonsten wird nach den Anfangsbuchstaben gesucht"
        hp_ds_k_suche.Text = txt_suche
        ' A DropDownList has no empty entry, so a column is always chosen.
        hp_ds_l_suchliste.SelectedIndex = 0
    End Sub

    Private Sub hp_ds_b_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        hp_kunden_db.Enabled = True
        Close()
    End Sub

    Private Sub hp_ds_b_suche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_ds_b_suche.Click
        'Prüfen ob was eingegeben wurde 
        Dim suchen As String
        Dim i, j
        Dim suchen_size, idx

        suchen = hp_ds_wert_suche.Text
        ' A blank term is rejected, but the untrimmed term is compared, so its spaces must match
        ' too.
        If Len(Trim(suchen)) = 0 Then
            MsgBox("Bitte geben Sie den Suchbegriff ein", MsgBoxStyle.Exclamation, "Fehler")
            Exit Sub
        End If
        suchen_size = Len(suchen)

        idx = False

        For i = 0 To hp_kunden_db.CustomerGrid.Rows.Count - 1 'Gehe alle Zeilen im DGV druch
            'Lesen den Inhalt der zu untersuchenden Zeile in 
            Dim cells As DataGridViewCellCollection
            Dim such_inhalt As String

            cells = hp_kunden_db.CustomerGrid.Rows.Item(i).Cells
            ' The dropdown position is used as the grid column index, so the item order must match
            ' the column order of CustomerGrid. Both sides are upper-cased, so the match ignores case.
            such_inhalt = UCase((cells.Item(hp_ds_l_suchliste.SelectedIndex).value.ToString).ToString)

            If (hp_ds_k_suche.Checked = False) Then
                If (Len(such_inhalt) > suchen_size) Then
                    ' A prefix search cuts the cell to the term's length. For example, the term
                    ' "me" turns "MEIER" into "ME", which matches.
                    such_inhalt = my_Left(such_inhalt, suchen_size)
                End If
            End If

            'Nun vergleichen wir die Anfangsbuchstaben mit unseren Suchbegriff
            If (such_inhalt = UCase(suchen)) Then
                ' Wenn gefunden dann m holen und Suche beenden tun 
                j = i + 1
                ' daten_lesen is passed the row index plus one, so row 4 is passed as 5.
                hp_kunden_db.daten_lesen(j)
                idx = True
                Me.Visible = False
                hp_kunden_db.Enabled = True
                Exit For
            End If
        Next

        If (idx = False) Then
            MsgBox("Der Suchbegriff konnte nicht gefunden werden.", MsgBoxStyle.Exclamation, "Fehler")
        End If

    End Sub

    Private Sub hp_kunden_suche_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        'Lossen vom Titelbalken
        ReleaseCapture()
    End Sub

    Private Sub hp_kunden_suche_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

    End Sub
End Class
End Namespace
