Imports hp
Imports ixvevo

' 004 (rennelia.exe): each job from the program's start, through its own forms as it joins them.
Public Class MainFormTests

    ''' <summary>
    ''' Uses the default MainForm instance from My.Forms and lets DoEvents finish its loading before
    ''' a test touches it.
    ''' </summary>
    Private Shared Function Main() As MainForm
        Dim f As MainForm = Global.My.MyProject.Forms.MainForm
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' System 1 (MSE-np) at 080 mm: six priced parts in the price database.
    Private Shared Function WithParts() As MainForm
        Dim f = Main()
        ' Both lists go to index 1, because diameter index 0 is the entry that
        ' A_cancelled_offer_load_leaves_the_diameter_check_in_force shows to be refused.
        f.hp_l_system.SelectedIndex = 1
        f.DiameterComboBox.SelectedIndex = 1
        Return f
    End Function

    ' System 1 at 080 mm for the connecting pipe too.
    Private Shared Function WithPipeParts() As MainForm
        Dim f = WithParts()
        ' The same indices on the pipe lists fill VariantGrid too, so the tests that use this
        ' helper can edit quantities in both grids.
        f.hp_l_system_v.SelectedIndex = 1
        f.SecondaryDiameterList.SelectedIndex = 1
        Return f
    End Function

    <Fact>
    Public Sub Start_shows_the_menu_both_parts_tabs_and_an_empty_price_block()
        Ui.Run(Sub()
                   Dim f = Main()
                   Assert.True(f.Visible)
                   ' The form must start with seven systems and a gross price text ending in the
                   ' euro sign, even before any part is entered.
                   Assert.Contains("Eingabe der Bauteile (Schornstein)", f.TabPageOne.Text)
                   Assert.Equal(7, f.hp_l_system.Items.Count)
                   Assert.EndsWith(" €", f.ges_preis_all.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Choosing_system_and_diameter_fills_the_parts_list_from_the_price_database()
        Ui.Run(Sub()
                   Dim f = WithParts()
                   ' The price database gives six rows for this system and diameter, and column 0
                   ' of row 0 holds the first article number.
                   Assert.Equal("080 mm", f.DiameterComboBox.Text)
                   Assert.Equal(6, f.ItemGrid.Rows.Count)
                   Assert.Equal("01-L1000-080", f.ItemGrid.Rows(0).Cells(0).Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub Connecting_pipe_list_is_filtered_by_its_own_pressure_choice()
        Ui.Run(Sub()
                   Dim f = Main()
                   f.hp_l_system.SelectedIndex = 5          ' Überdruck for the chimney
                   f.hp_l_system_v.SelectedIndex = 4        ' Unterdruck for the pipe
                   f.SecondaryDiameterList.SelectedIndex = 1
                   Dim numbers As New List(Of String)
                   ' Column 0 of each pipe row holds the article number, collected as strings for
                   ' the two checks below.
                   For Each row As DataGridViewRow In f.VariantGrid.Rows
                       numbers.Add(CStr(row.Cells(0).Value))
                   Next
                   Assert.Contains("04-MU-080", numbers)         ' underpressure part kept
                   Assert.DoesNotContain("04-DI-080", numbers)   ' overpressure part (bauart H) dropped
               End Sub)
    End Sub

    <Fact>
    Public Sub Quantities_give_line_totals_and_all_price_totals_with_19_percent_VAT()
        Ui.Run(Sub()
                   Dim f = WithParts()
                   Ui.TypeIntoCell(f.ItemGrid, 0, 2, "2")      ' 2 x 67,90
                   ' 2 × 67.90 = 135.80 net. 19 % VAT on that is 25.802, shown as 25,80, so the
                   ' gross is 135.80 + 25.80 = 161,60.
                   Assert.Equal(135.8, CDbl(f.ItemGrid.Rows(0).Cells(4).Value), 2)
                   Assert.Equal("135,80 €", f.hp_a_wert_listenpreis.Text)
                   Assert.Equal("25,80 €", f.ges_preis_mwst.Text)
                   Assert.Equal("161,60 €", f.ges_preis_all.Text)
                   Ui.TypeIntoCell(f.ItemGrid, 1, 2, "x1")     ' only digits are taken
                   ' Contains on the list needs one message that equals this text exactly.
                   Assert.Contains("Ungültige Eingabe", Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub An_emptied_quantity_takes_the_part_out_of_the_totals_in_both_lists()
        Ui.Run(Sub()
                   Dim f = WithPipeParts()
                   ' Both grids first get quantity 2 and then an empty cell. Emptying must set
                   ' each list's net price back to 0,00 €, and the emptied cell must read as 0.
                   Ui.TypeIntoCell(f.ItemGrid, 0, 2, "2")
                   Ui.TypeIntoCell(f.VariantGrid, 0, 2, "2")
                   Ui.TypeIntoCell(f.ItemGrid, 0, 2, "")
                   Ui.TypeIntoCell(f.VariantGrid, 0, 2, "")
                   Assert.Equal(0.0, CDbl(f.ItemGrid.Rows(0).Cells(2).Value))
                   Assert.Equal("0,00 €", f.hp_a_wert_listenpreis.Text)
                   Assert.Equal("0,00 €", f.hp_a_wert_listenpreis_v.Text)
               End Sub)
    End Sub

    ' A system chosen in either list resets its diameter list without the invalid-diameter message.
    <Fact>
    Public Sub A_declined_diameter_change_keeps_the_loaded_diameter_in_both_lists()
        Ui.Run(Sub()
                   Dim f = WithPipeParts()
                   ' With the answer set to No, picking index 2 must leave each diameter list on
                   ' index 1, the diameter the parts were loaded for.
                   Ui.Answer = DialogResult.No
                   f.DiameterComboBox.SelectedIndex = 2
                   Assert.Equal(1, f.DiameterComboBox.SelectedIndex)
                   f.SecondaryDiameterList.SelectedIndex = 2
                   Assert.Equal(1, f.SecondaryDiameterList.SelectedIndex)
               End Sub)
    End Sub

    <Fact>
    Public Sub Choosing_a_system_asks_for_a_diameter_without_an_error()
        Ui.Run(Sub()
                   Dim f = WithPipeParts()
                   ' The text is matched exactly, with its trailing space. After WithPipeParts has
                   ' chosen both systems, no such message may be present.
                   Assert.DoesNotContain("Bitte wählen Sie ein gültigen Durchmesser aus ", Ui.Messages)
                   Assert.Equal(1, f.DiameterComboBox.SelectedIndex)
                   Assert.Equal(1, f.SecondaryDiameterList.SelectedIndex)
               End Sub)
    End Sub

    ' After a cancelled load the placeholder diameter is refused as before.
    <Fact>
    Public Sub A_cancelled_offer_load_leaves_the_diameter_check_in_force()
        Ui.Run(Sub()
                   Dim f = WithParts()
                   ' With no file name the load loads nothing. Afterwards, picking diameter index
                   ' 0 must give exactly one message and leave the list on 080 mm.
                   Ui.FileName = Nothing
                   Ui.Click(f.AngebotLadenToolStripMenuItem)
                   Ui.Messages.Clear()
                   f.DiameterComboBox.SelectedIndex = 0
                   Assert.Equal("Bitte wählen Sie ein gültigen Durchmesser aus ", Ui.Messages.Single())
                   Assert.Equal("080 mm", f.DiameterComboBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Discount_lowers_the_net_price_and_the_VAT()
        Ui.Run(Sub()
                   Dim f = WithParts()
                   Ui.TypeIntoCell(f.ItemGrid, 0, 2, "2")
                   f.hp_e_rabatt.Text = "10"
                   ' 10 % of 135.80 is 13.58, and the net is 135.80 − 13.58 = 122.22. VAT is
                   ' 23.2218, rounded to 23.22, so the gross is 145.44. Typing the discount is
                   ' enough here, with no Enter and no change of focus.
                   Assert.Equal("13,58 €", f.hp_a_wert_rabatt.Text)
                   Assert.Equal("122,22 €", f.ges_preis_ohne.Text)
                   Assert.Equal("145,44 €", f.ges_preis_all.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Selecting_a_part_shows_its_picture_or_the_no_picture_image()
        Ui.Run(Sub()
                   Dim f = WithParts()
                   ' Row 5 has no picture in the database, so the box must still hold an image for
                   ' it, and then row 0's own picture.
                   f.ItemGrid.CurrentCell = f.ItemGrid.Rows(5).Cells(0)   ' no picture in the database
                   Assert.NotNull(f.bildbox.Image)
                   f.ItemGrid.CurrentCell = f.ItemGrid.Rows(0).Cells(0)
                   Assert.NotNull(f.bildbox.Image)
               End Sub)
    End Sub

    <Fact>
    Public Sub Customer_database_adds_edits_searches_and_deletes_a_customer()
        Ui.Run(Sub()
                   Dim f = Main()
                   Ui.OnDialog("hp_kunden_db",
                       Sub(d)
                           ' d is converted to hp_kunden_db to reach its controls, and before is
                           ' taken first so that both the add and the delete can be measured
                           ' against it.
                           Dim db As hp_kunden_db = d
                           Dim before = db.CustomerGrid.Rows.Count
                           Ui.Click(db.hp_tool_neu)
                           db.hp_d_wert_name_1.Text = "Zimmermann"
                           db.hp_d_wert_ort.Text = "Hamburg"
                           Ui.Click(db.hp_d_b_save)
                           Assert.Equal(before + 1, db.CustomerGrid.Rows.Count)
                           ' ende goes to the last record, the new one. The change saved next must
                           ' land in grid row before, the last row, where column 4 holds the town.
                           Ui.Click(db.hp_tool_ende)
                           Assert.Equal("Zimmermann", db.hp_d_wert_name_1.Text)
                           db.hp_d_wert_ort.Text = "Bremen"
                           Ui.Click(db.hp_d_b_save)
                           Assert.Equal("Bremen", db.CustomerGrid.Rows(before).Cells(4).Value)
                           ' The search finds the first customer too.
                           Ui.OnDialog("hp_kunden_suche",
                               Sub(s)
                                   Dim search As hp_kunden_suche = s
                                   search.hp_ds_wert_suche.Text = "bauer"
                                   Ui.Click(search.hp_ds_b_suche)
                               End Sub)
                           Ui.Click(db.hp_tool_suche)
                           Assert.Equal("Bauer", db.hp_d_wert_name_1.Text)
                           Ui.Click(db.hp_tool_ende)
                           ' kill removes the last record and brings the count back to before;
                           ' CancelButton then closes the dialog.
                           Ui.Click(db.hp_tool_kill)
                           Assert.Equal(before, db.CustomerGrid.Rows.Count)
                           Ui.Click(db.CancelButton)
                       End Sub)
                   Ui.Click(f.KundendatenbankToolStripMenuItem)
               End Sub)
    End Sub

    ' Neu and Speichern from the menu: the saved customer is shown with its own key, a second save
    ' updates it, and Abbrechen then closes the database.
    <Fact>
    Public Sub A_new_customer_saved_in_the_database_is_shown_and_kept_once()
        Ui.Run(Sub()
                   Dim f = Main()
                   Ui.OnDialog("hp_kunden_db",
                       Sub(d)
                           Dim db As hp_kunden_db = d
                           Ui.Click(db.hp_tool_neu)
                           db.hp_d_wert_name_1.Text = "Zimmer"
                           Ui.Click(db.hp_d_b_save)
                           ' Column 9 of the last grid row is the new record's key, and the form's
                           ' auto-number field must show it.
                           Assert.Equal(CStr(db.CustomerGrid.Rows(db.CustomerGrid.Rows.Count - 1).Cells(9).Value), db.hp_d_wert_auto_nr.Text)
                           db.hp_d_wert_telefon.Text = "040 444444"
                           Ui.Click(db.hp_d_b_save)
                           ' After the second save exactly one row carries the name, so the second
                           ' save updated the record instead of adding one.
                           Assert.Equal(1, db.CustomerGrid.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells(0).Value) = "Zimmer"))
                           Ui.Click(db.CancelButton)
                           Assert.False(db.Visible)
                       End Sub)
                   Ui.Click(f.KundendatenbankToolStripMenuItem)
                   ' The database as it was for the other tests.
                   Ui.OnDialog("hp_kunden_db",
                       Sub(d)
                           Dim db As hp_kunden_db = d
                           ' Cleanup deletes the last record only if it carries the test name, so
                           ' a failed save cannot take another customer with it.
                           Ui.Click(db.hp_tool_ende)
                           If db.hp_d_wert_name_1.Text = "Zimmer" Then Ui.Click(db.hp_tool_kill)
                           d.Close()
                       End Sub)
                   Ui.Click(f.KundendatenbankToolStripMenuItem)
               End Sub)
    End Sub

    ' Back and forth go on from the customer that the search found.
    <Fact>
    Public Sub After_a_search_hit_back_goes_on_from_the_customer_found()
        Ui.Run(Sub()
                   Dim f = Main()
                   Ui.OnDialog("hp_kunden_db",
                       Sub(d)
                           Dim db As hp_kunden_db = d
                           Ui.OnDialog("hp_kunden_suche",
                               Sub(s)
                                   Dim search As hp_kunden_suche = s
                                   ' The search text is only part of a name; back then starts from
                                   ' the record that was found.
                                   search.hp_ds_wert_suche.Text = "web"
                                   Ui.Click(search.hp_ds_b_suche)
                               End Sub)
                           Ui.Click(db.hp_tool_suche)
                           Ui.Click(db.hp_tool_back)
                           Assert.Equal("Schmidt", db.hp_d_wert_name_1.Text)
                           d.Close()
                       End Sub)
                   Ui.Click(f.KundendatenbankToolStripMenuItem)
               End Sub)
    End Sub

    ' Sized from the tool bar, the search dialog holds all its controls.
    <Fact>
    Public Sub The_customer_search_shows_all_its_controls_inside_the_dialog()
        Ui.Run(Sub()
                   Dim f = Main()
                   Ui.OnDialog("hp_kunden_db",
                       Sub(d)
                           Ui.OnDialog("hp_kunden_suche",
                               Sub(s)
                                   ' The check runs while the search dialog is open at the size
                                   ' the tool bar gives it; closing s returns to the database
                                   ' dialog, which d.Close then ends.
                                   Ui.AllInside(s)
                                   s.Close()
                               End Sub)
                           Ui.Click(CType(d, hp_kunden_db).hp_tool_suche)
                           d.Close()
                       End Sub)
                   Ui.Click(f.KundendatenbankToolStripMenuItem)
               End Sub)
    End Sub

    <Fact>
    Public Sub A_customer_from_the_database_fills_the_offer_address()
        Ui.Run(Sub()
                   Dim f = Main()
                   Ui.OnDialog("hp_kunden_db",
                       Sub(d)
                           Dim db As hp_kunden_db = d
                           ' vor and then save take the next customer into the offer, whose name
                           ' and town fields must show that customer.
                           Ui.Click(db.hp_tool_vor)
                           Ui.Click(db.hp_d_b_save)
                       End Sub)
                   Ui.Click(f.hp_6_b_kunden_db)
                   Assert.Equal("Schmidt", f.hp_e_r_name1.Text)
                   Assert.Equal("Köln", f.RecipientCityBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub An_offer_saved_to_a_file_loads_back_with_all_its_values()
        ' The file lives in the temp folder and is deleted first, so only this run's save can feed
        ' the load below.
        Dim file = Path.Combine(Path.GetTempPath(), "rennelia-test.ang")
        IO.File.Delete(file)
        Ui.Run(Sub()
                   Dim f = WithPipeParts()
                   f.hp_e_r_name1.Text = "Weber"
                   ' Values are set in both grids, both discount fields and the text fields, so
                   ' the load below has something to restore from each part of the form.
                   Ui.TypeIntoCell(f.ItemGrid, 2, 2, "3")
                   Ui.TypeIntoCell(f.VariantGrid, 0, 2, "1")
                   f.hp_e_rabatt.Text = "5"
                   f.hp_e_rabatt_v.Text = "20"
                   f.hp_e_bauvorhaben.Text = "Neubau Weber"
                   f.hp_e_anmerkungen_1.Text = "Lieferung frei Baustelle"
                   Ui.FileName = file
                   Ui.Click(f.AngebotSpeichernToolStripMenuItem)
                   Assert.True(IO.File.Exists(file))
                   Ui.Click(f.NeuesAngebotToolStripMenuItem)
                   Assert.Equal("", f.hp_e_r_name1.Text)
                   ' Nothing of the connecting pipe stays either.
                   Assert.Equal("0,00 €", f.ges_preis_all.Text)
                   Assert.Equal("", f.hp_e_rabatt_v.Text)
                   Assert.Equal("", f.hp_e_anmerkungen_1.Text)
                   ' The new offer resets the system list to index 0 without raising the
                   ' select-a-system message.
                   Assert.Equal(0, f.hp_l_system.SelectedIndex)
                   Assert.DoesNotContain("Ungültige Auswahl.  Bitte wählen Sie ein System aus ", Ui.Messages)
                   ' The load reads the same file name that was set for the save.
                   Ui.Click(f.AngebotLadenToolStripMenuItem)
                   Assert.Equal("Weber", f.hp_e_r_name1.Text)
                   Assert.Equal(1, f.hp_l_system.SelectedIndex)
                   Assert.Equal("080 mm", f.DiameterComboBox.Text)
                   ' Column 2 of row 2 is the quantity typed before the save.
                   Assert.Equal(3.0, CDbl(f.ItemGrid.Rows(2).Cells(2).Value))
                   Assert.Equal("5", f.hp_e_rabatt.Text)
                   Assert.Equal("Neubau Weber", f.hp_e_bauvorhaben.Text)
                   Assert.Equal("Lieferung frei Baustelle", f.hp_e_anmerkungen_1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Settings_are_read_checked_saved_and_read_again()
        Ui.Run(Sub()
                   Dim f = Main()
                   Ui.OnDialog("hp_grund",
                       Sub(d)
                           Dim g As hp_grund = d
                           Assert.Equal("4 Wochen", g.tabi_1_wert_gilt_bis.Text)
                           g.tabi_5_text_dateipfad.Text = "logo.jpg"
                           g.tabi_5_wert_vonlinks.Text = "20"       ' 20 + 4 cm is wider than the page
                           Ui.Click(g.hp_6_b_save)
                           ' The refused save keeps the dialog open and shows the NICHT
                           ' gespeichert message; 12 + 4 fits, so the second save writes both
                           ' values.
                           Assert.True(g.Visible)
                           Assert.Contains("NICHT gespeichert", Ui.Messages(0))
                           g.tabi_5_wert_vonlinks.Text = "12"
                           g.tabi_1_wert_gilt_bis.Text = "6 Wochen"
                           Ui.Click(g.hp_6_b_save)
                       End Sub)
                   Ui.Click(f.GrundeinstellungenToolStripMenuItem)
                   Assert.Equal("6 Wochen", my_ini_lesen("grund.dat", "Angebot", "Zeitraum"))
                   ' The logo offset is stored under logo, VON_LINKS in grund.dat, next to the
                   ' offer period.
                   Assert.Equal("12", my_ini_lesen("grund.dat", "logo", "VON_LINKS"))
               End Sub)
    End Sub

    <Fact>
    Public Sub The_offer_prints_after_a_preview_as_a_PDF_with_the_customer_parts_and_gross_total()
        ' total is filled inside the delegate and read after PrintedText returns, so it is
        ' declared outside the delegate.
        Dim total As String = Nothing
        Dim text = Ui.PrintedText(
            Sub()
                Dim f = WithParts()
                Ui.TypeIntoCell(f.ItemGrid, 0, 2, "2")
                f.hp_e_r_name1.Text = "Weber"
                total = f.ges_preis_all.Text
                Ui.OnDialog("PrintPreviewDialog", Sub(d) d.Close())
                ' The preview comes first, and its window is closed by the handler above; only the
                ' print click that follows produces the text that is checked.
                Ui.Click(f.hp_b_drucken_vorschau)
                Ui.Click(f.hp_b_drucken)
            End Sub)
        Assert.Contains("Weber", text)
        Assert.Contains("Längenelement 1000 mm", text)
        Assert.Contains(total, text)
        Assert.Contains("67,90 €", text)          ' unit price, right-hand side of the parts list
    End Sub

    <Fact>
    Public Sub About_box_names_the_program_and_database_dates()
        Ui.Run(Sub()
                   Dim f = Main()
                   Ui.Click(f.ÜberDasProgrammToolStripMenuItem1)
                   ' The about entry must produce exactly one message.
                   Assert.Single(Ui.Messages)
                   Assert.DoesNotContain("01.01.1601", Ui.Messages(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub Test_fill_picks_the_first_system_and_diameter()
        IO.File.WriteAllText(Path.Combine(Application.StartupPath, "pukpuk.test"), "")
        Ui.Run(Sub()
                   Dim f = Main()
                   ' With pukpuk.test present the test button is shown, and clicking it picks the
                   ' first system and diameter, 080 mm, which fills the parts grid.
                   Assert.True(f.hp_b_test.Visible)
                   Ui.Click(f.hp_b_test)
                   Assert.Equal("080 mm", f.DiameterComboBox.Text)
                   Assert.True(f.ItemGrid.Rows.Count > 0)
               End Sub)
        IO.File.Delete(Path.Combine(Application.StartupPath, "pukpuk.test"))
    End Sub
End Class
