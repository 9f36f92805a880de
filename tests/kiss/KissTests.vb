Imports WindowsApplication1

' 003 (rennelia-kiss-2010.exe): each job from the splash on, through the program's own forms.
Public Class KissTests

    ''' <summary>
    ''' Every form below is reached through this property, so each test uses the default instances
    ''' of the thread that Ui.Run starts for it, and none of a previous test's forms.
    ''' </summary>
    Private Shared ReadOnly Property Forms As Global.WindowsApplication1.My.MyProject.MyForms
        Get
            Return Global.WindowsApplication1.My.MyProject.Forms
        End Get
    End Property

    ' The splash, as the program starts, and a click on its picture.
    Private Shared Sub Start()
        ' The splash is shown first, and its picture is then clicked, as at a program start;
        ' Start_shows_the_splash_and_then_the_choice_of_construction checks that hp_1 is visible
        ' afterwards and the splash is hidden.
        Forms.kiss_start.Show()
        Ui.Click(Forms.kiss_start.start_pic)
    End Sub

    ' Double-walled chimney through the wall, with the test fill's inputs (H2 given), to hp_5.
    Private Shared Sub DoubleWalled(ByVal h2 As String)
        ' The empty pukpuk.test file exists only from here until the calculation click has
        ' returned, and the file is deleted below.
        IO.File.WriteAllText(Path.Combine(Application.StartupPath, "pukpuk.test"), "")
        Start()
        Ui.Click(Forms.hp_1.hp_1_b_dw)
        Ui.Click(Forms.hp_2.ohne_dach_b)
        Ui.Click(Forms.hp_3_a.hp_3_a_b_1)
        ' Ui.Raise finds the non-public OnActivated(EventArgs) and calls it, so hp_4's Activated
        ' handling runs before the test button is pressed, whatever window has focus.
        Ui.Raise(Forms.hp_4, "OnActivated", EventArgs.Empty)
        Ui.Click(Forms.hp_4.hp_4_test)
        ' H2 is set after the test button so the caller's value replaces whatever that click put
        ' in: 2.50 in most tests, or 3 to bring up the bracing dialog.
        Forms.hp_4.hp_4_wert_h2.Text = h2
        ' This must be registered before the click below, because hp_erse opens during that click;
        ' Ui's timer runs the action once on the dialog's own message loop and then drops it.
        Ui.OnDialog("hp_erse", Sub(d) Ui.Click(Forms.hp_erse.hp_erse_b_weiter))
        ' The click returns only after hp_erse has been answered; callers then expect hp_5 to be
        ' visible with the parts in teile.
        Ui.Click(Forms.hp_4.hp_4_b_rechnen)
        IO.File.Delete(Path.Combine(Application.StartupPath, "pukpuk.test"))
    End Sub

    ''' <summary>
    ''' Searches teile from 1 to anz_teile for the first entry with this my_code; when no code
    ''' matches it returns 0, so teile(Part(code)) then reads slot 0.
    ''' </summary>
    Private Shared Function Part(ByVal code As String) As Integer
        For i = 1 To anz_teile
            If teile(i).my_code = code Then Return i
        Next
        Return 0
    End Function

    <Fact>
    Public Sub A_loaded_shaft_offer_leads_back_to_the_shaft_calculation()
        ' The fixed temp path is deleted first, so the load below reads only what this run saved.
        Dim file = Path.Combine(Path.GetTempPath(), "kiss-schacht.ang")
        IO.File.Delete(file)
        Ui.Run(Sub()
                   DoubleWalled("2.50")
                   Ui.Click(Forms.hp_5.hp_5_b_weiter)
                   ' Set before the save click, so the file dialog that the save opens gets this
                   ' path and Ui's timer confirms it through the dialog's own open/save button.
                   Ui.FileName = file
                   Ui.Click(Forms.hp_6.AngebotSpeichernToolStripMenuItem)
                   ' After the save, the saved Bauart is overwritten with "schacht", so loading
                   ' this file takes the shaft path rather than the double-walled one it was saved
                   ' from.
                   my_ini_schreiben(file, "Angebotsdaten", "Bauart", "schacht")
                   Ui.Click(Forms.hp_1.AngebotLadenToolStripMenuItem)
                   ' With a shaft offer loaded, going back from hp_5 leads to hp_schacht; after a
                   ' double-walled calculation the same button leads to hp_4.
                   Ui.Click(Forms.hp_5.hp_5_b_weg)
                   Assert.True(Forms.hp_schacht.Visible)
                   Forms.hp_schacht.Width += 10             ' laid out again by its Resize
                   Ui.AllInside(Forms.hp_schacht)
                   ' Font sizes between 6 and 12 pt pass, so a font that has grown or shrunk
                   ' outside that range fails the test.
                   Assert.InRange(Forms.hp_schacht.hp_s_b_berechnen.Font.Size, 6.0F, 12.0F)
                   ' The test button fills the shaft inputs before the calculation, and that
                   ' calculation brings hp_5 up again.
                   Ui.Click(Forms.hp_schacht.hp_s_test)
                   Ui.Click(Forms.hp_schacht.hp_s_b_berechnen)
                   Assert.True(Forms.hp_5.Visible)
                   ' The second roof entry (16° - 25°) takes the matching roof part.
                   Assert.Equal(1.0, teile(Part("dach-16")).anzahl)
                   ' Only one roof part may be taken: the flat-roof part must stay at 0.
                   Assert.Equal(0.0, teile(Part("dach-5")).anzahl)
               End Sub)
    End Sub

    ' The wizard's screens keep their controls inside the window, with hp_1's captions at their
    ' designed size (11.25 pt), where the forms were autoscaled to a larger font before Load.
    <Fact>
    Public Sub The_wizard_screens_show_their_controls_inside_the_window_at_the_designed_font_size()
        Ui.Run(Sub()
                   Start()
                   ' The upper bound is the designed 11.25 pt, so a caption that was autoscaled to
                   ' a larger size fails here.
                   Assert.InRange(Forms.hp_1.hp_1_b_dw.Font.Size, 9.0F, 11.25F)
                   Ui.AllInside(Forms.hp_1)
                   Ui.Click(Forms.hp_1.hp_1_b_dw)
                   Ui.AllInside(Forms.hp_2)
                   Ui.Click(Forms.hp_2.ohne_dach_b)
                   Ui.AllInside(Forms.hp_3_a)
                   ' DoubleWalled starts again from the splash and clicks its own way through, so
                   ' the clicks above only served to lay out hp_2 and hp_3_a for the checks.
                   DoubleWalled("2.50")
                   Ui.AllInside(Forms.hp_4)
                   Ui.AllInside(Forms.hp_5)
                   ' The sum runs over every column in gg, hidden ones included, and together they
                   ' must fit within its client width.
                   Dim columns = Forms.hp_5.gg.Columns.Cast(Of DataGridViewColumn)().Sum(Function(c) c.Width)
                   Assert.True(columns <= Forms.hp_5.gg.ClientSize.Width, "hp_5.gg columns " & columns)
               End Sub)
    End Sub

    <Fact>
    Public Sub Parts_list_shows_all_or_the_chosen_parts_their_picture_and_the_length_layout()
        Ui.Run(Sub()
                   DoubleWalled("2.50")
                   Dim f = Forms.hp_5
                   ' A second click on hp_5_b_auswahl has to bring back exactly this row count.
                   Dim chosen = f.gg.Rows.Count
                   Ui.Click(f.hp_5_b_auswahl)
                   Assert.NotEqual(chosen, f.gg.Rows.Count)
                   Ui.Click(f.hp_5_b_auswahl)
                   Assert.Equal(chosen, f.gg.Rows.Count)
                   ' Moving the current cell to the first row must load that part's picture into
                   ' bildbox.
                   f.gg.CurrentCell = f.gg.Rows(0).Cells(0)
                   Assert.NotNull(f.bildbox.Image)
                   ' In Profimodus the quantity is edited in the grid, typed as a user does; the row and
                   ' the list price take it at once.
                   Dim number = CStr(f.gg.Rows(0).Cells(0).Value)
                   ' The first cell holds the article number, and First throws when no part
                   ' carries it.
                   Dim part = Enumerable.Range(1, anz_teile).First(Function(i) teile(i).artikel_nr = number)
                   ' The expected list price is the sum of anzahl times e_preis, with this part's
                   ' share moved to a quantity of 7; for example, a sum of 100 with this part at 2
                   ' × 5 gives 100 + (7 − 2) × 5 = 125.
                   Dim total = Enumerable.Range(1, anz_teile).Sum(Function(i) CDbl(teile(i).anzahl * teile(i).e_preis)) + (7 - teile(part).anzahl) * teile(part).e_preis
                   ' Column 2 is the quantity cell that the user types into.
                   Ui.TypeIntoCell(f.gg, 0, 2, "7")
                   Assert.Equal(7.0, teile(part).anzahl)
                   ' Column 4 holds the row's price, compared to 2 decimal places.
                   Assert.Equal(7 * teile(part).e_preis, CDbl(f.gg.Rows(0).Cells(4).Value), 2)
                   ' Format "c" uses the current culture's currency format; Contains is used
                   ' because the label may carry more text around the sum.
                   Assert.Contains(Format(total, "c"), f.hp_5_hoch_bruttopreis.Text)
                   ' The aufbau dialog is closed as soon as it shows, so that the click below can
                   ' return.
                   Ui.OnDialog("aufbau", Sub(d) d.Close())
                   Ui.Click(f.hp_5_b_lang)
                   Assert.True(Forms.aufbau.gg.Rows.Count > 0)
               End Sub)
    End Sub

    ' Emptied, a quantity is 0 in the cell, in the part and in the list price, in the chimney's grid
    ' and in the connecting pipe's.
    <Fact>
    Public Sub An_emptied_quantity_takes_the_part_out_of_both_grids_and_their_list_prices()
        Ui.Run(Sub()
                   DoubleWalled("2.50")
                   Dim f = Forms.hp_5
                   Dim number = CStr(f.gg.Rows(0).Cells(0).Value)
                   Dim part = Enumerable.Range(1, anz_teile).First(Function(i) teile(i).artikel_nr = number)
                   ' This is the list price once the emptied part's share is taken away.
                   Dim total = Enumerable.Range(1, anz_teile).Sum(Function(i) CDbl(teile(i).anzahl * teile(i).e_preis)) - teile(part).anzahl * teile(part).e_preis
                   Ui.TypeIntoCell(f.gg, 0, 2, "")
                   ' An empty entry must read back as 0 in the cell, and not as an empty value.
                   Assert.Equal(0.0, CDbl(f.gg.Rows(0).Cells(2).Value))
                   Assert.Equal(0.0, teile(part).anzahl)
                   Assert.Contains(Format(total, "c"), f.hp_5_hoch_bruttopreis.Text)
                   ' The emptied part keeps its row, and a later row still takes its quantity.
                   Dim later = CInt(f.gg.Rows(1).Cells(5).Value)
                   ' One more than the current quantity, so the assertion can only pass if the
                   ' typed value was taken.
                   Dim wanted = teile(later).anzahl + 1
                   Ui.TypeIntoCell(f.gg, 1, 2, CStr(wanted))
                   Assert.Equal(wanted, teile(later).anzahl)
                   Assert.Equal(0.0, teile(part).anzahl)
                   ' Choosing index 1 in both lists fills gg_v with the connecting pipe's parts.
                   f.hp_5_l_system.SelectedIndex = 1
                   f.hp_5_l_du.SelectedIndex = 1
                   ' The connecting pipe's parts start at 0, its clamps and seals follow the pipes.
                   Dim pipe = CInt(f.gg_v.Rows(0).Cells(5).Value)
                   ' Typing 2 first makes sure there is a price to clear, so the checks below
                   ' prove that emptying the cell takes it away again.
                   Ui.TypeIntoCell(f.gg_v, 0, 2, "2")
                   Assert.NotEqual("", f.hp_5_hoch_bruttopreis_v.Text)
                   Ui.TypeIntoCell(f.gg_v, 0, 2, "")
                   Assert.Equal(0.0, CDbl(f.gg_v.Rows(0).Cells(2).Value))
                   Assert.Equal(0.0, v_teile(pipe).anzahl)
                   Assert.Equal(0.0, CDbl(f.gg_v.Rows(0).Cells(4).Value))
                   ' With no connecting-pipe part left, the label shows nothing at all, not a zero
                   ' sum.
                   Assert.Equal("", f.hp_5_hoch_bruttopreis_v.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Settings_are_saved_to_grund_dat_and_read_again()
        Ui.Run(Sub()
                   Start()
                   ' Registered before the menu click, because hp_grund opens during it; the
                   ' action changes the validity period and saves.
                   Ui.OnDialog("hp_grund",
                       Sub(d)
                           Forms.hp_grund.tabi_1_wert_gilt_bis.Text = "2 Wochen"
                           Ui.Click(Forms.hp_grund.hp_6_b_save)
                       End Sub)
                   Ui.Click(Forms.hp_1.hp_menu_grundeinstellungen)
                   ' The value is read back straight from grund.dat (section angebot, key
                   ' zeitraum), not from the form.
                   Assert.Equal("2 Wochen", my_ini_lesen("grund.dat", "angebot", "zeitraum"))
                   ' Registered again because each registration is used once; the reopened dialog
                   ' must show the saved value, and it is put back to "4 Wochen", which the print
                   ' test looks for.
                   Ui.OnDialog("hp_grund",
                       Sub(d)
                           Assert.Equal("2 Wochen", Forms.hp_grund.tabi_1_wert_gilt_bis.Text)
                           Forms.hp_grund.tabi_1_wert_gilt_bis.Text = "4 Wochen"
                           Ui.Click(Forms.hp_grund.hp_6_b_save)
                       End Sub)
                   Ui.Click(Forms.hp_1.hp_menu_grundeinstellungen)
               End Sub)
    End Sub

    <Fact>
    Public Sub About_shows_the_dates_and_back_buttons_return_through_the_wizard()
        Ui.Run(Sub()
                   Start()
                   ' The About message box is closed by Ui's timer, which also records its text in
                   ' Ui.Messages.
                   Ui.Click(Forms.hp_1.uberKissToolStripMenuItem)
                   ' Exactly one message box may have come up.
                   Assert.Single(Ui.Messages)
                   Assert.DoesNotContain("1601", Ui.Messages(0))
                   Ui.Click(Forms.hp_1.hp_1_b_dw)
                   ' The back button on hp_2 must hide it and show hp_1 again.
                   Ui.Click(Forms.hp_2.hp_2_back_b)
                   Assert.True(Forms.hp_1.Visible)
                   Assert.False(Forms.hp_2.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub The_offer_prints_after_a_preview_as_a_PDF_with_its_gross_total()
        ' Filled inside the body, which runs on Ui's worker thread, and read after PrintedText
        ' returns.
        Dim total As String = Nothing
        Dim text = Ui.PrintedText(
            Sub()
                DoubleWalled("2.50")
                Ui.Click(Forms.hp_5.hp_5_b_weiter)
                ' The gross total is taken before printing, to be found again in the PDF.
                total = Forms.hp_6.hp_6_summe_bruttoendpreis.Text
                ' The first print goes to the preview, whose window Ui closes by its type name.
                Ui.OnDialog("hp_druck", Sub(d) Ui.Click(Forms.hp_druck.hp_druck_vorschau))
                Ui.OnDialog("PrintPreviewDialog", Sub(d) d.Close())
                Ui.Click(Forms.hp_6.hp_6_b_drucken)
                ' Registered again for the second print click, since the first registration was
                ' used up; this time the print button is pressed.
                Ui.OnDialog("hp_druck", Sub(d) Ui.Click(Forms.hp_druck.hp_druck_drucken))
                Ui.Click(Forms.hp_6.hp_6_b_drucken)
            End Sub)
        ' text holds the PDF's text as pdftotext gives it, once a new file has arrived in the
        ' folder.
        Assert.Contains("Muster Haustechnik GmbH", text)
        ' This is the period that the settings test leaves in grund.dat.
        Assert.Contains("4 Wochen", text)
        Assert.Contains(total, text)
    End Sub

    <Fact>
    Public Sub Offset_past_the_roof_with_optional_parts_takes_the_offset_length_and_the_chosen_parts()
        ' Created outside Ui.Run and deleted after it, so the file stays for the whole run.
        IO.File.WriteAllText(Path.Combine(Application.StartupPath, "pukpuk.test"), "")
        Ui.Run(Sub()
                   Start()
                   Ui.Click(Forms.hp_1.hp_1_b_dw)
                   ' The offset construction leads to hp_3_c rather than hp_3_a.
                   Ui.Click(Forms.hp_2.mit_versatz_b)
                   Ui.Click(Forms.hp_3_c.hp_3_c_b_1)
                   Ui.Raise(Forms.hp_4, "OnActivated", EventArgs.Empty)
                   Ui.Click(Forms.hp_4.hp_4_test)
                   ' The offset is chosen after the test button, so the fill does not overwrite
                   ' it.
                   Forms.hp_4.hp_4_l_versatz.SelectedIndex = 2
                   Ui.OnDialog("hp_erse",
                       Sub(d)
                           ' The dialog's Activated handling runs first, so the options set below
                           ' are not reset by it.
                           Ui.Raise(d, "OnActivated", EventArgs.Empty)
                           Forms.hp_erse.hp_erse_k_wand_500.Checked = True
                           Forms.hp_erse.hp_erse_k_stutzen.Checked = True
                           Forms.hp_erse.hp_erse_l_du_stutzen.SelectedIndex = 1
                           Ui.Click(Forms.hp_erse.hp_erse_b_weiter)
                       End Sub)
                   Ui.Click(Forms.hp_4.hp_4_b_rechnen)
                   Assert.True(Forms.hp_5.Visible)
                   Assert.Equal(1.0, teile(Part("wand-500")).anzahl)
                   ' Exactly one part whose code starts with "stutzen-" must be taken, whatever
                   ' its width.
                   Assert.Equal(1.0, teile(Enumerable.Range(1, anz_teile).First(Function(i) teile(i).my_code.StartsWith("stutzen-"))).anzahl)
                   Assert.True(teile(Part("b-30")).anzahl > 0)
               End Sub)
        IO.File.Delete(Path.Combine(Application.StartupPath, "pukpuk.test"))
    End Sub

    ' Above the offset, 1.96 m less the 80 mm to the bracket is two full elements and no rest.
    <Fact>
    Public Sub An_offset_length_of_whole_elements_takes_no_further_element()
        IO.File.WriteAllText(Path.Combine(Application.StartupPath, "pukpuk.test"), "")
        Ui.Run(Sub()
                   Start()
                   Ui.Click(Forms.hp_1.hp_1_b_dw)
                   Ui.Click(Forms.hp_2.mit_versatz_b)
                   Ui.Click(Forms.hp_3_c.hp_3_c_b_1)
                   Ui.Raise(Forms.hp_4, "OnActivated", EventArgs.Empty)
                   Ui.Click(Forms.hp_4.hp_4_test)
                   Forms.hp_4.hp_4_l_versatz.SelectedIndex = 2
                   ' With the offset chosen, H2 is set to 1.96; 1960 mm less 80 mm leaves 1880 mm.
                   Forms.hp_4.hp_4_wert_h2.Text = "1.96"
                   Ui.OnDialog("hp_erse", Sub(d) Ui.Click(Forms.hp_erse.hp_erse_b_weiter))
                   Ui.Click(Forms.hp_4.hp_4_b_rechnen)
                   Assert.Equal(2, b_teile(4, 1))
                   Assert.Equal(0, b_teile(4, 2))
               End Sub)
        IO.File.Delete(Path.Combine(Application.StartupPath, "pukpuk.test"))
    End Sub

    <Fact>
    Public Sub Start_shows_the_splash_and_then_the_choice_of_construction()
        Ui.Run(Sub()
                   Start()
                   Assert.True(Forms.hp_1.Visible)
                   Assert.False(Forms.kiss_start.Visible)
                   Assert.True(Forms.hp_1.hp_1_b_dw.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' At 2.50 m no bracing may be added; compare this with the 3 m test.
    ''' </summary>
    <Fact>
    Public Sub Double_walled_calculation_gives_the_parts_list_with_quantities_and_price()
        Ui.Run(Sub()
                   DoubleWalled("2.50")
                   Assert.True(Forms.hp_5.Visible)
                   Assert.True(Forms.hp_5.gg.Rows.Count > 0)
                   Assert.True(teile(Part("l-100")).anzahl > 0)
                   Assert.True(teile(Part("ma")).anzahl > 0)
                   Assert.Equal(0, teile(Part("abspann-2")).anzahl)
               End Sub)
    End Sub

    ' Back from the parts list, the wizard's height form takes new heights and calculates again.
    <Fact>
    Public Sub A_second_calculation_after_going_back_from_the_parts_list_gives_the_new_parts()
        Ui.Run(Sub()
                   DoubleWalled("2.50")
                   ' The quantity from the first calculation, which the new height must lower.
                   Dim first = teile(Part("l-100")).anzahl
                   Ui.Click(Forms.hp_5.hp_5_b_weg)
                   Assert.True(Forms.hp_4.Visible)
                   ' H1 changes here, while H2 stays at 2.50.
                   Forms.hp_4.hp_4_wert_h1.Text = "6.10"
                   ' Each calculation opens hp_erse again, so the answer must be registered again.
                   Ui.OnDialog("hp_erse", Sub(d) Ui.Click(Forms.hp_erse.hp_erse_b_weiter))
                   Forms.hp_4.hp_4_b_rechnen.PerformClick()     ' as a user's click: only on an enabled form
                   Assert.True(Forms.hp_5.Visible)
                   Assert.True(teile(Part("l-100")).anzahl < first)
               End Sub)
    End Sub

    <Fact>
    Public Sub Three_metres_above_the_roof_asks_for_a_bracing_and_adds_it()
        Ui.Run(Sub()
                   ' Registered before DoubleWalled because the bracing dialog opens during its
                   ' calculation click; it sits under its own key beside DoubleWalled's hp_erse
                   ' entry.
                   Ui.OnDialog("hp_abspann",
                       Sub(d)
                           Forms.hp_abspann.hp_ap_p_2.Checked = True
                           Ui.Click(Forms.hp_abspann.hp_ap_b_ok)
                       End Sub)
                   ' A height of 3 brings up the bracing dialog, where 2.50 does not.
                   DoubleWalled("3")
                   Assert.Equal(1, teile(Part("abspann-2")).anzahl)
               End Sub)
    End Sub

    <Fact>
    Public Sub Choosing_a_connecting_pipe_keeps_the_chimney_parts()
        Ui.Run(Sub()
                   DoubleWalled("2.50")
                   ' The count of chimney parts before the pipe is chosen.
                   Dim chimney = anz_teile
                   Forms.hp_5.hp_5_l_system.SelectedIndex = 1
                   Forms.hp_5.hp_5_l_du.SelectedIndex = 1
                   Assert.True(anz_v_teile > 0)
                   Assert.True(Forms.hp_5.gg_v.Rows.Count > 0)
                   ' Filling v_teile must leave anz_teile as it was.
                   Assert.Equal(chimney, anz_teile)
               End Sub)
    End Sub

    ' The test fill's 80 mm liner, widened to 100 mm in hp_erse.
    <Fact>
    Public Sub Single_walled_liner_calculation_gives_a_parts_list_with_the_chosen_widening()
        IO.File.WriteAllText(Path.Combine(Application.StartupPath, "pukpuk.test"), "")
        Ui.Run(Sub()
                   Start()
                   Ui.Click(Forms.hp_1.hp_1_b_ew)
                   Ui.Raise(Forms.hp_ew, "OnActivated", EventArgs.Empty)
                   Ui.Click(Forms.hp_ew.test_button)
                   ' The test button's fill sets the diameter to 80 mm, which the widening below
                   ' starts from.
                   Assert.Equal("80 mm", Forms.hp_ew.hp_ew_l_du.Text)
                   Ui.OnDialog("hp_erse",
                       Sub(d)
                           Ui.Raise(d, "OnActivated", EventArgs.Empty)
                           Forms.hp_erse.hp_erse_k_wahl.Checked = True
                           ' The item is matched by its full text, so it must equal the list entry
                           ' exactly.
                           Forms.hp_erse.hp_erse_l_wahl.SelectedItem = "Erweiterung von 80 mm auf 100 mm"
                           Ui.Click(Forms.hp_erse.hp_erse_b_weiter)
                       End Sub)
                   Ui.Click(Forms.hp_ew.hp_ew_b_rechnen)
                   Assert.True(Forms.hp_5.Visible)
                   Assert.True(anz_teile > 0)
                   Assert.True(teile(Part("ka")).anzahl > 0)
                   Assert.Equal(1.0, teile(Part("erse-080-100")).anzahl)
               End Sub)
        IO.File.Delete(Path.Combine(Application.StartupPath, "pukpuk.test"))
    End Sub

    <Fact>
    Public Sub A_too_small_shaft_keeps_the_calculation_off_until_it_is_corrected()
        Ui.Run(Sub()
                   Start()
                   Ui.Click(Forms.hp_1.hp_1_b_ew)
                   Dim f = Forms.hp_ew
                   ' Each Text assignment runs the form's change handling at once, so the button's
                   ' state can be checked straight after it without any click.
                   f.hp_ew_wert_mass_a.Text = "150"
                   f.hp_ew_wert_mass_b.Text = "80"
                   f.hp_ew_wert_gesamthoch.Text = "10"
                   ' A shaft of 150 × 80 keeps the calculation off.
                   Assert.False(f.hp_ew_b_rechnen.Enabled)
                   f.hp_ew_wert_mass_b.Text = "150"
                   ' Once corrected to 150 × 150, the calculation is enabled.
                   Assert.True(f.hp_ew_b_rechnen.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Offer_totals_refuse_a_discount_above_the_maximum_and_take_one_below()
        Ui.Run(Sub()
                   DoubleWalled("2.50")
                   Ui.Click(Forms.hp_5.hp_5_b_weiter)
                   Dim f = Forms.hp_6
                   f.hp_6_rabatt_dw.Text = "40"
                   ' The discount is checked on LostFocus, which is raised here through
                   ' OnLostFocus, since no real focus change takes place.
                   Ui.Raise(f.hp_6_rabatt_dw, "OnLostFocus", EventArgs.Empty)
                   ' The first recorded message box must name the 30 % maximum.
                   Assert.Contains("Maximalrabatt 30 %", Ui.Messages(0))
                   ' The refused value is cleared from the box.
                   Assert.Equal("", f.hp_6_rabatt_dw.Text)
                   f.hp_6_rabatt_dw.Text = "10"
                   Ui.Raise(f.hp_6_rabatt_dw, "OnLostFocus", EventArgs.Empty)
                   Assert.Equal("10", f.hp_6_rabatt_dw.Text)
                   ' A discount of 10 must not bring up any further message.
                   Assert.Single(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub A_customer_picked_in_the_database_reaches_the_offer()
        Ui.Run(Sub()
                   DoubleWalled("2.50")
                   Ui.Click(Forms.hp_5.hp_5_b_weiter)
                   Ui.OnDialog("hp_kunden_db",
                       Sub(d)
                           ' The customer database moves on to the next record, which is then
                           ' taken over.
                           Ui.Click(Forms.hp_kunden_db.hp_tool_vor)
                           Ui.Click(Forms.hp_kunden_db.hp_d_b_save)
                       End Sub)
                   Ui.Click(Forms.hp_6.hp_6_b_kunden_db)
                   ' The expected surname comes from that record.
                   Assert.Equal("Schmidt", Forms.hp_6.hp_6_wert_name1.Text)
                   Assert.True(Forms.hp_5.Enabled)              ' the way back through the wizard stays usable
               End Sub)
    End Sub

    <Fact>
    Public Sub A_saved_offer_loads_back_with_its_parts_discounts_and_discount_codes()
        Dim file = Path.Combine(Path.GetTempPath(), "kiss-test.ang")
        IO.File.Delete(file)
        Ui.Run(Sub()
                   DoubleWalled("2.50")
                   ' A system is chosen so that the save has an akt_system to write.
                   Forms.hp_5.hp_5_l_system.SelectedIndex = 1
                   Ui.Click(Forms.hp_5.hp_5_b_weiter)
                   Dim f = Forms.hp_6
                   f.hp_6_rabatt_dw.Text = "12"
                   ' The 12 % discount is taken, and with it the total to compare after loading.
                   Ui.Raise(f.hp_6_rabatt_dw, "OnLostFocus", EventArgs.Empty)
                   Dim total = f.hp_6_summe_bruttoendpreis.Text
                   Dim count = anz_teile
                   Dim code = teile(1).rabatt_code
                   Ui.FileName = file
                   Ui.Click(f.AngebotSpeichernToolStripMenuItem)
                   ' The saved akt_system must equal the text of the chosen system.
                   Assert.Equal(Forms.hp_5.hp_5_l_system.Text, my_ini_lesen(file, "Angebotsdaten", "akt_system"))
                   ' Zeroed so that the count checked after loading can only come from the file.
                   anz_teile = 0
                   ' Loaded from the start form, as the user sees it.
                   f.Visible = False
                   Forms.hp_1.Visible = True
                   ' While hp_6 is hidden its discount box reads empty, so the 12 checked later
                   ' must come from the loaded offer.
                   Assert.Equal("", f.hp_6_rabatt_dw.Text)
                   Ui.Click(Forms.hp_1.AngebotLadenToolStripMenuItem)
                   ' The load restores the parts and the first part's discount code.
                   Assert.Equal(count, anz_teile)
                   Assert.Equal(code, teile(1).rabatt_code)
                   Assert.True(Forms.hp_5.Visible)
                   Ui.Click(Forms.hp_5.hp_5_b_weiter)
                   ' Going forward again to hp_6 shows the saved discount and the same gross
                   ' total.
                   Assert.Equal("12", f.hp_6_rabatt_dw.Text)
                   Assert.Equal(total, f.hp_6_summe_bruttoendpreis.Text)
               End Sub)
    End Sub
End Class
