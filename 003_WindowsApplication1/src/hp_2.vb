' A step in a multi-form wizard where the user picks one of three construction types, records the
' choice in the shared bauart value and opens the matching next form, or goes back to hp_1. Load
' records each control's design geometry and font in m_Con_pos, and Resize rescales from those
' records so repeated resizes never compound. When the form becomes visible it copies window state
' and bounds from the form named in form_bewegen, so the wizard appears in the same place. Option
' Compare Text makes string comparisons such as form_bewegen = "zurück_a" case-insensitive.
Option Compare Text
Imports System.Windows.Forms

Public Class hp_2

    ''' <summary>
    ''' Design-time geometry and font of one control, kept so that scaling always starts from the
    ''' original size.
    ''' </summary>
    Private Structure ControlPositionType
        Dim m_Left As Single
        Dim m_Top As Single
        Dim m_Width As Single
        Dim m_Height As Single
        Dim m_Font_hoch As Single
        Dim m_font_fett As Boolean
    End Structure
    ''' <summary>
    ''' Slots 1 to 100 hold the controls in the order Me.Controls enumerates them in both Load and
    ''' Resize, and slot 0 stays unused.
    ''' </summary>
    Private m_Con_pos(100) As ControlPositionType
    ''' <summary>
    ''' Resize skips scaling until Load sets this to "ja", so it never reads positions that have not
    ''' been recorded yet.
    ''' </summary>
    Private form_geladen As String

    Private Sub hp_2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim ein_oder_aus As String, eintrag As Object
        ' Any casing of "JA" gives flat buttons with a 3-pixel farbe_system border, and any other
        ' value restores standard style; this is re-read on every activation.
        ein_oder_aus = my_ini_lesen("grund.dat", "rabatte", "buttonfarbe")
        For Each eintrag In Me.Controls
            If TypeOf eintrag Is Button Then
                If UCase(ein_oder_aus) = "JA" Then
                    ' eintrag is declared as Object, so these properties resolve through late
                    ' binding.
                    eintrag.FlatStyle = FlatStyle.Flat
                    eintrag.FlatAppearance.BorderColor = farbe_system
                    eintrag.FlatAppearance.BorderSize = 3
                    eintrag.FlatAppearance.CheckedBackColor = farbe_system
                    eintrag.FlatAppearance.MouseDownBackColor = farbe_system
                    eintrag.FlatAppearance.MouseOverBackColor = farbe_system
                Else
                    eintrag.FlatStyle = FlatStyle.Standard
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' End stops the whole application, not only this form.
    ''' </summary>
    Private Sub hp_2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub
    Private Sub hp_2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Ctrl As Control
        Dim i

        i = 1
        For Each Ctrl In Me.Controls

            m_Con_pos(i).m_Top = Ctrl.Top
            m_Con_pos(i).m_Left = Ctrl.Left
            m_Con_pos(i).m_Height = Ctrl.Height
            m_Con_pos(i).m_Width = Ctrl.Width
            m_Con_pos(i).m_Font_hoch = Ctrl.Font.Size
            m_Con_pos(i).m_font_fett = Ctrl.Font.Bold
            i = i + 1

        Next Ctrl

        form_geladen = "ja"
    End Sub

    Private Sub hp_2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim Ctrl As Control
        Dim i
        Dim faktor_breit, faktor_hoch, scal_int, scal_sng
        ' Setting Width here raises Resize again with the corrected width.
        If Me.Width < 640 Then
            Me.Width = 640
        End If
        ' For example, a width of 1280 with a global_form_breit of 640 gives faktor_breit 2.
        faktor_breit = Me.Width / global_form_breit
        faktor_hoch = Me.Height / global_form_hoch

        ' The smaller factor drives the font size so that text fits in both directions.
        If faktor_breit > faktor_hoch Then
            scal_int = 11 * faktor_hoch
            scal_sng = faktor_hoch
        Else
            scal_int = 11 * faktor_breit
            scal_sng = faktor_breit
        End If
        ' This check comes after the factors are computed, but a minimized window returns before
        ' any control is touched.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub


        If form_geladen = "ja" Then
            i = 1
            For Each Ctrl In Me.Controls
                ' Each axis is scaled separately, so controls stretch with the form's aspect
                ' ratio.
                Ctrl.Left = m_Con_pos(i).m_Left * faktor_breit
                Ctrl.Top = m_Con_pos(i).m_Top * faktor_hoch
                Ctrl.Width = m_Con_pos(i).m_Width * faktor_breit
                Ctrl.Height = m_Con_pos(i).m_Height * faktor_hoch
                ' A 12 pt font with scal_sng 1.5 becomes Int(18) = 18 pt, and with 0.9 it becomes
                ' Int(10.8) = 10 pt; the font family is always Arial.
                If m_Con_pos(i).m_font_fett = True Then Ctrl.Font = New Font("Arial", Int(m_Con_pos(i).m_Font_hoch * scal_sng), FontStyle.Bold) Else Ctrl.Font = New Font("Arial", Int(m_Con_pos(i).m_Font_hoch * scal_sng), FontStyle.Regular)
                i = i + 1
            Next Ctrl
        End If


    End Sub

    Private Sub hp_2_back_b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_2_back_b.Click
        ' hp_1 reads this value to know that it was reached by going back from this form.
        form_bewegen = "von_hp_2"
        Me.Visible = False
        hp_1.Visible = True
    End Sub

    Private Sub menu_prg_ende_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        End
    End Sub

    Private Sub ohne_dach_b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ohne_dach_b.Click
        ' form_bewegen and bauart are shared state that the form shown next reads.
        form_bewegen = "vor"
        bauart = "normal"
        hp_3_a.Visible = True
        Me.Visible = False
        form_anzeige_kill = "neu"
    End Sub


    Private Sub mit_dach_b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mit_dach_b.Click
        form_bewegen = "vor"
        bauart = "durch_dach"
        hp_3_b.Visible = True
        Me.Visible = False
        form_anzeige_kill = "neu"
    End Sub


    Private Sub mit_versatz_b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mit_versatz_b.Click
        form_bewegen = "vor"
        bauart = "an_dach_vorbei"
        hp_3_c.Visible = True
        Me.Visible = False
    End Sub

    Private Sub hp_2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Window state is copied before bounds, and setting the size raises Resize, which rescales
        ' the controls.
        If form_bewegen = "vor" Then
            Me.WindowState = hp_1.WindowState
            Me.Top = hp_1.Top
            Me.Left = hp_1.Left
            Me.Height = hp_1.Height
            Me.Width = hp_1.Width
        End If
        If form_bewegen = "zurück_a" Then
            Me.WindowState = hp_3_a.WindowState
            Me.Top = hp_3_a.Top
            Me.Left = hp_3_a.Left
            Me.Height = hp_3_a.Height
            Me.Width = hp_3_a.Width
        End If
        If form_bewegen = "zurück_b" Then
            Me.WindowState = hp_3_b.WindowState
            Me.Top = hp_3_b.Top
            Me.Left = hp_3_b.Left
            Me.Height = hp_3_b.Height
            Me.Width = hp_3_b.Width
        End If
        If form_bewegen = "zurück_c" Then
            Me.WindowState = hp_3_c.WindowState
            Me.Top = hp_3_c.Top
            Me.Left = hp_3_c.Left
            Me.Height = hp_3_c.Height
            Me.Width = hp_3_c.Width
        End If
        If form_bewegen = "zurück_4" Then
            Me.WindowState = hp_4.WindowState
            Me.Top = hp_4.Top
            Me.Left = hp_4.Left
            Me.Height = hp_4.Height
            Me.Width = hp_4.Width
        End If
    End Sub
   
    Private Sub hp_menu_grundeinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_menu_grundeinstellungen.Click
        Dim faktor_breit, faktor_hoch


        ' ShowDialog fails on a form that is already visible, so the dialog is hidden first.
        hp_grund.Visible = False

        ' Sizes are relative to a 940×720 reference; a form 1880 wide gives a factor of 2 and a
        ' dialog 1380 wide, centred over this form.
        faktor_breit = Me.Width / 940
        faktor_hoch = Me.Height / 720
        ' Settings are loaded before showing, and ShowDialog blocks until the dialog closes.
        hp_grund.hp_grund_einstellungen_lesen()
        hp_grund.Width = 690 * faktor_breit
        hp_grund.Height = 630 * faktor_hoch
        hp_grund.Top = Me.Top + (Me.Height / 2 - hp_grund.Height / 2)
        hp_grund.Left = Me.Left + Me.Width / 2 - hp_grund.Width / 2

        hp_grund.ShowDialog()
    End Sub

    Private Sub hp_1_menu_ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_1_menu_ende.Click
        End
    End Sub

    Private Sub NeuesAngebotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuesAngebotToolStripMenuItem.Click
        Dim stil As MsgBoxStyle, titel As String, MSG As String, msg_anzeige

        MSG = "Damit verlieren Sie alle eingebenen Daten" & Chr(13) & Chr(13) & "Sind sie Sicher ?"
        stil = vbYesNo
        titel = "Frage"
        msg_anzeige = MsgBox(MSG, stil, titel)

        ' Only Yes hides this form and hands over to hp_1.neues_angebot; No changes nothing.
        If msg_anzeige = vbYes Then
            Me.Visible = False
            hp_1.neues_angebot()

        End If


    End Sub

End Class
