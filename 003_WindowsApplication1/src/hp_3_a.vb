' Second screen after hp_2 in a form sequence: two buttons pick between two variants and send the
' user on to hp_4 with its inputs reset, and a third button returns to hp_2. Navigation works
' through shared globals (form_bewegen, bauart, bodenmontage) and by toggling Visible on the form
' instances, not by opening new windows. Resize scales every control from a 940x720 design layout,
' and Activated restyles the buttons from a setting. Option Compare Text makes every string
' comparison in this file case-insensitive.
Option Compare Text
Public Class hp_3_a

    ' die zuletzt erzeugte Schrift der Buttons
    Private schrift_alt As Font

    Private Sub hp_3_a_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim button_farbe As String
        ' When the setting equals "ja" (case ignored), the buttons get a flat style with a 3-pixel
        ' border in farbe_system. Any other value restores the standard style.
        button_farbe = my_ini_lesen("grund.dat", "rabatte", "buttonfarbe")
        Dim o_ctr As Object
        ' Controls are handled as Object, so the FlatStyle and FlatAppearance calls are
        ' late-bound; only direct children of the form are visited.
        For Each o_ctr In Me.Controls
            If TypeOf o_ctr Is Button Then
                If UCase(button_farbe) = "JA" Then
                    o_ctr.FlatStyle = FlatStyle.Flat
                    o_ctr.FlatAppearance.BorderColor = farbe_system
                    o_ctr.FlatAppearance.BorderSize = 3
                    o_ctr.FlatAppearance.CheckedBackColor = farbe_system
                    o_ctr.FlatAppearance.MouseDownBackColor = farbe_system
                    o_ctr.FlatAppearance.MouseOverBackColor = farbe_system
                Else
                    o_ctr.FlatStyle = FlatStyle.Standard
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' End stops the whole application, not just this form.
    ''' </summary>
    Private Sub hp_3_a_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    Private Sub hp_3_a_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' A minimized window is neither held at its minimum size nor laid out.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        ' Enforces a minimum size of 640x480, which also keeps the computed font size at 7 or
        ' more.
        If Me.Height < 480 Then Me.Height = 480
        If Me.Width < 640 Then Me.Width = 640
        Dim s_breit, s_hoch As Object
        ' Scale factors against the 940x720 design. Example: at 1880x720, s_breit = 2 and s_hoch =
        ' 1, so the smaller factor gives s_bild = 11 and Int gives an 11-point font.
        s_breit = Me.Width / 940
        s_hoch = Me.Height / 720
        Dim s_bild As Object
        If s_breit > s_hoch Then
            s_bild = 11 * s_hoch
        Else
            s_bild = 11 * s_breit
        End If
        Dim font_arial As New Font("Arial", Int(s_bild), FontStyle.Bold)
        ' Each design coordinate is multiplied by its axis factor. At height 1440, Top 106 becomes
        ' 212.
        hp_3_a_bild_1.Top = 106 * s_hoch
        hp_3_a_bild_1.Left = 55 * s_breit
        hp_3_a_bild_1.Width = 350 * s_breit
        hp_3_a_bild_1.Height = 413 * s_hoch
        hp_3_a_bild_2.Top = 106 * s_hoch
        hp_3_a_bild_2.Left = 474 * s_breit
        hp_3_a_bild_2.Width = 350 * s_breit
        hp_3_a_bild_2.Height = 413 * s_hoch
        hp_3_a_b_1.Top = 543 * s_hoch
        hp_3_a_b_1.Left = 55 * s_breit
        hp_3_a_b_1.Width = 350 * s_breit
        hp_3_a_b_1.Height = 42 * s_hoch
        hp_3_a_b_1.Font = font_arial

        hp_3_a_b_2.Top = 543 * s_hoch
        hp_3_a_b_2.Left = 474 * s_breit
        hp_3_a_b_2.Width = 350 * s_breit
        hp_3_a_b_2.Height = 42 * s_hoch
        hp_3_a_b_2.Font = font_arial
        hp_3_a_b_weg.Top = 619 * s_hoch
        hp_3_a_b_weg.Left = 474 * s_breit
        hp_3_a_b_weg.Width = 350 * s_breit
        hp_3_a_b_weg.Height = 42 * s_hoch
        hp_3_a_b_weg.Font = font_arial
        ' die vorherige Schrift freigeben
        If schrift_alt IsNot Nothing Then schrift_alt.Dispose()
        schrift_alt = font_arial
    End Sub

    Private Sub hp_3_a_b_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_3_a_b_weg.Click
        form_bewegen = "zurück_a"
        Me.Visible = False
        hp_2.Visible = True
    End Sub

    ''' <summary>
    ''' Sets bodenmontage to "nein" and clears the hp_4 inputs before showing it. SelectedIndex = 0
    ''' requires each list on hp_4 to hold at least one item.
    ''' </summary>
    Private Sub hp_3_a_b_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_3_a_b_1.Click
        form_bewegen = "vor_a"
        bauart = "normal"
        bodenmontage = "nein"
        hp_4.hp_4_wert_h1.Text = ""
        hp_4.hp_4_wert_h2.Text = ""
        hp_4.hp_4_wert_boden.Text = ""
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

    ''' <summary>
    ''' Same as the first button except that bodenmontage is set to "ja".
    ''' </summary>
    Private Sub hp_3_a_b_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_3_a_b_2.Click
        form_bewegen = "vor_a"
        bauart = "normal"
        bodenmontage = "ja"
        hp_4.hp_4_wert_h1.Text = ""
        hp_4.hp_4_wert_h2.Text = ""
        hp_4.hp_4_wert_boden.Text = ""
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


    ''' <summary>
    ''' Takes the window state, position and size from hp_2 when form_bewegen is "vor" and from hp_4
    ''' when it is "zurück". Any other value leaves the geometry unchanged.
    ''' </summary>
    Private Sub hp_3_a_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If form_bewegen = "vor" Then
            Me.WindowState = hp_2.WindowState
            Me.Top = hp_2.Top
            Me.Left = hp_2.Left
            Me.Height = hp_2.Height
            Me.Width = hp_2.Width
        End If
        If form_bewegen = "zurück" Then
            Me.WindowState = hp_4.WindowState
            Me.Top = hp_4.Top
            Me.Left = hp_4.Left
            Me.Height = hp_4.Height
            Me.Width = hp_4.Width
        End If
    End Sub

    Private Sub hp_3_a_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The form is hidden first because ShowDialog cannot be called on a visible form. It is then
    ''' sized relative to global_form_breit/global_form_hoch and centred over this window.
    ''' </summary>
    Private Sub hp_menu_grundeinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_menu_grundeinstellungen.Click
        hp_grund.Visible = False
        Dim s_breit, s_hoch As Object
        s_breit = Me.Width / global_form_breit
        s_hoch = Me.Height / global_form_hoch
        hp_grund.hp_grund_einstellungen_lesen()
        hp_grund.Width = 690 * s_breit
        hp_grund.Height = 630 * s_hoch
        hp_grund.Top = Me.Top + (Me.Height / 2 - hp_grund.Height / 2)
        hp_grund.Left = Me.Left + Me.Width / 2 - hp_grund.Width / 2
        hp_grund.ShowDialog()
    End Sub

    Private Sub hp_menu_ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_menu_ende.Click
        End
    End Sub

    ''' <summary>
    ''' Chr(13) inserts line breaks into the prompt. Only a Yes answer hides this form and hands
    ''' over to hp_1.neues_angebot.
    ''' </summary>
    Private Sub NeuesAngebotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuesAngebotToolStripMenuItem.Click
        Dim ctr As Object
        Dim txt As String
        txt = "Damit verlieren Sie alle eingebenen Daten" & Chr(13) & Chr(13) & "Sind sie Sicher ?"
        ctr = MsgBox(txt, MsgBoxStyle.YesNo, "Frage")
        If ctr = MsgBoxResult.Yes Then
            Me.Visible = False
            hp_1.neues_angebot()
        End If
    End Sub
End Class
