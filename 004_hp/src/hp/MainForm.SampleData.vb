' Fills the main and secondary (_v) system selections, part quantities, recipient, discount and
' remark fields with fixed test values when the test button is clicked. For each side, it sets the
' selections and quantities first, then calls the grid routine with "neu" and then "update".
Namespace hp
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles hp_b_test.Click


        hp_l_system.SelectedIndex = 1

        DiameterComboBox.SelectedIndex = 1


        hp_e_bauvorhaben.Text = "baui"

        Dim i
        ' Only the first two main parts get quantity 1; the array is addressed from index 1.
        For i = 1 To 2
            teile(i).anzahl = 1
        Next

        in_gitter("neu")
        in_gitter("update")

        hp_l_system_v.SelectedIndex = 1
        SecondaryDiameterList.SelectedIndex = 1

        ' Unlike the main loop, this one covers every secondary part up to anz_teile_v.
        For i = 1 To anz_teile_v
            teile_v(i).anzahl = 1
        Next


        in_gitter_v("neu")
        in_gitter_v("update")

        hp_e_r_name1.Text = "n1"
        hp_e_r_name2.Text = "n2"
        hp_e_r_strasse.Text = "nst1"
        RecipientCityBox.Text = "yXXXXXXXX.XXXXXXXXXX.XXXXXXXXX"
        RecipientPostCode.Text = "56789"


        hp_e_rabatt.Text = "10"
        hp_e_rabatt_v.Text = "10"

        hp_e_anmerkungen_1.Text = "blabla_1"
        hp_e_anmerkungen_2.Text = "blabla_2"
        hp_e_anmerkungen_3.Text = "blabla_3"
        hp_e_anmerkungen_4.Text = "blabla_4"


    End Sub

End Class
End Namespace
