Imports talteria

' 002 (p-luft.exe): its jobs from the program's start, through its own forms.
Public Class LuftTests

    Private Shared ReadOnly Property Forms As Global.talteria.My.MyProject.MyForms
        Get
            Return Global.talteria.My.MyProject.Forms
        End Get
    End Property

    Private Shared Function Main() As hp
        Forms.hp.Show()
        Application.DoEvents()
        Return Forms.hp
    End Function

    <Fact>
    Public Sub Start_shows_the_main_form_and_the_price_list_age_message()
        Ui.Run(Sub()
                   Dim f = Main()
                   Assert.True(f.Visible)
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("Preisdatenbank ist veraltert"))
                   Assert.Equal(2, f.hp_Tab.TabPages.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub House_data_are_checked_before_the_rooms_tab_opens()
        Ui.Run(Sub()
                   Dim f = Main()
                   Ui.Messages.Clear()
                   f.hp_e_haus_qm.Text = "30"
                   f.hp_l_bauart_haus.SelectedIndex = 1
                   f.hp_l_standort_gerat.SelectedIndex = 1
                   Ui.Click(f.tab_1_b_weiter)
                   Assert.Contains("40 Quadartmeter", Ui.Messages(0))
                   f.hp_e_haus_qm.Text = "120"
                   Ui.Click(f.tab_1_b_weiter)
                   Assert.Single(Ui.Messages)
                   Assert.Equal(1, f.hp_Tab.SelectedIndex)
               End Sub)
    End Sub

    <Fact>
    Public Sub Calculation_basics_offer_the_devices_of_the_chosen_size()
        Ui.Run(Sub()
                   Dim g = Forms.hp_grech
                   formweg = "190" : formweg_schall = "nein"
                   Ui.OnDialog("hp_grech",
                       Sub(d)
                           Assert.Equal(3, g.hp_gr_l.Items.Count)
                           Assert.False(g.hp_gr_k_schall.Visible)
                           g.hp_gr_l.SelectedIndex = 2
                           g.hp_gr_k_heizen.Checked = True
                           Ui.Click(g.hp_gr_b_weiter)
                       End Sub)
                   g.ShowDialog()
                   Assert.Equal("430 WAC", alternative.ofen)
                   Assert.Equal("ja", alternative.heizen)
                   Assert.Equal("nein", alternative.schall)
                   Assert.Equal("weiter", form_bewegen)
                   formweg = "130" : formweg_schall = "ja"
                   Ui.OnDialog("hp_grech",
                       Sub(d)
                           Assert.Equal("200 WAC", g.hp_gr_l.Text)
                           Assert.True(g.hp_gr_k_schall.Visible)
                           Ui.Click(g.hp_gr_b_weg)
                       End Sub)
                   g.ShowDialog()
                   Assert.Equal("abbruch", form_bewegen)
               End Sub)
    End Sub

    <Fact>
    Public Sub Discount_is_refused_above_the_maximum_from_the_settings()
        Ui.Run(Sub()
                   Dim f = Main()
                   my_ini_schreiben("grund.dat", "rabatt", "Rabatt_luft", "15")
                   Ui.Messages.Clear()
                   f.hp_e_rabatt.Text = "10"
                   Ui.Raise(f.hp_e_rabatt, "OnLostFocus", EventArgs.Empty)
                   Assert.Empty(Ui.Messages)
                   Assert.Equal("10", f.hp_e_rabatt.Text)
                   f.hp_e_rabatt.Text = "20"
                   Ui.Raise(f.hp_e_rabatt, "OnLostFocus", EventArgs.Empty)
                   Assert.Contains("max. Rabatt", Ui.Messages(0))
                   Assert.Equal("", f.hp_e_rabatt.Text)
                   my_ini_schreiben("grund.dat", "rabatt", "Rabatt_luft", "0")
               End Sub)
    End Sub

    <Fact>
    Public Sub A_cancelled_offer_load_does_not_stop_a_later_calculation()
        Ui.Run(Sub()
                   Dim f = Main()
                   Ui.OnDialog("hp_load", Sub(d) Ui.Click(Forms.hp_load.hp_load_b_weg))
                   Ui.Click(f.AngebotLadenToolStripMenuItem)
                   Assert.NotEqual("abbruch", form_bewegen)
               End Sub)
    End Sub
End Class
