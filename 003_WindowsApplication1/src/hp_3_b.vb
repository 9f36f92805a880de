Option Compare Text

Public Class hp_3_b

    ' die zuletzt erzeugte Schrift der Buttons
    Private schrift_alt As Font

    Private Sub hp_3_b_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Dim System_Rabatte_lesen_b As String

        System_Rabatte_lesen_b = my_ini_lesen("grund.dat", "rabatte", "buttonfarbe")


        Dim Button As Object
        ' Only direct children of the form are checked; menu items are not Buttons and stay
        ' unchanged. The members are reached through late binding on Object.
        For Each Button In Me.Controls
            If TypeOf Button Is Button Then
                ' Only "JA" turns on the flat style. Any other value, including an empty one,
                ' gives standard buttons.
                If UCase(System_Rabatte_lesen_b) = "JA" Then
                    ' die Formen bekommen
                    Button.FlatStyle = FlatStyle.Flat
                    Button.FlatAppearance.BorderColor = farbe_system
                    Button.FlatAppearance.BorderSize = 3
                    Button.FlatAppearance.CheckedBackColor = farbe_system
                    Button.FlatAppearance.MouseDownBackColor = farbe_system
                    Button.FlatAppearance.MouseOverBackColor = farbe_system
                Else
                    Button.FlatStyle = FlatStyle.Standard
                End If

            End If
        Next


    End Sub

    ''' <summary>
    ''' End stops the whole program, so closing this step quits the configurator.
    ''' </summary>
    Private Sub hp_3_b_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    Private Sub hp_3_b_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub


    ''' <summary>
    ''' Setting Height or Width here raises Resize again. The window never gets smaller than 640 x
    ''' 480.
    ''' </summary>
    Private Sub hp_3_b_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Größe vor der Darstellung anpassen
        '************************************

        ' A minimized window is neither held at its minimum size nor laid out.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        ' min Höhe einstellen
        If Me.Height < 480 Then Me.Height = 480

        Dim prozent_quer
        Dim prozent_hoch
        Dim prozent_feinschrift

        ' min Breite einstellen
        If Me.Width < 640 Then Me.Width = 640

        ' Prozent Funktion
        prozent_quer = Me.Width / global_form_breit
        prozent_hoch = Me.Height / global_form_hoch

        ' die kleinere Prozentzahl nehmen
        If prozent_quer > prozent_hoch Then
            ' The smaller factor keeps the text inside the scaled buttons. For example, a factor
            ' of 0.5 gives 11 * 0.5 = 5.5, and Int truncates that to 5 pt.
            prozent_feinschrift = 11 * prozent_hoch
        Else
            prozent_feinschrift = 11 * prozent_quer
        End If
        ' die Schrift muss ein Integer Wert sein
        Dim schrift_mittel_normal As New Font("Arial", Int(prozent_feinschrift), FontStyle.Bold)


        ' die Bilder skalieren
        ' die Position und die Größe der Bilder anpassen 
        hp_3_b_bild_1.Top = 106 * prozent_hoch
        ' The numbers are layout values at base size. Each Double result is converted to Integer
        ' when it is assigned.
        hp_3_b_bild_1.Left = 55 * prozent_quer
        hp_3_b_bild_1.Width = 350 * prozent_quer
        hp_3_b_bild_1.Height = 413 * prozent_hoch

        hp_3_b_bild_2.Top = 106 * prozent_hoch
        hp_3_b_bild_2.Left = 474 * prozent_quer
        hp_3_b_bild_2.Width = 350 * prozent_quer
        hp_3_b_bild_2.Height = 413 * prozent_hoch

        ' die Buttons 1 und 2 skalieren
        ' die Position und die Größe des Buttons anpassen 
        hp_3_b_b_1.Top = 543 * prozent_hoch
        hp_3_b_b_1.Left = 55 * prozent_quer
        hp_3_b_b_1.Width = 350 * prozent_quer
        hp_3_b_b_1.Height = 42 * prozent_hoch
        hp_3_b_b_1.Font = schrift_mittel_normal

        hp_3_b_b_2.Top = 543 * prozent_hoch
        hp_3_b_b_2.Left = 474 * prozent_quer
        hp_3_b_b_2.Width = 350 * prozent_quer
        hp_3_b_b_2.Height = 42 * prozent_hoch
        hp_3_b_b_2.Font = schrift_mittel_normal

        ' den Button weg skalieren
        hp_3_b_b_weg.Top = 619 * prozent_hoch
        hp_3_b_b_weg.Left = 474 * prozent_quer
        hp_3_b_b_weg.Width = 350 * prozent_quer
        hp_3_b_b_weg.Height = 42 * prozent_hoch
        hp_3_b_b_weg.Font = schrift_mittel_normal

        ' die vorherige Schrift freigeben
        If schrift_alt IsNot Nothing Then schrift_alt.Dispose()
        schrift_alt = schrift_mittel_normal

    End Sub


    Private Sub hp_3_b_b_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_3_b_b_weg.Click

        ' VisibleChanged here reacts only to "vor" and "zurück", so the "_b" values leave this
        ' form's position alone.
        form_bewegen = "zurück_b"
        Me.Visible = False
        hp_2.Visible = True

    End Sub

    Private Sub hp_3_b_b_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_3_b_b_1.Click

        form_bewegen = "vor_b"

        ' die bauart bestimmen
        ' die Bodenmontage bestimmen
        bauart = "durch_dach"
        bodenmontage = "nein"

        ' die alten Werte löschen
        hp_4.hp_4_wert_h1.Text = "" ' die Höhe 1 löschen
        hp_4.hp_4_wert_h2.Text = "" ' die Höhe 2 löschen
        hp_4.hp_4_wert_boden.Text = "" ' die Höhe von boden löschen

        ' die dropdownboxen auf neutrale Werte stellen
        hp_4.hp_4_l_wandabstand.SelectedIndex = 0
        hp_4.hp_4_l_dach.SelectedIndex = 0
        hp_4.hp_4_l_du.SelectedIndex = 0
        hp_4.hp_4_l_haus.SelectedIndex = 0
        hp_4.hp_4_l_re.SelectedIndex = 0
        hp_4.hp_4_l_system.SelectedIndex = 0
        hp_4.hp_4_l_versatz.SelectedIndex = 0


        ' die Kill vorbereiten
        form_anzeige_kill = "neu"

        ' All state is set before hp_4 becomes visible, so its visibility handlers already see the
        ' new values.
        Me.Visible = False
        hp_4.Visible = True


    End Sub

    Private Sub hp_3_b_b_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_3_b_b_2.Click

        form_bewegen = "vor_b"

        ' die bauart bestimmen
        ' die Bodenmontage bestimmen
        bauart = "durch_dach"
        bodenmontage = "ja"

        ' die alten Werte löschen
        hp_4.hp_4_wert_h1.Text = "" ' die Höhe 1 löschen
        hp_4.hp_4_wert_h2.Text = "" ' die Höhe 2 löschen
        hp_4.hp_4_wert_boden.Text = "" ' die Höhe von boden löschen

        ' die dropdownboxen auf neutrale Werte stellen
        hp_4.hp_4_l_wandabstand.SelectedIndex = 0
        hp_4.hp_4_l_dach.SelectedIndex = 0
        hp_4.hp_4_l_du.SelectedIndex = 0
        hp_4.hp_4_l_haus.SelectedIndex = 0
        hp_4.hp_4_l_re.SelectedIndex = 0
        hp_4.hp_4_l_system.SelectedIndex = 0
        hp_4.hp_4_l_versatz.SelectedIndex = 0


        ' die Kill vorbereiten
        form_anzeige_kill = "neu"

        Me.Visible = False
        hp_4.Visible = True

    End Sub

    Private Sub hp_3_b_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' die Form nach vorne verschieben
        If form_bewegen = "vor" Then
            Me.WindowState = hp_2.WindowState
            Me.Top = hp_2.Top
            Me.Left = hp_2.Left
            Me.Height = hp_2.Height
            Me.Width = hp_2.Width
        End If

        ' die Form zurücksetzen
        If form_bewegen = "zurück" Then
            Me.WindowState = hp_4.WindowState
            Me.Top = hp_4.Top
            Me.Left = hp_4.Left
            Me.Height = hp_4.Height
            Me.Width = hp_4.Width
        End If

    End Sub

    Private Sub hp_menu_grundeinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_menu_grundeinstellungen.Click


        ' die Form verstecken
        hp_grund.Visible = False

        Dim prozent_form_breit_grund, prozent_form_hoch_grund

        ' The dialog scales against a base of 940 x 720. For example, a window 1880 wide gives a
        ' factor of 2 and a dialog 1380 wide.
        prozent_form_breit_grund = Me.Width / 940
        prozent_form_hoch_grund = Me.Height / 720

        ' die Grunddaten des Programmes aus der Datei grund.dat einlesen
        hp_grund.hp_grund_einstellungen_lesen()

        ' die grundeinstellungen noch mal nach ihrer Größe anpassen
        hp_grund.Width = 690 * prozent_form_breit_grund
        hp_grund.Height = 630 * prozent_form_hoch_grund

        ' das Formular Grundeinstellungen genau in die Mitte setzen höhe und Breite ermitteln
        hp_grund.Top = Me.Top + (Me.Height / 2 - hp_grund.Height / 2) ' die Mitte des Formulars ermitteln
        hp_grund.Left = Me.Left + Me.Width / 2 - hp_grund.Width / 2

        ' die Grundeinstellungen aufrufen
        hp_grund.ShowDialog()


    End Sub

    Private Sub hp_1_menu_ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_1_menu_ende.Click
        End
    End Sub
End Class
