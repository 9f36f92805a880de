''' <summary>
''' Sets the shared form_bewegen value from the user's choice, then re-enables hp and hides itself
''' instead of closing, so the same instance reappears later.
''' </summary>
Public Class hp_load

    Private Sub hp_load_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub hp_load_b_weg_Click(sender As System.Object, e As System.EventArgs) Handles hp_load_b_weg.Click

        form_bewegen = "abbruch"

        hp.Enabled = True
        Me.Visible = False

    End Sub

    Private Sub hp_load_b_laden_Click(sender As System.Object, e As System.EventArgs) Handles hp_load_b_laden.Click

        ' If neither option is checked, form_bewegen keeps whatever value it held before.
        If hp_load_p_aendern.Checked = True Then
            form_bewegen = "ändern"
        End If

        If hp_load_p_org.Checked = True Then
            form_bewegen = "org"
        End If

        hp.Enabled = True
        Me.Visible = False

    End Sub

    Private Sub hp_load_VisibleChanged(sender As Object, e As System.EventArgs) Handles MyBase.VisibleChanged

        ' Runs on each show and hide; without a current database only "org" can be chosen.
        If datenbank_aktuell = False Then
            hp_load_p_aendern.Enabled = False
            hp_load_p_org.Checked = True
        Else
            hp_load_p_aendern.Enabled = True
        End If

    End Sub
End Class
