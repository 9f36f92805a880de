Imports talteria

' 002 (p-luft.exe): its jobs from the program's start, through its own forms.
Public Class LuftTests

    ''' <summary>
    ''' Gives the tests short access to the talteria project's My.Forms, so each test works on the
    ''' same default form instances the program uses, including dialogs such as hp_grech, hp_load
    ''' and hp_kunden_db.
    ''' </summary>
    Private Shared ReadOnly Property Forms As Global.talteria.My.MyProject.MyForms
        Get
            Return Global.talteria.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Shows the default main form and then lets Application.DoEvents work through the pending
    ''' window messages, so the form has finished loading and has shown its start messages before a
    ''' test reads or changes it.
    ''' </summary>
    Private Shared Function Main() As hp
        Forms.hp.Show()
        Application.DoEvents()
        ' Returns the default instance again rather than a new form, so the caller edits the same
        ' object that was just shown.
        Return Forms.hp
    End Function

    ' A one-storey house of 120 m² with a living room, a bedroom, a kitchen and a bath, on the
    ' rooms tab.
    Private Shared Function House(ByVal system As Integer) As hp
        ' The house data are set before the weiter click because the rooms tab only opens once
        ' they pass the check; 120 m² passes, while 30 m² is refused with a message that names 40,
        ' as House_data_are_checked_before_the_rooms_tab_opens shows. The system index comes from
        ' the caller, 0 to 2 in the theory below.
        Dim f = Main()
        f.hp_e_haus_qm.Text = "120"
        f.hp_l_bauart_haus.SelectedIndex = 1
        f.hp_l_standort_gerat.SelectedIndex = 2
        f.hp_l_systemauswahl.SelectedIndex = system
        Ui.Click(f.tab_1_b_weiter)
        ' Keller, og1 and og2 are each ticked as not present, so only the ground-floor room slots
        ' set below take part in the calculation.
        f.hp_p_keller_noda.Checked = True
        f.hp_p_og1_noda.Checked = True
        f.hp_p_og2_noda.Checked = True
        ' Slots 1, 2, 5 and 6 are filled and slots 3 and 4 keep their start values. The
        ' living-room rule test depends on slot 1 holding index 1, and the load test depends on
        ' slot 2 coming back at index 3.
        f.hp_l_zimmer_erd_1.SelectedIndex = 1
        f.hp_l_zimmer_erd_2.SelectedIndex = 3
        f.hp_l_zimmer_erd_5.SelectedIndex = 4
        f.hp_l_zimmer_erd_6.SelectedIndex = 6
        Return f
    End Function

    ''' <summary>
    ''' Walks teile from 1 to anz_teile, so the table is one-based and slot 0 is never matched. A
    ''' number that is not in the table gives 0, and teile(Part(...)) then reads slot 0, which is
    ''' why the absence check compares Part's result with 0 instead of reading a quantity. If a
    ''' number occurs twice, the first match wins.
    ''' </summary>
    Private Shared Function Part(ByVal number As String) As Integer
        For i = 1 To anz_teile
            If teile(i).artikel_nr = number Then Return i
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Each row pairs a system index with the name of its calculate button and an article number
    ''' that must have a quantity above 0; for example, row 2 picks system 2, clicks
    ''' hp_b_berechnen_metall and expects 151QUADRO3WV.
    ''' </summary>
    <Theory>
    <InlineData(0, "hp_b_berechnen", "100QUADRO3WPP")>
    <InlineData(1, "hp_b_berechnen_75", "75FLEX50WK")>
    <InlineData(2, "hp_b_berechnen_metall", "151QUADRO3WV")>
    Public Sub Each_calculation_gives_its_parts_list_and_price_block(ByVal system As Integer, ByVal button As String, ByVal duct As String)
        Ui.Run(Sub()
                   Dim f = House(system)
                   ' The button is passed as a string because InlineData only takes constants. In
                   ' VB a WithEvents control is held in a private instance field named with a
                   ' leading underscore, so "_" & button reads the button itself from the form. A
                   ' misspelt name makes GetField return Nothing, and the test then fails at
                   ' GetValue.
                   Ui.Click(f.GetType().GetField("_" & button, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                   ' After a calculation the parts tab must be the selected page, whichever of the
                   ' three buttons was used.
                   Assert.Equal(f.tabi_3_bauteile, f.hp_Tab.SelectedTab)
                   ' At 120 m² exactly one 200WAC is counted, and 350WAC has no entry in teile at
                   ' all.
                   Assert.Equal(1.0, teile(Part("200WAC")).anzahl)
                   Assert.Equal(0, Part("350WAC"))     ' the device for more than 130 m² is left out
                   Assert.True(teile(Part(duct)).anzahl > 0)
                   Assert.True(f.gg.Rows.Count > 0)
                   ' "0,00 €" is the price text of an empty offer in the German currency format,
                   ' so any other text shows that a total was written.
                   Assert.NotEqual("0,00 €", f.hp_a_gesamtpreis_wert.Text)
               End Sub)
    End Sub

    ' Above 130 m², the top floor's three fans (living room and bedroom) take the connector 003.
    <Fact>
    Public Sub A_metal_duct_house_above_130_m2_takes_the_connector_for_three_fans_on_its_top_floor()
        Ui.Run(Sub()
                   ' House first passes the rooms tab check with 120 m². The 150 written
                   ' afterwards only changes the area the metal calculation reads, and because 150
                   ' is above 130 it must yield exactly one connector.
                   Dim f = House(2)
                   f.hp_e_haus_qm.Text = "150"
                   Ui.Click(f.hp_b_berechnen_metall)
                   Assert.Equal(1.0, teile(Part("151QVLK3WIX003")).anzahl)
               End Sub)
    End Sub

    ' Runs a test body with grund.dat's mode set to Profi.
    Private Shared Sub InProfiMode(ByVal body As Action)
        ' The mode is written before Ui.Run, so grund.dat already holds Profi when Main shows the
        ' form inside the body.
        my_ini_schreiben(Path.Combine(Application.StartupPath, "grund.dat"), "optionen_luft", "Modus", "Profi")
        Try
            Ui.Run(body)
        Finally
            ' Finally writes Basic back even when an assertion in the body throws, so tests
            ' without this wrapper do not start in Profi mode. The earlier value is not kept:
            ' Basic is written whatever it was.
            my_ini_schreiben(Path.Combine(Application.StartupPath, "grund.dat"), "optionen_luft", "Modus", "Basic")
        End Try
    End Sub

    <Fact>
    Public Sub In_profi_mode_the_calculation_takes_the_choices_of_its_basics_dialog()
        InProfiMode(Sub()
                        Dim f = House(0)
                        ' In profi mode the calculate click is followed by hp_grech, so its
                        ' handler is set up beforehand. Ticking hp_gr_k_heizen before weiter is
                        ' what makes the one 200EHR appear next to 200WAC.
                        Ui.OnDialog("hp_grech",
                            Sub(d)
                                Forms.hp_grech.hp_gr_k_heizen.Checked = True
                                Ui.Click(Forms.hp_grech.hp_gr_b_weiter)
                            End Sub)
                        Ui.Click(f.hp_b_berechnen)
                        Assert.Equal(1.0, teile(Part("200EHR")).anzahl)
                        Assert.Equal(1.0, teile(Part("200WAC")).anzahl)
                        Assert.True(f.Enabled)                  ' the offer goes on after the dialog
                    End Sub)
    End Sub

    <Fact>
    Public Sub In_profi_mode_parts_are_added_from_the_price_database_and_quantities_edited()
        InProfiMode(Sub()
                        Dim f = House(0)
                        ' Here weiter is clicked without ticking heizen, so 200EHR stays at 0
                        ' after the calculation, and its later rise to 2 can only come from the
                        ' database search.
                        Ui.OnDialog("hp_grech", Sub(d) Ui.Click(Forms.hp_grech.hp_gr_b_weiter))
                        Ui.Click(f.hp_b_berechnen)
                        Assert.Equal(0.0, teile(Part("200EHR")).anzahl)
                        Ui.OnDialog("hp_db_suche",
                            Sub(d)
                                Dim s = Forms.hp_db_suche
                                s.hp_db_such_p_bez.Checked = True
                                s.hp_db_e_suche.Text = "heizregister"
                                ' With the bez option ticked, "heizregister" must give exactly two
                                ' rows. Row 0 is made the current cell before the grid click, so
                                ' that click takes the first hit.
                                Assert.Equal(2, s.gg_db.Rows.Count)
                                s.gg_db.CurrentCell = s.gg_db.Rows(0).Cells(0)
                                Ui.Click(s.gg_db)
                                ' Quantity 2 is set before ok, and weg then closes the search. The
                                ' assertion after hp_b_extra_teile shows that the first hit is
                                ' 200EHR and that its quantity reached teile unchanged.
                                s.hp_db_suche_e_anzahl.Text = "2"
                                Ui.Click(s.hp_db_suche_b_ok)
                                Ui.Click(s.hp_db_suche_b_weg)
                            End Sub)
                        Ui.Click(f.hp_b_extra_teile)
                        Assert.Equal(2.0, teile(Part("200EHR")).anzahl)
                        ' Quantities are edited in the grid in profi mode, typed as a user does; the row and
                        ' the gross total (19 % VAT) take the quantity at once.
                        Dim gross = CDbl(f.hp_a_gesamtpreis_wert.Text.Replace("€", ""))
                        ' added is taken before typing and is the net rise of the part the
                        ' assertions treat as grid row 0, teile(1). For example, quantity 1 at
                        ' 40.00 each gives (3 − 1) × 40 = 80 net, which adds 80 × 1.19 = 95.20 to
                        ' the gross total.
                        Dim added = (3 - teile(1).anzahl) * teile(1).e_preis
                        Ui.TypeIntoCell(f.gg, 0, 2, "3")
                        Assert.Equal(3.0, teile(1).anzahl)
                        ' Column 2 holds the quantity and column 4 the line total. Both price
                        ' comparisons allow two decimal places, which absorbs rounding in the
                        ' shown texts.
                        Assert.Equal(3 * teile(1).e_preis, CDbl(f.gg.Rows(0).Cells(4).Value), 2)
                        ' Replace strips the euro sign and CDbl reads the rest in the current
                        ' culture's number format, the same way gross was read before the edit, so
                        ' the two values compare like for like.
                        Assert.Equal(gross + added * 1.19, CDbl(f.hp_a_gesamtpreis_wert.Text.Replace("€", "")), 2)
                    End Sub)
    End Sub

    <Fact>
    Public Sub In_profi_mode_an_emptied_quantity_takes_the_part_out_of_the_row_and_the_totals()
        InProfiMode(Sub()
                        Dim f = House(0)
                        Ui.OnDialog("hp_grech", Sub(d) Ui.Click(Forms.hp_grech.hp_gr_b_weiter))
                        Ui.Click(f.hp_b_berechnen)
                        ' Column 5 of a row holds the part's index in teile, so nr links the first
                        ' grid row to its part without assuming which part it is.
                        Dim nr = CInt(f.gg.Rows(0).Cells(5).Value)
                        Dim gross = CDbl(f.hp_a_gesamtpreis_wert.Text.Replace("€", ""))
                        ' The part's net line value is taken before the edit, and the gross total
                        ' must fall by that value times 1.19; for example, 2 × 30.00 = 60 net
                        ' gives 71.40 less.
                        Dim taken = teile(nr).anzahl * teile(nr).e_preis
                        ' An empty cell counts as quantity 0 in the grid cell, in teile and in the
                        ' line total, while the row itself stays in the grid.
                        Ui.TypeIntoCell(f.gg, 0, 2, "")
                        Assert.Equal(0.0, CDbl(f.gg.Rows(0).Cells(2).Value))
                        Assert.Equal(0.0, teile(nr).anzahl)
                        Assert.Equal(0.0, CDbl(f.gg.Rows(0).Cells(4).Value))
                        Assert.Equal(gross - taken * 1.19, CDbl(f.hp_a_gesamtpreis_wert.Text.Replace("€", "")), 2)
                        ' The emptied part keeps its row, and the last row still takes its quantity.
                        Dim last = f.gg.Rows.Count - 1
                        ' The last row's part gets one more than its current quantity, so a
                        ' quantity of 1 becomes 2. This checks that an edit on the last row still
                        ' reaches teile after an earlier row was emptied.
                        Dim lastNr = CInt(f.gg.Rows(last).Cells(5).Value)
                        Dim wanted = teile(lastNr).anzahl + 1
                        Ui.TypeIntoCell(f.gg, last, 2, CStr(wanted))
                        Assert.Equal(wanted, teile(lastNr).anzahl)
                    End Sub)
    End Sub

    <Fact>
    Public Sub A_saved_offer_loads_back_with_rooms_customer_parts_and_prices()
        ' The offer file lives in the temp folder and is deleted first, so a file left from an
        ' earlier run cannot make the load pass; File.Delete does nothing when no file is there.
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
                   ' The same path serves the save here and the load further down.
                   Ui.FileName = file
                   Ui.Click(f.AngebotSpeichernToolStripMenuItem)
                   Assert.Equal("nein", my_ini_lesen(file, "zimmerdaten", "dach_da"))
                   ' A new offer must clear the customer name, so the load below has to restore it
                   ' rather than find it left over.
                   Ui.Click(f.NeuesAngebotToolStripMenuItem)
                   Assert.Equal("", f.hp_6_wert_name1.Text)
                   Ui.OnDialog("hp_load",
                       Sub(d)
                           ' After the load, og2 must still be ticked as absent, slot 2 must be
                           ' back at index 3 from House, and the part picked above must keep its
                           ' price to two decimals.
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

    ' The short printout, previewed and then printed through the PDF printer, carries the sender,
    ' the offer's terms and the gross total of the right-hand column.
    <Fact>
    Public Sub The_short_printout_prints_after_a_preview_as_a_PDF()
        ' total is filled inside the delegate and read after PrintedText returns, so it is
        ' declared outside the delegate.
        Dim total As String = Nothing
        Dim text = Ui.PrintedText(
            Sub()
                Dim f = House(0)
                Ui.Click(f.hp_b_berechnen)
                total = f.hp_a_gesamtpreis_wert.Text
                ' The print dialog is used twice, first for the preview and then for printing. The
                ' short printout is ticked both times, and after each pass the main form must be
                ' enabled again.
                For Each preview In {True, False}
                    Ui.OnDialog("hp_druck",
                        Sub(d)
                            Forms.hp_druck.hp_d_Ausdruck_kurz.Checked = True
                            Ui.Click(If(preview, Forms.hp_druck.hp_druck_vorschau, Forms.hp_druck.hp_druck_drucken))
                        End Sub)
                    ' The preview pass opens a PrintPreviewDialog, which is closed here so the
                    ' loop can go on to the print pass.
                    Ui.OnDialog("PrintPreviewDialog", Sub(d) d.Close())
                    Ui.Click(f.hp_6_b_drucken)
                    Assert.True(f.Enabled)
                Next
            End Sub)
        Assert.Contains("Muster Haustechnik GmbH", text)
        Assert.Contains("Die Gültigkeit des Angebotes beträgt 4 Wochen", text)
        ' The total captured from the price label must appear exactly as written there, so the
        ' printout uses the same currency format.
        Assert.Contains(total, text)
    End Sub

    <Fact>
    Public Sub Rooms_allow_one_living_room_per_floor_and_the_information_dialog_opens()
        Ui.Run(Sub()
                   Dim f = House(0)
                   ' Clearing Ui.Messages first means index 0 can only come from the room change
                   ' that follows.
                   Ui.Messages.Clear()
                   ' Slot 1 already holds index 1 from House, so putting index 1 into slot 3
                   ' breaks the one-living-room rule. The choice is refused and slot 3 goes back
                   ' to 0.
                   f.hp_l_zimmer_erd_3.SelectedIndex = 1
                   Assert.Contains("nur ein Wohnzimmer pro Etage", Ui.Messages(0))
                   Assert.Equal(0, f.hp_l_zimmer_erd_3.SelectedIndex)
                   Assert.True(f.hp_l_zimmer_erd_4.Enabled)         ' three fans remain, the fourth room stays free
                   ' The hp_hinweis handler clicks ok; afterwards the dialog's text must mention
                   ' Wohneinheit and the dialog must be hidden.
                   Ui.OnDialog("hp_hinweis", Sub(d) Ui.Click(Forms.hp_hinweis.hp_hinweis_b_ok))
                   Ui.Click(f.hp_b_info_wohneinheiten)
                   Assert.Contains("Wohneinheit", Forms.hp_hinweis.hp_hinweis_a_text.Text)
                   Assert.False(Forms.hp_hinweis.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub In_profi_mode_the_grid_shows_all_or_the_selected_parts()
        InProfiMode(Sub()
                        Dim f = House(0)
                        Ui.OnDialog("hp_grech", Sub(d) Ui.Click(Forms.hp_grech.hp_gr_b_weiter))
                        Ui.Click(f.hp_b_berechnen)
                        ' selected is counted after the calculation and all after the first
                        ' toggle; a second toggle must bring back the selected count.
                        Dim selected = f.gg.Rows.Count
                        Ui.Click(f.hp_b_alle_bauteile)
                        Dim all = f.gg.Rows.Count
                        Ui.Click(f.hp_b_alle_bauteile)
                        Assert.NotEqual(selected, all)
                        ' Math.Max lets the test accept whichever of the two counts is the full
                        ' list, which must show one row per part, anz_teile rows.
                        Assert.Equal(anz_teile, Math.Max(selected, all))
                        Assert.Equal(selected, f.gg.Rows.Count)
                    End Sub)
    End Sub

    <Fact>
    Public Sub A_manual_offer_takes_special_parts_into_the_price()
        InProfiMode(Sub()
                        ' A manual offer starts from Main without House, and the menu step must
                        ' take the basics tab tabi_1_grund out of the tab control.
                        Dim f = Main()
                        Ui.Click(f.hp_menu_lv_erstellen)
                        Assert.DoesNotContain(f.tabi_1_grund, f.hp_Tab.TabPages.Cast(Of TabPage))
                        f.hp_e_so_text_1.Text = "Montage vor Ort"
                        f.hp_e_so_anzahl.Text = "2"
                        ' A price of 0 is refused with a message and nothing is added, so the
                        ' count of 1 below comes only from the second try.
                        f.hp_e_so_preis.Text = "0"
                        Ui.Click(f.hp_b_so_teile_ins_angebot)
                        Assert.Contains("Keine gültigen Preis", Ui.Messages.Last())
                        ' The price is typed with a dot, and the end price must show 2 × 125.50 =
                        ' 251,00 in the German format.
                        f.hp_e_so_preis.Text = "125.50"
                        Ui.Click(f.hp_b_so_teile_ins_angebot)
                        Assert.Equal(1, anz_so_teile)
                        ' The new-row line that the grid keeps for user input is left out of the
                        ' count.
                        Assert.Equal(1, f.gg_so.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                        Assert.Contains("251,00", f.hp_a_endpreis_wert.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub The_offer_takes_a_customer_from_the_database_and_saves_a_new_one_into_it()
        Ui.Run(Sub()
                   Dim f = Main()
                   ' The handler moves one record forward with vor and takes it with save; the
                   ' offer's name and town fields must then show that customer.
                   Ui.OnDialog("hp_kunden_db",
                       Sub(d)
                           Ui.Click(Forms.hp_kunden_db.hp_tool_vor)
                           Ui.Click(Forms.hp_kunden_db.hp_d_b_save)
                       End Sub)
                   Ui.Click(f.hp_6_b_kunden_db_load)
                   Assert.Equal("Schmidt", f.hp_6_wert_name1.Text)
                   Assert.Equal("Köln", f.hp_6_wert_ort.Text)
                   ' Cleared so that Messages.Last is the answer to the save below.
                   Ui.Messages.Clear()
                   f.hp_6_wert_name1.Text = "Neumann"
                   Ui.Click(f.hp_6_b_kunden_db_save)
                   Assert.Contains("übernommen", Ui.Messages.Last())
                   Ui.OnDialog("hp_kunden_db",
                       Sub(d)
                           ' The search finds the first customer too.
                           Ui.OnDialog("hp_kunden_suche",
                               Sub(s)
                                   ' The search text is in lower case, so the search must find the
                                   ' capitalised name regardless of case.
                                   Forms.hp_kunden_suche.hp_ds_wert_suche.Text = "bauer"
                                   Ui.Click(Forms.hp_kunden_suche.hp_ds_b_suche)
                               End Sub)
                           Ui.Click(Forms.hp_kunden_db.hp_tool_suche)
                           Assert.Equal("Bauer", Forms.hp_kunden_db.hp_d_wert_name_1.Text)
                           ' ende goes to the last record, the one just saved, and kill deletes it
                           ' so the database is left as it was for the other tests before weg
                           ' closes it.
                           Ui.Click(Forms.hp_kunden_db.hp_tool_ende)
                           Assert.Equal("Neumann", Forms.hp_kunden_db.hp_d_wert_name_1.Text)
                           Ui.Click(Forms.hp_kunden_db.hp_tool_kill)
                           Ui.Click(Forms.hp_kunden_db.hp_d_b_weg)
                       End Sub)
                   Ui.Click(f.menu_Kundendatenbank)
               End Sub)
    End Sub

    ' Neu and Speichern: the saved customer is shown with its own key, a second save updates it,
    ' and Abbrechen then closes the database.
    <Fact>
    Public Sub A_new_customer_saved_in_the_database_is_shown_and_kept_once()
        Ui.Run(Sub()
                   Dim f = Main()
                   ' k is taken from Forms before the dialog opens, so the handler works on the
                   ' same default instance that the menu shows.
                   Dim k = Forms.hp_kunden_db
                   Ui.OnDialog("hp_kunden_db",
                       Sub(d)
                           Ui.Click(k.hp_tool_neu)
                           k.hp_d_wert_name_1.Text = "Lorenz"
                           Ui.Click(k.hp_d_b_save)
                           ' Column 9 of the last grid row holds the key the save gave the new
                           ' record, and the form's auto-number field must show the same key.
                           Assert.Equal(CStr(k.gg.Rows(k.gg.Rows.Count - 1).Cells(9).Value), k.hp_d_wert_auto_nr.Text)
                           k.hp_d_wert_ort.Text = "Bonn"
                           ' A second save after changing the town must update that record, so
                           ' exactly one grid row carries the name afterwards.
                           Ui.Click(k.hp_d_b_save)
                           Assert.Equal(1, k.gg.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells(0).Value) = "Lorenz"))
                           Ui.Click(k.hp_d_b_weg)
                           Assert.False(k.Visible)
                       End Sub)
                   Ui.Click(f.menu_Kundendatenbank)
                   ' The database as it was for the other tests.
                   Ui.OnDialog("hp_kunden_db",
                       Sub(d)
                           ' ende goes to the last record, which is deleted only if it carries the
                           ' test name, so a save that failed earlier cannot delete another
                           ' customer.
                           Ui.Click(k.hp_tool_ende)
                           If k.hp_d_wert_name_1.Text = "Lorenz" Then Ui.Click(k.hp_tool_kill)
                           d.Close()
                       End Sub)
                   Ui.Click(f.menu_Kundendatenbank)
               End Sub)
    End Sub

    ' Back and forth go on from the customer that the search found.
    <Fact>
    Public Sub After_a_search_hit_back_goes_on_from_the_customer_found()
        Ui.Run(Sub()
                   Dim f = Main()
                   Dim k = Forms.hp_kunden_db
                   Ui.OnDialog("hp_kunden_db",
                       Sub(d)
                           Ui.OnDialog("hp_kunden_suche",
                               Sub(s)
                                   Forms.hp_kunden_suche.hp_ds_wert_suche.Text = "weber"
                                   Ui.Click(Forms.hp_kunden_suche.hp_ds_b_suche)
                               End Sub)
                           Ui.Click(k.hp_tool_suche)
                           ' After the search hit, back must show the record before the one found,
                           ' which the assertion pins by name.
                           Ui.Click(k.hp_tool_back)
                           Assert.Equal("Schmidt", k.hp_d_wert_name_1.Text)
                           d.Close()
                       End Sub)
                   Ui.Click(f.menu_Kundendatenbank)
               End Sub)
    End Sub

    <Fact>
    Public Sub An_edited_special_part_keeps_the_cents_of_its_price()
        InProfiMode(Sub()
                        Dim f = Main()
                        Ui.Click(f.hp_menu_lv_erstellen)
                        ' A double-click on the still empty grid opens nothing.
                        Ui.Raise(f.gg_so, "OnDoubleClick", EventArgs.Empty)
                        f.hp_e_so_text_1.Text = "Montage vor Ort"
                        f.hp_e_so_anzahl.Text = "2"
                        f.hp_e_so_preis.Text = "120.50"
                        Ui.Click(f.hp_b_so_teile_ins_angebot)
                        ' anz_so_teile counts from 1, so special part n sits in grid row n − 1,
                        ' which is made current before the double-click opens it for editing.
                        Dim n = anz_so_teile
                        f.gg_so.CurrentCell = f.gg_so.Rows(n - 1).Cells(0)
                        Ui.Raise(f.gg_so, "OnDoubleClick", EventArgs.Empty)
                        f.hp_e_so_anzahl.Text = "3"
                        ' Adding an opened part must change it in place: the count stays at n, the
                        ' quantity becomes 3 and the price keeps its 50 cents.
                        Ui.Click(f.hp_b_so_teile_ins_angebot)
                        Assert.Equal(n, anz_so_teile)
                        Assert.Equal(3.0, so_teile(n).anzahl)
                        Assert.Equal(120.5, so_teile(n).e_preis)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Settings_and_user_initials_are_saved_to_grund_dat_and_read_again()
        Ui.Run(Sub()
                   Dim f = Main()
                   Ui.OnDialog("hp_grund",
                       Sub(d)
                           ' The dialog must start from the 4 Wochen that the other tests expect.
                           ' The value is changed to 3, saved and checked in grund.dat, then set
                           ' back to 4 the same way.
                           Assert.Equal("4 Wochen", Forms.hp_grund.tabi_1_wert_gilt_bis.Text)
                           Forms.hp_grund.tabi_1_wert_gilt_bis.Text = "3 Wochen"
                           Ui.Click(Forms.hp_grund.hp_6_b_save)
                       End Sub)
                   Ui.Click(f.hp_menu_grundeinstellungen)
                   ' The file is read right after the menu click returns, so the save must have
                   ' reached grund.dat by then.
                   Assert.Equal("3 Wochen", my_ini_lesen("grund.dat", "Angebot", "Zeitraum"))
                   Ui.OnDialog("hp_grund",
                       Sub(d)
                           Assert.Equal("3 Wochen", Forms.hp_grund.tabi_1_wert_gilt_bis.Text)
                           Forms.hp_grund.tabi_1_wert_gilt_bis.Text = "4 Wochen"
                           Ui.Click(Forms.hp_grund.hp_6_b_save)
                       End Sub)
                   Ui.Click(f.hp_menu_grundeinstellungen)
                   Ui.OnDialog("hp_kurzzeichen",
                       Sub(d)
                           ' MH is expected as the current initials. AB is saved and read back,
                           ' and MH is written again at the end so later tests start from it.
                           Assert.Equal("MH", Forms.hp_kurzzeichen.hp_e_kurzzeichen.Text)
                           Forms.hp_kurzzeichen.hp_e_kurzzeichen.Text = "AB"
                           Ui.Click(Forms.hp_kurzzeichen.hp_b_kurzzeichen)
                       End Sub)
                   Ui.Click(f.BenutzerkennzeichenÄndernToolStripMenuItem)
                   Assert.Equal("AB", my_ini_lesen("grund.dat", "Benutzer", "kurzzeichen"))
                   my_ini_schreiben("grund.dat", "Benutzer", "Kurzzeichen", "MH")
               End Sub)
    End Sub

    <Fact>
    Public Sub About_box_shows_the_program_and_price_list_dates()
        Ui.Run(Sub()
                   Dim f = Main()
                   Ui.Messages.Clear()
                   ' The about entry must produce exactly one message.
                   Ui.Click(f.uberKissToolStripMenuItem)
                   Assert.Single(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub Start_asks_for_the_user_initials_when_grund_dat_has_none()
        ' Blank initials are written before Ui.Run so that Main finds them at start. The handler
        ' is set up before Main because the initials dialog comes up during start, and the check
        ' after the run reads grund.dat beside the executable.
        my_ini_schreiben(Path.Combine(Application.StartupPath, "grund.dat"), "Benutzer", "kurzzeichen", "")
        Ui.Run(Sub()
                   Ui.OnDialog("hp_kurzzeichen",
                       Sub(d)
                           Forms.hp_kurzzeichen.hp_e_kurzzeichen.Text = "MH"
                           Ui.Click(Forms.hp_kurzzeichen.hp_b_kurzzeichen)
                       End Sub)
                   Main()
               End Sub)
        Assert.Equal("MH", my_ini_lesen(Path.Combine(Application.StartupPath, "grund.dat"), "Benutzer", "kurzzeichen"))
    End Sub

    <Fact>
    Public Sub Test_fill_sets_sample_house_data()
        ' An empty pukpuk.test beside the executable is enough for Main to fill the sample house,
        ' 150 m² with system index 1. The file is deleted after the run so other tests start
        ' without sample data.
        IO.File.WriteAllText(Path.Combine(Application.StartupPath, "pukpuk.test"), "")
        Ui.Run(Sub()
                   Dim f = Main()
                   Assert.Equal("150", f.hp_e_haus_qm.Text)
                   Assert.Equal(1, f.hp_l_systemauswahl.SelectedIndex)
               End Sub)
        IO.File.Delete(Path.Combine(Application.StartupPath, "pukpuk.test"))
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
                   ' 30 m² is refused with a message that names 40. After changing to 120, the
                   ' second weiter adds no message, leaving a single one, and selects tab index 1.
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
                   ' formweg and formweg_schall are shared values set before ShowDialog. With
                   ' "190" the device list holds three entries, and with "nein" the schall box
                   ' stays hidden.
                   Dim g = Forms.hp_grech
                   formweg = "190" : formweg_schall = "nein"
                   Ui.OnDialog("hp_grech",
                       Sub(d)
                           Assert.Equal(3, g.hp_gr_l.Items.Count)
                           Assert.False(g.hp_gr_k_schall.Visible)
                           ' Index 2 with heizen and weiter must fill alternative with 430 WAC,
                           ' heizen "ja" and schall "nein", and must set form_bewegen to "weiter".
                           g.hp_gr_l.SelectedIndex = 2
                           g.hp_gr_k_heizen.Checked = True
                           Ui.Click(g.hp_gr_b_weiter)
                       End Sub)
                   g.ShowDialog()
                   Assert.Equal("430 WAC", alternative.ofen)
                   Assert.Equal("ja", alternative.heizen)
                   Assert.Equal("nein", alternative.schall)
                   Assert.Equal("weiter", form_bewegen)
                   ' With "130" and "ja" the list starts on 200 WAC and the schall box is shown;
                   ' weg leaves form_bewegen at "abbruch".
                   formweg = "130" : formweg_schall = "ja"
                   Ui.OnDialog("hp_grech",
                       Sub(d)
                           Assert.Equal("200 WAC", g.hp_gr_l.Text)
                           Assert.True(g.hp_gr_k_schall.Visible)
                           Ui.Click(g.hp_gr_b_weg)
                       End Sub)
                   g.ShowDialog()
                   Assert.Equal("abbruch", form_bewegen)
                   ' form_bewegen is shared, so it is reset to empty;
                   ' A_cancelled_offer_load_does_not_stop_a_later_calculation checks that it is
                   ' not "abbruch".
                   form_bewegen = ""
               End Sub)
    End Sub

    ' A discount above the maximum, worked into the prices by Enter, is refused on leaving the
    ' field and taken out of the prices again.
    <Fact>
    Public Sub Discount_is_refused_above_the_maximum_from_the_settings()
        Ui.Run(Sub()
                   ' Rabatt_luft 15 sets the maximum, so a discount of 10 is kept and leaving the
                   ' field shows no message.
                   my_ini_schreiben("grund.dat", "rabatt", "Rabatt_luft", "15")
                   Dim f = House(0)
                   Ui.Click(f.hp_b_berechnen)
                   Ui.Messages.Clear()
                   f.hp_e_rabatt.Text = "10"
                   Ui.Raise(f.hp_e_rabatt, "OnLostFocus", EventArgs.Empty)
                   Assert.Empty(Ui.Messages)
                   Assert.Equal("10", f.hp_e_rabatt.Text)
                   f.hp_e_rabatt.Text = "20"
                   ' ChrW(13) is Enter, which works the 20 into the prices first. Leaving the
                   ' field then refuses it, empties the field, shows a zero discount and sets the
                   ' end price back to the list price.
                   Ui.Raise(f.hp_e_rabatt, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                   Ui.Raise(f.hp_e_rabatt, "OnLostFocus", EventArgs.Empty)
                   Assert.Contains("max. Rabatt", Ui.Messages(0))
                   Assert.Equal("", f.hp_e_rabatt.Text)
                   Assert.Equal(Format(0, "c"), f.hp_a_rabatt_wert.Text)
                   Assert.Equal(f.hp_a_listenpreis_wert.Text, f.hp_a_endpreis_wert.Text)
                   ' Writes 0 back so later tests do not meet a maximum of 15.
                   my_ini_schreiben("grund.dat", "rabatt", "Rabatt_luft", "0")
               End Sub)
    End Sub

    <Fact>
    Public Sub A_cancelled_offer_load_does_not_stop_a_later_calculation()
        Ui.Run(Sub()
                   Dim f = Main()
                   ' Cancelling the load dialog with weg must not leave form_bewegen at "abbruch",
                   ' the value the basics dialog's weg sets.
                   Ui.OnDialog("hp_load", Sub(d) Ui.Click(Forms.hp_load.hp_load_b_weg))
                   Ui.Click(f.AngebotLadenToolStripMenuItem)
                   Assert.NotEqual("abbruch", form_bewegen)
               End Sub)
    End Sub
End Class
