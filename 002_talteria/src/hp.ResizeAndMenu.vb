' Keeps the main form's layout proportional to its size and handles several of its menu entries.
' On each resize, the form is held to at least 640 by 480. Scale factors are taken against
' global_form_breit and global_form_hoch. Every control on the form, four containers and two tab
' pages is then moved, resized and given a new font from a matching array of stored positions,
' paired by enumeration order. The menu handlers center modal dialogs over the form. The exit
' handler asks whether to save an unsaved offer before ending. The two database connections are
' built as fields from files in the startup folder.
Imports System.Data.OleDb


Partial Public Class hp
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub hp_1_go_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Dim hoehe_kopf As Object
        Dim a_links, a_hoehe, a_oben, a_breit, b_links, b_hoehe, b_oben, b_breit, c_links, c_obre, c_breit, h, w, k, fon_1, fon_2 As Object
        Dim fra_ana, fra_gesamt, neu_fra_gesamt, i, mpa As Object
        Dim Ctrl As Control

        ' A minimized window is neither held at its minimum size nor laid out.
        If WindowState = FormWindowState.Minimized Then Exit Sub

        ' Height and width are clamped before the scale factors are taken, so the factors never
        ' fall below those of a 640 by 480 window.
        If Height < 480 Then
            Height = 480
        End If

        If Width < 640 Then
            Width = 640
        End If

        ' Each factor is the current size over the stored base size; for example, a window twice
        ' the base width gives w = 2, and every stored Left and Width is doubled.
        w = Width / global_form_breit
        h = Height / global_form_hoch

        ' Fonts follow the smaller factor so text fits in both directions; with w = 1.5 and h =
        ' 1.2, fon_2 is 1.2.
        If w > h Then
            fon_1 = 11 * h
            fon_2 = h
        Else
            fon_1 = 11 * w
            fon_2 = w
        End If


        a_links = bildbox.Left
        a_hoehe = bildbox.Height
        a_oben = bildbox.Top
        a_breit = bildbox.Width
        ' Layout is applied only after the form has finished loading, when the position arrays
        ' have been filled.
        If form_geladen = "ja" Then


            bild_geraet.Visible = True
            Call zoom_bild_back()

            ' The counter starts at 1 and advances with the enumeration, so entry i must describe
            ' the i-th control in the same collection order. Indices run from 1 to 100, so a
            ' container with more than 100 controls would go past the array's end.
            i = 1
            For Each Ctrl In Me.Controls
                Ctrl.Left = m_Con_pos(i).m_Left * w
                Ctrl.Top = m_Con_pos(i).m_Top * h
                Ctrl.Width = m_Con_pos(i).m_Width * w
                Ctrl.Height = m_Con_pos(i).m_Height * h

                If m_Con_pos(i).m_font_fett = True Then
                    ' Int truncates the scaled size; a stored size of 9 at fon_2 = 1.2 gives 10.8,
                    ' which becomes 10.
                    schrift_setzen(Ctrl, New Font("Arial", Int(m_Con_pos(i).m_Font_hoch * fon_2), FontStyle.Bold))
                Else
                    schrift_setzen(Ctrl, New Font("Arial", Int(m_Con_pos(i).m_Font_hoch * fon_2), FontStyle.Regular))
                End If
                i = i + 1
            Next Ctrl

            i = 1
            For Each Ctrl In tabi_1_grund.Controls
                Ctrl.Left = m_Con_pos_1(i).m_Left * w
                Ctrl.Top = m_Con_pos_1(i).m_Top * h
                Ctrl.Width = m_Con_pos_1(i).m_Width * w
                Ctrl.Height = m_Con_pos_1(i).m_Height * h
                If m_Con_pos_1(i).m_font_fett = True Then
                    schrift_setzen(Ctrl, New Font("Arial", Int(m_Con_pos_1(i).m_Font_hoch * fon_2), FontStyle.Bold))
                Else
                    schrift_setzen(Ctrl, New Font("Arial", Int(m_Con_pos_1(i).m_Font_hoch * fon_2), FontStyle.Regular))
                End If
                i = i + 1
            Next Ctrl

            i = 1
            For Each Ctrl In tabi_2_zimmer.Controls
                Ctrl.Left = m_Con_pos_2(i).m_Left * w
                Ctrl.Top = m_Con_pos_2(i).m_Top * h
                Ctrl.Width = m_Con_pos_2(i).m_Width * w
                Ctrl.Height = m_Con_pos_2(i).m_Height * h
                If m_Con_pos_2(i).m_font_fett = True Then
                    schrift_setzen(Ctrl, New Font("Arial", Int(m_Con_pos_2(i).m_Font_hoch * fon_2), FontStyle.Bold))
                Else
                    schrift_setzen(Ctrl, New Font("Arial", Int(m_Con_pos_2(i).m_Font_hoch * fon_2), FontStyle.Regular))
                End If
                i = i + 1
            Next Ctrl

            i = 1
            For Each Ctrl In tabi_3_bauteile.Controls
                Ctrl.Left = m_Con_pos_3(i).m_Left * w
                Ctrl.Top = m_Con_pos_3(i).m_Top * h
                Ctrl.Width = m_Con_pos_3(i).m_Width * w
                Ctrl.Height = m_Con_pos_3(i).m_Height * h
                If m_Con_pos_3(i).m_font_fett = True Then
                    schrift_setzen(Ctrl, New Font("Arial", Int(m_Con_pos_3(i).m_Font_hoch * fon_2), FontStyle.Bold))
                Else
                    schrift_setzen(Ctrl, New Font("Arial", Int(m_Con_pos_3(i).m_Font_hoch * fon_2), FontStyle.Regular))
                End If
                i = i + 1
            Next Ctrl

            i = 1
            For Each Ctrl In tabi_4_drucken.Controls
                Ctrl.Left = m_Con_pos_4(i).m_Left * w
                Ctrl.Top = m_Con_pos_4(i).m_Top * h
                Ctrl.Width = m_Con_pos_4(i).m_Width * w
                Ctrl.Height = m_Con_pos_4(i).m_Height * h


                If m_Con_pos_4(i).m_font_fett = True Then
                    schrift_setzen(Ctrl, New Font("Arial", Int(m_Con_pos_4(i).m_Font_hoch * fon_2), FontStyle.Bold))
                Else
                    schrift_setzen(Ctrl, New Font("Arial", Int(m_Con_pos_4(i).m_Font_hoch * fon_2), FontStyle.Regular))
                End If
                i = i + 1
            Next Ctrl

            i = 1
            For Each Ctrl In TabPage1.Controls
                Ctrl.Left = m_Con_pos_5(i).m_Left * w
                Ctrl.Top = m_Con_pos_5(i).m_Top * h
                Ctrl.Width = m_Con_pos_5(i).m_Width * w
                Ctrl.Height = m_Con_pos_5(i).m_Height * h

                ' On the tab pages, the font size keeps its fraction, and grids keep their own
                ' font.
                If Not TypeOf Ctrl Is DataGridView Then
                    If m_Con_pos_5(i).m_font_fett = True Then
                        schrift_setzen(Ctrl, New Font("Arial", m_Con_pos_5(i).m_Font_hoch * fon_2, FontStyle.Bold))
                    Else
                        schrift_setzen(Ctrl, New Font("Arial", m_Con_pos_5(i).m_Font_hoch * fon_2, FontStyle.Regular))
                    End If
                End If

                i = i + 1
            Next Ctrl

            i = 1
            For Each Ctrl In TabPage2.Controls
                Ctrl.Left = m_Con_pos_6(i).m_Left * w
                Ctrl.Top = m_Con_pos_6(i).m_Top * h
                Ctrl.Width = m_Con_pos_6(i).m_Width * w
                Ctrl.Height = m_Con_pos_6(i).m_Height * h
                If Not TypeOf Ctrl Is DataGridView Then
                    If m_Con_pos_6(i).m_font_fett = True Then
                        schrift_setzen(Ctrl, New Font("Arial", m_Con_pos_6(i).m_Font_hoch * fon_2, FontStyle.Bold))
                    Else
                        schrift_setzen(Ctrl, New Font("Arial", m_Con_pos_6(i).m_Font_hoch * fon_2, FontStyle.Regular))
                    End If
                End If

                i = i + 1
            Next Ctrl

            a_links = bildbox.Left
            a_hoehe = bildbox.Height
            a_oben = bildbox.Top
            a_breit = bildbox.Width


            mpa = False


            ' Grid columns scale with the width factor times gitter_faktor.
            gg.Columns(0).Width = 170 * w * gitter_faktor
            gg.Columns(1).Width = 495 * w * gitter_faktor
            gg.Columns(2).Width = 80 * w * gitter_faktor
            gg.Columns(3).Width = 100 * w * gitter_faktor
            gg.Columns(4).Width = 100 * w * gitter_faktor
            ' Column 1 is recomputed to absorb whatever width the other four leave, less 10. For
            ' example, a grid 1000 wide with columns of 200, 90, 110 and 110 gives column 1 a
            ' width of 1000 - 510 - 10 = 480.
            gg.Columns(1).Width = gg.Width - gg.Columns(0).Width - gg.Columns(2).Width - gg.Columns(3).Width - gg.Columns(4).Width - 10

            gg_so.Columns(0).Width = 120 * w * gitter_faktor
            gg_so.Columns(1).Width = 550 * w * gitter_faktor
            gg_so.Columns(2).Width = 80 * w * gitter_faktor
            gg_so.Columns(3).Width = 100 * w * gitter_faktor
            gg_so.Columns(4).Width = 100 * w * gitter_faktor


            form_laden = "nein"

        End If
    End Sub

    ''' <summary>
    ''' Swaps a control's font and releases the one it replaces.
    ''' </summary>
    Private Sub schrift_setzen(ByVal ctrl As Control, ByVal neu As Font)
        Dim alt As Font = ctrl.Font
        ctrl.Font = neu
        ' A control with no font of its own reports its parent's Font object, which is still in
        ' use by the parent, so that object is left alone. Only a font the control owned is
        ' disposed.
        If alt IsNot ctrl.Parent.Font Then alt.Dispose()
    End Sub

    Private Sub hp_1_menu_ende_Click(sender As System.Object, e As System.EventArgs) Handles hp_1_menu_ende.Click


        ' If the offer is already saved, the handler does nothing. Otherwise, Cancel returns to
        ' the form and No ends the application without saving.
        If angebot_gespeichert = False Then

            Dim msg As Object
            msg = "Das aktuelle Angebot wurde noch nicht gespeichert."
            msg = msg & vbLf & "Soll das Angebot gespeichert werden ? "

            Dim antwort As Object
            antwort = MsgBox(msg, vbYesNoCancel, "hinweis")

            If antwort = vbCancel Then Exit Sub
            ' End stops the whole application at once, without the normal form closing sequence.
            If antwort = vbNo Then End
            If antwort = vbYes Then
                ' PerformClick runs the save menu's handler before returning. The flag is checked
                ' again, so the application ends only if the save actually succeeded.
                Call AngebotSpeichernToolStripMenuItem.PerformClick()
                If angebot_gespeichert = True Then
                    End
                Else
                    Exit Sub
                End If
            End If
        End If
    End Sub


    Private Sub hp_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' A blank or whitespace-only user short code in grund.dat opens the short-code dialog as a
        ' modal window centered on this form.
        Dim kurz As String = my_ini_lesen("grund.dat", "Benutzer", "kurzzeichen")

        If Len(Trim(kurz)) = 0 Then
            hp_kurzzeichen.Height = 250
            hp_kurzzeichen.Width = 340
            hp_kurzzeichen.Top = Me.Top + (Me.Height / 2) - (hp_kurzzeichen.Height / 2)
            hp_kurzzeichen.Left = Me.Left + (Me.Width / 2) - (hp_kurzzeichen.Width / 2)
            hp_kurzzeichen.ShowDialog()
            ' The form is enabled again once the modal dialog returns.
            Me.Enabled = True
        End If

    End Sub

    Private Sub hp_Validated(sender As Object, e As EventArgs) Handles Me.Validated

    End Sub

    Private Sub hp_1_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged


    End Sub

    Private Sub hp_menu_grundeinstellungen_Click(sender As System.Object, e As System.EventArgs) Handles hp_menu_grundeinstellungen.Click
        hp_grund.Visible = False
        ' Dialog sizes scale against a 940 by 720 base; a 1880 by 1440 form gives w = h = 2, so
        ' the settings dialog becomes 1380 by 1260.
        Dim w = Me.Width / 940
        Dim h = Me.Height / 720
        ' The settings are read into the dialog before it is shown, so its fields reflect the
        ' current file contents.
        hp_grund.hp_grund_einstellungen_lesen()

        hp_grund.Width = 690 * w
        hp_grund.Height = 630 * h

        hp_grund.Top = Me.Top + (Me.Height / 2) - (hp_grund.Height / 2)
        hp_grund.Left = Me.Left + (Me.Width / 2) - (hp_grund.Width / 2)

        hp_grund.ShowDialog()

        ' The VAT rate is read again after the dialog closes so that edits take effect; Val yields
        ' 0 for a missing or non-numeric entry.
        my_mwst = Val(my_ini_lesen("grund.dat", "Optionen", "Mwst"))

    End Sub


    ''' <summary>
    ''' Both database files are expected next to the executable. The connections are only
    ''' constructed here, not opened.
    ''' </summary>
    Dim dbpath As String = IO.Path.Combine(Application.StartupPath, "preise_luft.mdb")
    Dim conn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Jet OLEDB:Database Password=DB_PASSWORD ; Data Source=" & dbpath & ";")
    Dim k_dbpath As String = IO.Path.Combine(Application.StartupPath, "kunden_db.mdb")
    Dim k_conn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & k_dbpath & ";")

    Private Sub menu_Kundendatenbank_Click(sender As System.Object, e As System.EventArgs) Handles menu_Kundendatenbank.Click

        Dim w = Me.Width / 940
        Dim h = Me.Height / 720

        hp_kunden_db.Width = 630 * w
        hp_kunden_db.Height = 560 * h
        hp_kunden_db.Top = Me.Top + (Me.Height / 2) - (hp_kunden_db.Height / 2)
        hp_kunden_db.Left = Me.Left + (Me.Width / 2) - (hp_kunden_db.Width / 2)

        ' The call source is set before ShowDialog, so it is in place for the whole time the
        ' dialog runs.
        datenbank_aufruf = "startform"
        hp_kunden_db.ShowDialog()

    End Sub

    ''' <summary>
    ''' Stored positions, sizes and font data, one array per container, read in step with the resize
    ''' loops; index 0 is never used by them.
    ''' </summary>
    Dim m_Con_pos(100) As ControlPositionType
    Dim m_Con_pos_1(100) As ControlPositionType
    Dim m_Con_pos_2(100) As ControlPositionType
    Dim m_Con_pos_3(100) As ControlPositionType
    Dim m_Con_pos_4(100) As ControlPositionType
    Dim m_Con_pos_5(100) As ControlPositionType
    Dim m_Con_pos_6(100) As ControlPositionType

End Class
