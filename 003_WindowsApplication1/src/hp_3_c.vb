' Shows a choice between two mounting variants. Both set the shared bauart to "an_dach_vorbei",
' differ only in bodenmontage, clear hp_4's inputs and hand over to hp_4, while the back button
' returns to hp_2. The forms pass control by toggling visibility, with the shared form_bewegen
' telling VisibleChanged which neighbour's window state and bounds to copy. Resize scales every
' control from a fixed base layout and swaps in a new button font. Option Compare Text makes all
' string comparisons here case-insensitive.
Option Compare Text
Public Class hp_3_c

    ' die zuletzt erzeugte Schrift der Buttons
    Private schrift_alt As Font

    Private Sub hp_3_c_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Runs on every activation, so a changed button-colour setting applies the next time the
        ' form is activated. Only top-level controls in Me.Controls are visited, and the
        ' late-bound member calls on the Object variable work only because strict typing is off.
        Dim button_farbe As String = my_ini_lesen("grund.dat", "rabatte", "buttonfarbe")
        Dim steuer As Object
        For Each steuer In Me.Controls
            If TypeOf (steuer) Is Button Then
                If UCase(button_farbe) = "JA" Then
                    steuer.FlatStyle = FlatStyle.Flat
                    steuer.FlatAppearance.BorderColor = farbe_system
                    steuer.FlatAppearance.BorderSize = 3
                    steuer.FlatAppearance.CheckedBackColor = farbe_system
                    steuer.FlatAppearance.MouseDownBackColor = farbe_system
                    steuer.FlatAppearance.MouseOverBackColor = farbe_system
                Else
                    steuer.FlatStyle = FlatStyle.Standard
                End If
            End If
        Next steuer

    End Sub

    ''' <summary>
    ''' End stops the whole application, not just this form.
    ''' </summary>
    Private Sub hp_3_c_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    Private Sub hp_3_c_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    Private Sub hp_3_c_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' A minimized window is neither held at its minimum size nor laid out.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        ' Assigning Height or Width here raises Resize again; the second pass finds the size valid
        ' and lays out normally.
        If Me.Height < 480 Then Me.Height = 480
        If Me.Width < 640 Then Me.Width = 640
        Dim korrektur_zahl As Object
        ' Positions below are base-layout pixels times these factors. A window twice the base
        ' width and 1.5 times its height gives faktor_breit 2 and faktor_hoch 1.5.
        Dim faktor_breit As Object = Me.Width / global_form_breit
        Dim faktor_hoch As Object = Me.Height / global_form_hoch

        ' The smaller factor sets the font, so text fits both ways. In the example above, 11 × 1.5
        ' = 16.5, and Int truncates this to a 16 pt font.
        If faktor_breit > faktor_hoch Then
            korrektur_zahl = 11 * faktor_hoch
        Else
            korrektur_zahl = 11 * faktor_breit
        End If

        Dim myFont As New Font("Arial", Int(korrektur_zahl), FontStyle.Bold)

        Me.hp_3_c_bild_1.Top = 106 * faktor_hoch
        Me.hp_3_c_bild_1.Left = 55 * faktor_breit
        Me.hp_3_c_bild_1.Width = 350 * faktor_breit
        Me.hp_3_c_bild_1.Height = 413 * faktor_hoch

        Me.hp_3_c_bild_2.Top = 106 * faktor_hoch
        Me.hp_3_c_bild_2.Left = 474 * faktor_breit
        Me.hp_3_c_bild_2.Width = 350 * faktor_breit
        Me.hp_3_c_bild_2.Height = 413 * faktor_hoch

        Me.hp_3_c_b_1.Top = 543 * faktor_hoch
        Me.hp_3_c_b_1.Left = 55 * faktor_breit
        Me.hp_3_c_b_1.Width = 350 * faktor_breit
        Me.hp_3_c_b_1.Height = 42 * faktor_hoch
        Me.hp_3_c_b_1.Font = myFont

        Me.hp_3_c_b_2.Top = 543 * faktor_hoch
        Me.hp_3_c_b_2.Left = 474 * faktor_breit
        Me.hp_3_c_b_2.Width = 350 * faktor_breit
        Me.hp_3_c_b_2.Height = 42 * faktor_hoch
        Me.hp_3_c_b_2.Font = myFont

        Me.hp_3_c_b_weg.Top = 619 * faktor_hoch
        Me.hp_3_c_b_weg.Left = 474 * faktor_breit
        Me.hp_3_c_b_weg.Width = 350 * faktor_breit
        Me.hp_3_c_b_weg.Height = 42 * faktor_hoch
        Me.hp_3_c_b_weg.Font = myFont
        ' die vorherige Schrift freigeben
        If schrift_alt IsNot Nothing Then schrift_alt.Dispose()
        ' Kept so the next resize can dispose this font once the buttons have switched to its
        ' successor.
        schrift_alt = myFont

    End Sub

    Private Sub hp_3_c_b_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_3_c_b_weg.Click
        ' Set before the visibility changes so handlers reacting to visibility see the direction.
        form_bewegen = "zurück_c"
        Me.Visible = False
        hp_2.Visible = True
    End Sub


    Private Sub hp_3_c_b_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_3_c_b_1.Click
        ' Clears hp_4's entries and selections so a previous run does not carry over.
        ' SelectedIndex 0 requires each list to hold at least one item.
        form_bewegen = "vor_c" : bauart = "an_dach_vorbei" : bodenmontage = "nein"
        hp_4.hp_4_wert_h1.Text = "" : hp_4.hp_4_wert_h2.Text = "" : hp_4.hp_4_wert_boden.Text = ""
        hp_4.hp_4_l_wandabstand.SelectedIndex = 0
        hp_4.hp_4_l_dach.SelectedIndex = 0
        hp_4.hp_4_l_du.SelectedIndex = 0
        hp_4.hp_4_l_haus.SelectedIndex = 0
        hp_4.hp_4_l_re.SelectedIndex = 0
        hp_4.hp_4_l_system.SelectedIndex = 0
        hp_4.hp_4_l_versatz.SelectedIndex = 0
        form_anzeige_kill = "neu"
        Me.Visible = False
        hp_4.Visible = True
    End Sub

    Private Sub hp_3_c_b_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_3_c_b_2.Click
        ' Identical to the first button except bodenmontage is "ja".
        form_bewegen = "vor_c" : bauart = "an_dach_vorbei" : bodenmontage = "ja"
        hp_4.hp_4_wert_h1.Text = "" : hp_4.hp_4_wert_h2.Text = "" : hp_4.hp_4_wert_boden.Text = ""
        hp_4.hp_4_l_wandabstand.SelectedIndex = 0
        hp_4.hp_4_l_dach.SelectedIndex = 0
        hp_4.hp_4_l_du.SelectedIndex = 0
        hp_4.hp_4_l_haus.SelectedIndex = 0
        hp_4.hp_4_l_re.SelectedIndex = 0
        hp_4.hp_4_l_system.SelectedIndex = 0
        hp_4.hp_4_l_versatz.SelectedIndex = 0
        form_anzeige_kill = "neu"
        Me.Visible = False
        hp_4.Visible = True
    End Sub

    Private Sub hp_3_c_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Bounds are copied only when form_bewegen is exactly "vor" or "zurück", ignoring case.
        ' Any other value leaves this form where it was.
        If form_bewegen = "vor" Then
            Me.WindowState = hp_2.WindowState
            Me.Top = hp_2.Top : Me.Left = hp_2.Left : Me.Height = hp_2.Height : Me.Width = hp_2.Width
        End If
        If form_bewegen = "zurück" Then
            Me.WindowState = hp_4.WindowState
            Me.Top = hp_4.Top : Me.Left = hp_4.Left : Me.Height = hp_4.Height : Me.Width = hp_4.Width
        End If
    End Sub

    Private Sub hp_1_menu_ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_1_menu_ende.Click
        End
    End Sub

    Private Sub hp_menu_grundeinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_menu_grundeinstellungen.Click
        ' Hidden first because ShowDialog cannot be called on a form that is already visible.
        hp_grund.Visible = False
        ' Uses a fixed 940 × 720 base rather than the global one. A form 1880 wide gives factor 2,
        ' a dialog width of 1380 and a left edge 940 − 690 = 250 pixels right of this form's left
        ' edge.
        Dim faktor_breit As Object = Me.Width / 940
        Dim faktor_hoch As Object = Me.Height / 720
        ' Reloads the stored settings so the dialog opens with current values.
        hp_grund.hp_grund_einstellungen_lesen()
        hp_grund.Width = 690 * faktor_breit
        hp_grund.Height = 630 * faktor_hoch
        hp_grund.Top = Me.Top + (Me.Height / 2 - hp_grund.Height / 2)
        hp_grund.Left = Me.Left + Me.Width / 2 - hp_grund.Width / 2
        hp_grund.ShowDialog()
    End Sub

    Private Sub NeuesAngebotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuesAngebotToolStripMenuItem.Click
        Dim antwort
        Dim mein_text As String = "Damit verlieren Sie alle eingebenen Daten" + vbCr + vbCr + "Sind sie Sicher ?"
        ' Only Yes hides this form and starts a new offer via hp_1; No changes nothing.
        antwort = MsgBox(mein_text, MsgBoxStyle.YesNo, "Frage")
        If antwort = vbYes Then
            Me.Visible = False
            Call hp_1.neues_angebot()
        End If
    End Sub
End Class
