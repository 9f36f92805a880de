''' <summary>
''' Builds a device list and option boxes from the shared formweg and formweg_schall values each
''' time the dialog is shown. Weiter copies the chosen device into alternative.ofen and each
''' checkbox into alternative as "ja" or "nein". Both buttons set form_bewegen to "weiter" or
''' "abbruch" before closing, so the caller can tell how the dialog ended.
''' </summary>
Public Class hp_grech

    ' Each time the dialog appears, it offers the devices of the size that the calculation chose
    ' (formweg "130" or "190"), and the sound insulation only where formweg_schall is "ja".
    Private Sub hp_grech_VisibleChanged(sender As Object, e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Hiding the dialog also raises this event, so the list is rebuilt only when it is shown.
        If Me.Visible = False Then Exit Sub

        ' Clearing first keeps repeated showings from adding the devices again.
        hp_gr_l.Items.Clear()
        ' Any value other than "130", including an empty one, gets the three larger devices.
        If formweg = "130" Then
            hp_gr_l.Items.Add("200 WAC")
        Else
            hp_gr_l.Items.Add("350 WAC")
            hp_gr_l.Items.Add("351 WAC")
            hp_gr_l.Items.Add("430 WAC")
        End If
        ' Preselecting the first entry means hp_gr_l.Text always names a device when Weiter is
        ' pressed.
        hp_gr_l.SelectedIndex = 0

        hp_gr_k_schall.Visible = formweg_schall = "ja"
        ' Unchecking the hidden box keeps alternative.schall at "nein" when no sound insulation is
        ' offered.
        If formweg_schall <> "ja" Then hp_gr_k_schall.Checked = False
    End Sub

    Private Sub hp_gr_b_weiter_Click(sender As System.Object, e As System.EventArgs) Handles hp_gr_b_weiter.Click
        alternative.ofen = hp_gr_l.Text
        alternative.rohr_iso = "nein"
        If hp_gr_k_rohr_iso.Checked = True Then alternative.rohr_iso = "ja"
        alternative.heizen = "nein"
        If hp_gr_k_heizen.Checked = True Then alternative.heizen = "ja"
        alternative.schall = "nein"
        If hp_gr_k_schall.Checked = True Then alternative.schall = "ja"

        form_bewegen = "weiter"
        Me.Close()
    End Sub

    Private Sub hp_gr_b_weg_Click(sender As System.Object, e As System.EventArgs) Handles hp_gr_b_weg.Click
        form_bewegen = "abbruch"
        Me.Close()
    End Sub
End Class
