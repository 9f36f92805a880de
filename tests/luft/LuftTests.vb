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

    ' A one-storey house of 120 m² with a living room, a bedroom, a kitchen and a bath, on the
    ' rooms tab.
    Private Shared Function House(ByVal system As Integer) As hp
        Dim f = Main()
        f.hp_e_haus_qm.Text = "120"
        f.hp_l_bauart_haus.SelectedIndex = 1
        f.hp_l_standort_gerat.SelectedIndex = 2
        f.hp_l_systemauswahl.SelectedIndex = system
        Ui.Click(f.tab_1_b_weiter)
        f.hp_p_keller_noda.Checked = True
        f.hp_p_og1_noda.Checked = True
        f.hp_p_og2_noda.Checked = True
        f.hp_l_zimmer_erd_1.SelectedIndex = 1
        f.hp_l_zimmer_erd_2.SelectedIndex = 3
        f.hp_l_zimmer_erd_5.SelectedIndex = 4
        f.hp_l_zimmer_erd_6.SelectedIndex = 6
        Return f
    End Function

    Private Shared Function Part(ByVal number As String) As Integer
        For i = 1 To anz_teile
            If teile(i).artikel_nr = number Then Return i
        Next
        Return 0
    End Function

    <Theory>
    <InlineData(0, "hp_b_berechnen", "100QUADRO3WPP")>
    <InlineData(1, "hp_b_berechnen_75", "75FLEX50WK")>
    <InlineData(2, "hp_b_berechnen_metall", "151QUADRO3WV")>
    Public Sub Each_calculation_gives_its_parts_list_and_price_block(ByVal system As Integer, ByVal button As String, ByVal duct As String)
        Ui.Run(Sub()
                   Dim f = House(system)
                   Ui.Click(f.GetType().GetField("_" & button, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                   Assert.Equal(f.tabi_3_bauteile, f.hp_Tab.SelectedTab)
                   Assert.Equal(1.0, teile(Part("200WAC")).anzahl)
                   Assert.True(teile(Part(duct)).anzahl > 0)
                   Assert.True(f.gg.Rows.Count > 0)
                   Assert.NotEqual("0,00 €", f.hp_a_gesamtpreis_wert.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub In_profi_mode_the_calculation_takes_the_choices_of_its_basics_dialog()
        my_ini_schreiben(Path.Combine(Application.StartupPath, "grund.dat"), "optionen_luft", "Modus", "Profi")
        Try
            Ui.Run(Sub()
                       Dim f = House(0)
                       Ui.OnDialog("hp_grech",
                           Sub(d)
                               Forms.hp_grech.hp_gr_k_heizen.Checked = True
                               Ui.Click(Forms.hp_grech.hp_gr_b_weiter)
                           End Sub)
                       Ui.Click(f.hp_b_berechnen)
                       Assert.Equal(1.0, teile(Part("200EHR")).anzahl)
                       Assert.Equal(1.0, teile(Part("200WAC")).anzahl)
                   End Sub)
        Finally
            my_ini_schreiben(Path.Combine(Application.StartupPath, "grund.dat"), "optionen_luft", "Modus", "Basic")
        End Try
    End Sub

    <Fact>
    Public Sub A_saved_offer_loads_back_with_rooms_customer_parts_and_prices()
        Dim file = Path.Combine(Path.GetTempPath(), "luft-test.ang")
        IO.File.Delete(file)
        Ui.Run(Sub()
                   Dim f = House(0)
                   Ui.Click(f.hp_b_berechnen)
                   f.hp_6_wert_name1.Text = "Bauer"
                   f.hp_e_rabatt.Text = "5"
                   ' A part with cents in its price: a loaded offer keeps them.
                   Dim cents = Enumerable.Range(1, anz_teile).First(Function(i) teile(i).anzahl > 0 AndAlso teile(i).e_preis <> Int(teile(i).e_preis))
                   Dim number = teile(cents).artikel_nr
                   Dim price = teile(cents).e_preis
                   Ui.FileName = file
                   Ui.Click(f.AngebotSpeichernToolStripMenuItem)
                   Assert.Equal("nein", my_ini_lesen(file, "zimmerdaten", "dach_da"))
                   Ui.Click(f.NeuesAngebotToolStripMenuItem)
                   Assert.Equal("", f.hp_6_wert_name1.Text)
                   Ui.OnDialog("hp_load",
                       Sub(d)
                           Forms.hp_load.hp_load_p_aendern.Checked = True
                           Ui.Click(Forms.hp_load.hp_load_b_laden)
                       End Sub)
                   Ui.Click(f.AngebotLadenToolStripMenuItem)
                   Assert.Equal("Bauer", f.hp_6_wert_name1.Text)
                   Assert.Equal("5", f.hp_e_rabatt.Text)
                   Assert.True(f.hp_p_og2_noda.Checked)
                   Assert.Equal(3, f.hp_l_zimmer_erd_2.SelectedIndex)
                   Assert.Equal(price, teile(Part(number)).e_preis, 2)
                   Assert.Equal(1.0, teile(Part("200WAC")).anzahl)
                   Assert.Equal(f.tabi_3_bauteile, f.hp_Tab.SelectedTab)
               End Sub)
    End Sub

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
                   form_bewegen = ""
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
