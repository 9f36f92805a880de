''' <summary>
''' Asks for a user short code and trims it. A non-empty entry goes to my_ini_schreiben under
''' grund.dat, section Benutzer, key Kurzzeichen, and the form is hidden. Empty or blank input shows
''' a message instead.
''' </summary>
Public Class hp_kurzzeichen

    Private Sub hp_b_kurzzeichen_Click(sender As System.Object, e As System.EventArgs) Handles hp_b_kurzzeichen.Click
        Dim eingabe As String
        Dim nachricht
        eingabe = Trim(hp_e_kurzzeichen.Text)
        If Len(eingabe) > 0 Then
            ' in die grund.dat Datei zurück
            my_ini_schreiben("grund.dat", "Benutzer", "Kurzzeichen", eingabe)
            Me.Visible = False
        Else
            nachricht = "Die Eingabe eines Kurzzeichen ist erforderlich !"
            MsgBox(nachricht)
        End If
    End Sub
End Class
