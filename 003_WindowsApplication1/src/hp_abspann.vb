' Dialog for choosing an extra bracing option, which it reads from and writes back to the shared
' value abspannung. Each time the form becomes visible, it checks the radio button matching that
' value. Pressing OK stores the checked button's index and closes the form. When the OK button
' becomes visible, the form's buttons take their style from an ini setting.
Option Compare Text

Public Class hp_abspann

    Private Sub hp_sp_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim text As String = "Ab einer Höhe von 3 Metern über Dach wird eine zusätzliche " & vbCr
        text = text & "Abspannung benötigt. " & "Bitte wählen Sie die für Ihre Zwecke benötigte Abspannung aus. "
        hp_ap_text.Text = text
    End Sub

    Private Sub hp_abspann_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles MyBase.VisibleChanged
        ' The OK button keeps its designed margin below it, also where the window came out lower (Mono).
        If Me.Visible Then Me.ClientSize = New Size(Me.ClientSize.Width, hp_ap_b_ok.Bottom + 11)
        ' Each button is set explicitly, so a value outside 0 to 5 leaves all six unchecked.
        If abspannung = 0 Then hp_ap_p_0.Checked = True Else hp_ap_p_0.Checked = False
        If abspannung = 1 Then hp_ap_p_1.Checked = True Else hp_ap_p_1.Checked = False
        If abspannung = 2 Then hp_ap_p_2.Checked = True Else hp_ap_p_2.Checked = False
        If abspannung = 3 Then hp_ap_p_3.Checked = True Else hp_ap_p_3.Checked = False
        If abspannung = 4 Then hp_ap_p_4.Checked = True Else hp_ap_p_4.Checked = False
        If abspannung = 5 Then hp_ap_p_5.Checked = True Else hp_ap_p_5.Checked = False
    End Sub

    Private Sub hp_ap_b_ok_Click(sender As System.Object, e As System.EventArgs) Handles hp_ap_b_ok.Click

        ' If no button is checked, abspannung keeps its earlier value.
        If hp_ap_p_0.Checked = True Then abspannung = 0
        If hp_ap_p_1.Checked = True Then abspannung = 1
        If hp_ap_p_2.Checked = True Then abspannung = 2
        If hp_ap_p_3.Checked = True Then abspannung = 3
        If hp_ap_p_4.Checked = True Then abspannung = 4
        If hp_ap_p_5.Checked = True Then abspannung = 5
        Me.Close()

    End Sub

    Private Sub hp_ap_b_ok_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles hp_ap_b_ok.VisibleChanged
        Dim cotrl As Object
        Dim konto As String
        ' "JA" in any letter case gives flat buttons with a 3-pixel border and farbe_system for
        ' every state colour; any other value restores the standard style.
        konto = my_ini_lesen("grund.dat", "rabatte", "buttonfarbe")
        ' Only the form's direct child controls are visited, and their properties are resolved at
        ' run time through Object.
        For Each cotrl In Controls
            If TypeOf cotrl Is Button Then
                If UCase(konto) = "JA" Then
                    cotrl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
                    cotrl.FlatAppearance.BorderColor = farbe_system
                    cotrl.FlatAppearance.BorderSize = 3
                    cotrl.FlatAppearance.CheckedBackColor = farbe_system
                    cotrl.FlatAppearance.MouseDownBackColor = farbe_system
                    cotrl.FlatAppearance.MouseOverBackColor = farbe_system
                Else
                    cotrl.FlatStyle = System.Windows.Forms.FlatStyle.Standard
                End If
            End If
        Next
    End Sub
End Class
