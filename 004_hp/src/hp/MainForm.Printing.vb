' Prints a multi-page offer by handling PrintDocument1's PrintPage event as a state machine. Each
' call draws one page, and the field abschnitt_drucken selects the stage: 1 for the cover page
' with addresses, system text, remarks and price totals, 2 for the item list of teile, and 3 for
' the item list of teile_v. A page break sets e.HasMorePages to True and returns; abschnitt_wert
' (next item index) and abschnitt_summe (running subtotal) carry the list position and total into
' the next call. Layout, logo and sender data come from grund.dat via my_ini_lesen, while
' cover-page totals come preformatted from form controls.
Namespace hp
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The printing framework calls this once per page for as long as the previous call left
    ''' e.HasMorePages True. Every local, including abstand and zeilenabstand, starts fresh on each
    ''' call. Anything that must survive a page break therefore lives in the form fields
    ''' abschnitt_drucken, abschnitt_wert and abschnitt_summe, or in the Static fonts.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, _
    ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Mono's printer Graphics takes page units (1/100 inch) as points: at 72 % the printed page fits.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not sender.PrintController.IsPreview Then e.Graphics.ScaleTransform(0.72F, 0.72F)

        ' Wir müssen denken als würden wir auf ein Stück Papier schreiben!

        Dim ausgabe_zeile_1 As String
        Dim laenge As Integer
        Dim hoehe As Integer
        Dim eschluss As Integer
        Dim zaehler As Integer
        ' abstand is Integer, so each assignment of abstand plus a fractional spacing is rounded
        ' to a whole page unit; for example, 400 + 19.2 * 1.5 = 428.8 is stored as 429.
        Dim abstand As Integer
        ' pos, i, zeilenabstand and the other Object locals are late-bound, so arithmetic and
        ' comparisons on them are resolved at run time.
        Dim pos As Object
        Dim max_pos As Object
        Dim pos_x As Object
        Dim textx As String
        Dim texty As Object
        Dim mein_string As String
        Dim ebene As Object
        Dim uebertrag As Object
        Dim mydate As Date
        Dim my_x As Object
        Dim groesse As Object
        Dim x_abstand As Object
        Dim i As Object
        Dim j As Object
        Dim vector(10) As Single
        Dim y_pos As Object


        ' groesse is the column unit in page units. With 40, pos_x is 60 and the columns work out
        ' to vector(1) = 60 for the article number, vector(2) = 220 for the description, vector(4)
        ' = 600 for the quantity, vector(5) = 688 as the right edge of the unit price, and
        ' vector(6) = 780 as the right edge of the total price.
        groesse = 40

        pos_x = 1.5 * groesse
        vector(1) = pos_x
        vector(2) = pos_x + 4.0 * groesse
        vector(3) = pos_x + 4 * groesse
        vector(4) = pos_x + 13.5 * groesse
        vector(5) = pos_x + 15.7 * groesse
        vector(6) = pos_x + 18 * groesse

        x_abstand = pos_x + 10 * groesse
        y_pos = 300.0
        ' max_pos is the fixed y where the offer body starts on the cover page, below the address
        ' block whatever its length.
        max_pos = 400

        ' ebene stays empty unless stage 2 finishes with room left and hands over to stage 3 on
        ' the same page; stage 3 then skips its project header and leaves a three-line gap
        ' instead.
        ebene = ""

        ' my_x is the lowest y the item lists may reach, derived from the Seite_lang option times
        ' 39. Val reads only a leading number with a dot as the decimal point, so "29.7" gives
        ' 29.7 * 39 = 1158.3 while "29,7" gives 29 * 39 = 1131.
        my_x = Val(Trim(my_ini_lesen("grund.dat", "Optionen", "Seite_lang"))) * 39

        ' A missing, empty or non-numeric Seite_lang makes Val return 0, so the limit falls back
        ' to 1072.5, which is 27.5 * 39.
        If my_x = 0 Then
            my_x = 1072.5
        End If


        ' Mit welchem Schrifttyp und welcher Schriftgröße soll geschrieben werden?
        Static Schriftart_10 As New Font("Arial", 10)
        ' Static locals are built on the first call and reused on every later page and print run,
        ' so these fonts are not recreated per page.
        Static Schriftart_8 As New Font("Arial", 8)
        Static Schriftart_10_fett As New Font("Arial", 10, FontStyle.Bold)

        Dim fuellerpen As Pen = Pens.Black
        Dim hoehe_zeile As SizeF = Nothing
        ' Line spacing starts as the font height. The cover page widens it to 1.2 times after the
        ' address block, while list pages, which start with fresh locals, keep the plain height.
        Dim zeilenabstand As Object = Schriftart_10.Height

        ' hoehe_zeile serves as scratch space for MeasureString results; later code uses only its
        ' Width to right-align or centre text against a column edge.
        hoehe_zeile = e.Graphics.MeasureString("99", Schriftart_10)

        ' Each page starts writing 50 units from the top.
        abstand = 50

        ' page_item becomes True when any part in teile(1..anz_teile) has a quantity above zero;
        ' it decides whether the first section's system text and prices appear at all. With
        ' anz_teile 0 the loop does not run and it stays False.
        Dim page_item As Object = False

        For i = 1 To anz_teile

            If teile(i).anzahl > 0 Then

                page_item = True

            End If

        Next i

        ' Same test for the second part list teile_v. When True, the cover page gets section
        ' headings and connecting-line prices, and the job continues to stage 3.
        Dim page_item_v As Object = False

        For i = 1 To anz_teile_v

            If teile_v(i).anzahl > 0 Then

                page_item_v = True

            End If

        Next i


        ' Stage 1 draws the cover page and always ends with a page break into stage 2.
        If abschnitt_drucken = 1 Then

            mein_string = my_ini_lesen("grund.dat", "Logo", "Pfad")

            If My.Computer.FileSystem.FileExists(mein_string) Then

                ' Logo size and position are stored in the ini file in units that are multiplied
                ' by 40, the same factor as groesse, so a Breite of 4 becomes 160 page units. Int
                ' drops any fraction left after the multiplication.
                laenge = Int(Val(my_ini_lesen("grund.dat", "Logo", "Breite")) * 40)
                hoehe = Int(Val(my_ini_lesen("grund.dat", "Logo", "Hohe")) * 40)
                eschluss = Int(Val(my_ini_lesen("grund.dat", "Logo", "von_links")) * 40)
                zaehler = Int(Val(my_ini_lesen("grund.dat", "Logo", "von_oben")) * 40)


                mein_string = my_ini_lesen("grund.dat", "Logo", "Pfad")

                If My.Computer.FileSystem.FileExists(mein_string) Then
                    ' Using disposes the image after drawing, so the logo file is released again
                    ' before the next page or print run.
                    Using originalImage As Image = Image.FromFile(mein_string)
                        e.Graphics.DrawImage(originalImage, eschluss, zaehler, laenge, hoehe)
                    End Using
                End If

            End If


            ' Absender Absender abdrucken
            Dim kopf_name As String

            ' Sender lines zeile_1 to zeile_7 are printed only when the drucken flag reads JA in
            ' any letter case. abstand moves down one line before each, so the first line lands at
            ' 50 plus one line height and the block ends seven lines lower.
            textx = my_ini_lesen("grund.dat", "Absender", "drucken")

            If UCase(textx) = "JA" Then

                For j = 1 To 7

                    ' nächste Zeile
                    abstand = abstand + zeilenabstand

                    kopf_name = "zeile_" + Trim(Str(j))

                    textx = my_ini_lesen("grund.dat", "Absender", kopf_name)

                    e.Graphics.DrawString(textx, Schriftart_10, Brushes.Black, vector(1), _
                    abstand)

                Next j

            End If

            ' Mini Absender  Mini Absender   Absender abdrucken

            textx = my_ini_lesen("grund.dat", "Mini_Absender", "drucken")

            ' With the small sender line enabled, it is placed at the fixed y 208 in the 8-point
            ' font and underlined 300 units wide, and the recipient address starts half a line
            ' below it. Without it, the address starts at 240. Either way, the y reached by the
            ' sender block above is overwritten.
            If UCase(textx) = "JA" Then

                textx = my_ini_lesen("grund.dat", "Mini_Absender", "von_oben")

                abstand = 208

                textx = my_ini_lesen("grund.dat", "Mini_Absender", "Text")

                e.Graphics.DrawString(textx, Schriftart_8, Brushes.Black, vector(1), abstand)

                abstand = abstand + zeilenabstand / 2

                e.Graphics.DrawLine(fuellerpen, vector(1), abstand + 5, vector(1) + 300, abstand + 5)

            Else

                abstand = 240
            End If


            pos = abstand

            ' Each recipient field adds a line only when it is not blank after trimming, so empty
            ' name or street fields leave no gap.
            mein_string = Trim(hp_e_r_name1.Text)

            If Len(mein_string) > 0 Then
                ' nächst Zeile
                abstand = abstand + zeilenabstand

                e.Graphics.DrawString(mein_string, Schriftart_10, Brushes.Black, vector(1), _
               abstand)
            End If

            mein_string = Trim(hp_e_r_name2.Text)

            If Len(mein_string) > 0 Then
                ' nächst Zeile
                abstand = abstand + zeilenabstand

                e.Graphics.DrawString(mein_string, Schriftart_10, Brushes.Black, vector(1), _
               abstand)
            End If

            mein_string = Trim(hp_e_r_strasse.Text)

            If Len(mein_string) > 0 Then
                ' nächst Zeile
                abstand = abstand + zeilenabstand

                e.Graphics.DrawString(mein_string, Schriftart_10, Brushes.Black, vector(1), _
               abstand)
            End If

            ' The two spaces between postcode and city make this string at least two characters
            ' long, so this branch always runs and leaves one blank line before the postcode line.
            mein_string = Trim(RecipientPostCode.Text) & "  " & Trim(RecipientCityBox.Text)

            If Len(mein_string) > 0 Then
                ' nächst Zeile
                abstand = abstand + zeilenabstand
                ' nächst Zeile
                abstand = abstand + zeilenabstand

                e.Graphics.DrawString(mein_string, Schriftart_10, Brushes.Black, vector(1), _
               abstand)
            End If


            texty = False

            mydate = Nothing

            ' The date, in the current culture's short date form, is right-aligned to the right
            ' edge vector(6) = 780 on the same line as postcode and city.
            mein_string = "Datum : " & Date.Today

            hoehe_zeile = e.Graphics.MeasureString(mein_string, Schriftart_10)
            e.Graphics.DrawString(mein_string, Schriftart_10, Brushes.Black, vector(6) - hoehe_zeile.Width, abstand)

            ' From here on, the cover page uses 1.2 times the font height as line spacing.
            zeilenabstand = (Schriftart_10.Height) * 1.2


            ' The offer text always starts at the fixed y 400, whatever the address block used.
            abstand = max_pos

            If Len(hp_e_bauvorhaben.Text) > 0 Then

                mein_string = "Bauvorhaben : " & hp_e_bauvorhaben.Text

                e.Graphics.DrawString(mein_string, Schriftart_10, Brushes.Black, vector(1), abstand)

                ' nächste Zeile
                abstand = abstand + zeilenabstand * 1.5

            End If

            mein_string = "Wir unterbreiten Ihnen auf Grundlage unserer allgemeinen Geschäftsbedingungen" _
            & " folgendes Angebot. "

            e.Graphics.DrawString(mein_string, Schriftart_10, Brushes.Black, vector(1), abstand)

            ' The validity sentence is added only when the Angebot/Zeitraum option is not blank;
            ' its text is inserted as written.
            textx = my_ini_lesen("grund.dat", "Angebot", "Zeitraum")

            If Len(Trim(textx)) > 0 Then

                abstand = abstand + zeilenabstand

                mein_string = "Die Gültigkeit des Angebotes beträgt " & Trim(textx)

                e.Graphics.DrawString(mein_string, Schriftart_10, Brushes.Black, vector(1), abstand)


            End If

            abstand = abstand + zeilenabstand

            ' These two strings are filled by index for the first section and reused for the
            ' second; they are not reset in between.
            Dim system_zeile_1 As String = ""
            Dim system_zeile_2 As String = ""

            ' gibt es überhaupt artikel ?

            If page_item = True Then

                ' List indices 1 to 6 each select a fixed two-line system description. Any other
                ' index, such as 0 or -1 for no selection, leaves both strings empty, and the two
                ' bold lines are then drawn blank but still take their space.
                If hp_l_system.SelectedIndex = 1 Then

                    system_zeile_1 = "Einwandige Systemabgasanlage aus Edelstahl für die Sanierung bestehender Hausschornsteine,"
                    system_zeile_2 = "Verbindungsleitungen, Be-/ Entlüftung.  System : MSE-np"

                End If

                If hp_l_system.SelectedIndex = 2 Then

                    system_zeile_1 = "Einwandige, druckdichte Systemabgasleitung aus Edelstahl für Brennwertfeuerstätten mit "
                    system_zeile_2 = "innenliegender Dichtung (bis 200 Pa / 200°C).  System : MSE-pr"

                End If

                If hp_l_system.SelectedIndex = 3 Then

                    system_zeile_1 = "Doppelwandige Systemabgasanlage aus Edelstahl für alle Regelfeuerstätten im Unterdruckbetrieb, "
                    system_zeile_2 = "für trockene oder feuchte Betriebsweise. System : MSD-basic"

                End If

                If hp_l_system.SelectedIndex = 4 Then

                    system_zeile_1 = "Doppelwandige Systemabgasanlage aus Edelstahl für alle Regelfeuerstätten im Unterdruckbetrieb,"
                    system_zeile_2 = "für trockene oder feuchte Betriebsweise. System : MSD-comfort"

                End If

                If hp_l_system.SelectedIndex = 5 Then

                    system_zeile_1 = "Doppelwandige druckdichte Systemabgasleitung aus Edelstahl für Brennwertfeuerstätten im Unter-"
                    system_zeile_2 = "oder Überdruck für feuchte Betriebsweise (bis 200 Pa / 200°C)  System :  MSD-comfort-DD"

                End If

                If hp_l_system.SelectedIndex = 6 Then

                    system_zeile_1 = "Doppelwandiges Schornsteinsystem mit keramischer Innenschale für alle Regelfeuerstätten im Unterdruck, für "
                    system_zeile_2 = "für trockene oder feuchte Betriebsweise. System : MSD-mineral"

                End If

                ' The heading naming the vertical part appears only when the second list also has
                ' items; a cover page with only the first list shows the system text without a
                ' heading.
                If page_item_v = True Then
                    ' nächst Zeile
                    abstand = abstand + zeilenabstand
                    e.Graphics.DrawString("Schornstein (Vertikaler Teil)", Schriftart_10_fett, Brushes.Black, vector(1), _
                   abstand)
                End If

                ' nächst Zeile
                abstand = abstand + zeilenabstand
                e.Graphics.DrawString(system_zeile_1, Schriftart_10_fett, Brushes.Black, vector(1), _
               abstand)

                ' nächst Zeile
                abstand = abstand + zeilenabstand

                e.Graphics.DrawString(system_zeile_2, Schriftart_10_fett, Brushes.Black, vector(1), _
               abstand)

            End If

            ' The second section follows with a slightly larger gap only when the first section
            ' was printed above it.
            If page_item_v = True Then

                If page_item = True Then

                    ' nächst Zeile
                    abstand = abstand + zeilenabstand * 1.1

                End If


                ' An index outside 1 to 6 here keeps whatever the first block left in
                ' system_zeile_1 and system_zeile_2. That text is empty unless the first section
                ' was printed with a valid selection.
                If hp_l_system_v.SelectedIndex = 1 Then

                    system_zeile_1 = "Einwandige Systemabgasanlage aus Edelstahl für die Sanierung bestehender Hausschornsteine,"
                    system_zeile_2 = "Verbindungsleitungen, Be-/ Entlüftung.  System : MSE-np"

                End If

                If hp_l_system_v.SelectedIndex = 2 Then

                    system_zeile_1 = "Einwandige, druckdichte Systemabgasleitung aus Edelstahl für Brennwertfeuerstätten mit "
                    system_zeile_2 = "innenliegender Dichtung (bis 200 Pa / 200°C).  System : MSE-pr"

                End If

                If hp_l_system_v.SelectedIndex = 3 Then

                    system_zeile_1 = "Doppelwandige Systemabgasanlage aus Edelstahl für alle Regelfeuerstätten im Unterdruckbetrieb, "
                    system_zeile_2 = "für trockene oder feuchte Betriebsweise. System : MSD-basic"

                End If

                If hp_l_system_v.SelectedIndex = 4 Then

                    system_zeile_1 = "Doppelwandige Systemabgasanlage aus Edelstahl für alle Regelfeuerstätten im Unterdruckbetrieb,"
                    system_zeile_2 = "für trockene oder feuchte Betriebsweise. System : MSD-comfort"

                End If

                If hp_l_system_v.SelectedIndex = 5 Then

                    system_zeile_1 = "Doppelwandige druckdichte Systemabgasleitung aus Edelstahl für Brennwertfeuerstätten im Unter-"
                    system_zeile_2 = "oder Überdruck für feuchte Betriebsweise (bis 200 Pa / 200°C)  System :  MSD-comfort-DD"

                End If

                If hp_l_system_v.SelectedIndex = 6 Then

                    system_zeile_1 = "Doppelwandiges Schornsteinsystem mit keramischer Innenschale für alle Regelfeuerstätten im Unterdruck, für "
                    system_zeile_2 = "für trockene oder feuchte Betriebsweise. System : MSD-mineral"

                End If


                ' nächste Zeile
                abstand = abstand + zeilenabstand
                e.Graphics.DrawString("Verbindungsleitung (Horizontaler Teil)", Schriftart_10_fett, Brushes.Black, vector(1), _
               abstand)

                ' nächst Zeile
                abstand = abstand + zeilenabstand
                e.Graphics.DrawString(system_zeile_1, Schriftart_10_fett, Brushes.Black, vector(1), _
               abstand)

                ' nächst Zeile
                abstand = abstand + zeilenabstand

                e.Graphics.DrawString(system_zeile_2, Schriftart_10_fett, Brushes.Black, vector(1), _
               abstand)

            End If


            ' Anmerkungen

            texty = False

            ' texty becomes True if any of the five remark boxes has non-blank text.
            If Len(Trim(hp_e_anmerkungen_1.Text)) > 0 Then
                texty = True
            End If

            If Len(Trim(hp_e_anmerkungen_2.Text)) > 0 Then
                texty = True
            End If

            If Len(Trim(hp_e_anmerkungen_3.Text)) > 0 Then
                texty = True
            End If

            If Len(Trim(hp_e_anmerkungen_4.Text)) > 0 Then
                texty = True
            End If

            If Len(Trim(hp_e_anmerkungen_5.Text)) > 0 Then
                texty = True
            End If


            ' nächste Zeile
            If texty = True Then

                ' When remarks exist, all five boxes are printed one line apart, empty ones
                ' included, so blank boxes between filled ones keep their place. The block starts
                ' after a blank line, and both branches end with the same two-line gap.
                abstand = abstand + zeilenabstand

                abstand = abstand + zeilenabstand

                e.Graphics.DrawString(hp_e_anmerkungen_1.Text, Schriftart_10, Brushes.Black, vector(1), _
               abstand)

                abstand = abstand + zeilenabstand

                e.Graphics.DrawString(hp_e_anmerkungen_2.Text, Schriftart_10, Brushes.Black, vector(1), _
               abstand)

                abstand = abstand + zeilenabstand

                e.Graphics.DrawString(hp_e_anmerkungen_3.Text, Schriftart_10, Brushes.Black, vector(1), _
               abstand)

                abstand = abstand + zeilenabstand

                e.Graphics.DrawString(hp_e_anmerkungen_4.Text, Schriftart_10, Brushes.Black, vector(1), _
               abstand)

                abstand = abstand + zeilenabstand

                e.Graphics.DrawString(hp_e_anmerkungen_5.Text, Schriftart_10, Brushes.Black, vector(1), _
               abstand)

                abstand = abstand + zeilenabstand * 2

            Else
                abstand = abstand + zeilenabstand * 2

            End If

            ' Preisstellung

            Dim vectorx As Integer
            Dim vectorx_1 As Integer

            ' Price rows use two right-aligned columns: labels end at vectorx = 460 and amounts
            ' end at vectorx_1 = 560.
            vectorx = pos_x + 10.0 * groesse
            vectorx_1 = pos_x + 12.5 * groesse

            ' nur weitermachen wenn eine der Rubriken belegt ist!

            If page_item = True Then

                ' Val reads only the leading number, so a discount of "5,5" counts as 5, while "0"
                ' or an empty box counts as none. With a discount, the block shows list price,
                ' discount, a rule and the net price; without one, it shows a single end-price
                ' line.
                If Val(hp_e_rabatt.Text) > 0 Then

                    If page_item_v = True Then

                        ausgabe_zeile_1 = "Listenpreis des Schornsteins gemäß Aufstellung: "

                    Else

                        ausgabe_zeile_1 = "Listenpreis der Bauteile gemäß Aufstellung: "

                    End If


                    ' Right-aligning subtracts the measured width from the column edge: a label
                    ' 250 units wide is drawn at x = 460 - 250 = 210, so its end meets the column.
                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx - hoehe_zeile.Width, abstand)

                    ' The amounts are taken as already formatted text from the form's result
                    ' controls; nothing here recalculates them.
                    ausgabe_zeile_1 = hp_a_wert_listenpreis.Text

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)
                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx_1 - hoehe_zeile.Width, abstand)

                    abstand = abstand + zeilenabstand * 1.1

                    ausgabe_zeile_1 = "abzüglich " & hp_e_rabatt.Text & "% Rabatt : "

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)
                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx - hoehe_zeile.Width, abstand)

                    ausgabe_zeile_1 = hp_a_wert_rabatt.Text

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)
                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx_1 - hoehe_zeile.Width, abstand)

                    abstand = abstand + zeilenabstand

                    ' A sum rule spans the amount column from 460 to 560, 4 units below the
                    ' current line.
                    e.Graphics.DrawLine(fuellerpen, vectorx, abstand + 4, vectorx_1, abstand + 4)

                    abstand = abstand + zeilenabstand / 2

                    If page_item_v = True Then

                        ausgabe_zeile_1 = "Endpreis des Schornstein ohne MwSt : "

                    Else

                        ausgabe_zeile_1 = "Endpreis der Bauteile ohne MwSt : "

                    End If


                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx - hoehe_zeile.Width, abstand)

                    ausgabe_zeile_1 = hp_a_wert_endpreis_ohne.Text

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)
                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx_1 - hoehe_zeile.Width, abstand)

                    abstand = abstand + zeilenabstand * 1.1

                Else

                    ' Without a discount, the single line labelled as end price shows the value of
                    ' hp_a_wert_listenpreis.
                    If page_item_v = True Then

                        ausgabe_zeile_1 = "Endpreis des Schornsteins gemäß Aufstellung: "

                    Else

                        ausgabe_zeile_1 = "Endpreis der Bauteile gemäß Aufstellung: "

                    End If

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx - hoehe_zeile.Width, abstand)

                    ausgabe_zeile_1 = hp_a_wert_listenpreis.Text

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)
                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx_1 - hoehe_zeile.Width, abstand)

                    abstand = abstand + zeilenabstand * 1.1

                End If

            End If

            ' Verbindungsleitung

            If page_item_v = True Then

                ' The connecting-line prices follow after a two-line gap and use hp_e_rabatt_v in
                ' the same way as the first section uses hp_e_rabatt.
                abstand = abstand + zeilenabstand * 2

                If Val(hp_e_rabatt_v.Text) > 0 Then


                    ausgabe_zeile_1 = "Listenpreis der Verbindungsleitung gemäß Aufstellung: "

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx - hoehe_zeile.Width, abstand)

                    ausgabe_zeile_1 = hp_a_wert_listenpreis_v.Text

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)
                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx_1 - hoehe_zeile.Width, abstand)

                    abstand = abstand + zeilenabstand * 1.1

                    ausgabe_zeile_1 = "abzüglich " & hp_e_rabatt_v.Text & "% Rabatt : "

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)
                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx - hoehe_zeile.Width, abstand)

                    ausgabe_zeile_1 = hp_a_wert_rabatt_v.Text

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)
                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx_1 - hoehe_zeile.Width, abstand)

                    abstand = abstand + zeilenabstand

                    e.Graphics.DrawLine(fuellerpen, vectorx, abstand + 4, vectorx_1, abstand + 4)

                    abstand = abstand + zeilenabstand / 2

                    ausgabe_zeile_1 = "Endpreis der Verbindungsleitung ohne MwSt : "

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx - hoehe_zeile.Width, abstand)

                    ausgabe_zeile_1 = hp_a_wert_endpreis_ohne_v.Text

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)
                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx_1 - hoehe_zeile.Width, abstand)

                    abstand = abstand + zeilenabstand * 1.1

                Else

                    ausgabe_zeile_1 = "Endpreis der Verbindungsleitung gemäß Aufstellung: "

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx - hoehe_zeile.Width, abstand)

                    ausgabe_zeile_1 = hp_a_wert_listenpreis_v.Text

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)
                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                    vectorx_1 - hoehe_zeile.Width, abstand)

                    abstand = abstand + zeilenabstand * 1.1

                End If


            End If

            ' The combined net price is shown only when both lists have items; with only one list
            ' filled, that section's own end-price line stands alone above the VAT line.
            If page_item_v = True And page_item = True Then

                abstand = abstand + zeilenabstand * 2

                ausgabe_zeile_1 = "Endpreis der Anlage : "

                hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

                e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                vectorx - hoehe_zeile.Width, abstand)

                ausgabe_zeile_1 = ges_preis_ohne.Text

                hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)
                e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
                vectorx_1 - hoehe_zeile.Width, abstand)

                abstand = abstand + zeilenabstand * 1.1


            End If

            ' The VAT line and the grand total are printed even when neither list has items. Str
            ' puts a leading space before a positive number, so a VatRate of 19 prints with two
            ' spaces after "zuzüglich".
            ausgabe_zeile_1 = "zuzüglich " & Str(VatRate) & " % Mehrwertsteuer :"

            hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

            e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
            vectorx - hoehe_zeile.Width, abstand)

            ausgabe_zeile_1 = ges_preis_mwst.Text

            hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)
            e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, _
            vectorx_1 - hoehe_zeile.Width, abstand)

            abstand = abstand + zeilenabstand

            e.Graphics.DrawLine(fuellerpen, vectorx, abstand + 4, vectorx_1, abstand + 4)

            abstand = abstand + zeilenabstand / 2

            ausgabe_zeile_1 = "Gesamtpreis der Anlage :"

            ' The grand-total label and amount are measured in the bold font they are drawn in, so
            ' the right alignment matches the drawn text.
            hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10_fett)

            e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10_fett, Brushes.Black, _
            vectorx - hoehe_zeile.Width, abstand)

            ausgabe_zeile_1 = ges_preis_all.Text

            hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10_fett)

            e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10_fett, Brushes.Black, _
            vectorx_1 - hoehe_zeile.Width, abstand)


            abstand = abstand + zeilenabstand * 1.1

            ' The cover page always requests another page and switches to stage 2, so the item
            ' list always starts on page two, even when it is empty.
            e.HasMorePages = True

            abschnitt_drucken = 2

            uebertrag = False


            Exit Sub

        End If


        ' Stage 2 prints the teile list, possibly across several pages. A carried subtotal above
        ' zero marks a continuation page, which repeats the header and starts with the carried
        ' amount.
        If abschnitt_drucken = 2 Then


            If abschnitt_summe > 0 Then
                uebertrag = True
            Else
                uebertrag = False
            End If


            ' The project line and rule are repeated on every list page because each call starts
            ' from an empty page at y 50.
            If Len(hp_e_bauvorhaben.Text) > 0 Then

                mein_string = "Bauvorhaben : " & hp_e_bauvorhaben.Text


                e.Graphics.DrawString(mein_string, Schriftart_10, Brushes.Black, vector(1), abstand)

                ' nächste Zeile
                abstand = abstand + zeilenabstand

                e.Graphics.DrawLine(fuellerpen, vector(1), abstand + 5, vector(6), abstand + 5)

                abstand = abstand + zeilenabstand * 1.5

            End If

            ' When a second list is present, this list gets a title naming the vertical part.
            If page_item_v = True Then

                abstand = abstand + zeilenabstand * 1.5

                e.Graphics.DrawString("Bauteilaufstellung Schornstein (Vertikaler Teil)", Schriftart_10, Brushes.Black, vector(1), abstand)

            End If

            abstand = abstand + zeilenabstand * 1.5

            e.Graphics.DrawString("Art.-Nr.", Schriftart_10, Brushes.Black, vector(1), abstand)
            e.Graphics.DrawString("Bezeichnung", Schriftart_10, Brushes.Black, vector(2), abstand)

            hoehe_zeile = e.Graphics.MeasureString("Anzahl", Schriftart_10)
            ' The Anzahl heading is centred on vector(4) = 600 by subtracting half its width,
            ' while the quantities below are drawn starting at 600.
            e.Graphics.DrawString("Anzahl", Schriftart_10, Brushes.Black, vector(4) - (hoehe_zeile.Width / 2), abstand)
            hoehe_zeile = e.Graphics.MeasureString("E.-Preis", Schriftart_10)
            e.Graphics.DrawString("E.-Preis", Schriftart_10, Brushes.Black, vector(5) - hoehe_zeile.Width, abstand)
            hoehe_zeile = e.Graphics.MeasureString("G.-Preis", Schriftart_10)
            e.Graphics.DrawString("G.-Preis", Schriftart_10, Brushes.Black, vector(6) - hoehe_zeile.Width, abstand)

            ' nächste Zeile
            abstand = abstand + zeilenabstand

            e.Graphics.DrawLine(fuellerpen, vector(1), abstand, vector(6), abstand)

            ' On continuation pages, an Übertrag line repeats the subtotal carried from the
            ' previous page so the running sum reads on; on the first list page the subtotal is
            ' set to 0 before summing.
            If uebertrag = True Then

                abstand = abstand + zeilenabstand

                e.Graphics.DrawString("Übertrag", Schriftart_10, Brushes.Black, vector(1), abstand)

                ausgabe_zeile_1 = Format(abschnitt_summe, "c")

                hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

                e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, vector(6) - hoehe_zeile.Width, abstand)

                abstand = abstand + zeilenabstand

            Else
                abschnitt_summe = 0
            End If

            abstand = abstand + 5

            ' The loop resumes at abschnitt_wert, the first index not handled on an earlier page.
            ' It is 0 again after each finished list, so a fresh list begins at index 0.
            For i = abschnitt_wert To anz_teile
                ' Element darstellen
                If teile(i).anzahl > 0 Then

                    e.Graphics.DrawString(teile(i).artikel_nr, Schriftart_10, Brushes.Black, vector(1), abstand)

                    e.Graphics.DrawString(teile(i).bezeichnung_1, Schriftart_10, Brushes.Black, vector(2), abstand)
                    e.Graphics.DrawString(teile(i).anzahl, Schriftart_10, Brushes.Black, vector(4), abstand)

                    ' Prices are formatted with the current culture's currency format "c".
                    ausgabe_zeile_1 = Format(teile(i).e_preis, "c")

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, vector(5) - hoehe_zeile.Width, abstand)

                    ausgabe_zeile_1 = Format(teile(i).g_preis, "c")


                    ' abschnitt_summe adds up the g_preis of every printed row. It is the only
                    ' total computed in this method, and it feeds the Übertrag lines and the
                    ' section subtotal.
                    abschnitt_summe = abschnitt_summe + teile(i).g_preis

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)
                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, vector(6) - hoehe_zeile.Width, abstand)


                    ' A row takes 1.25 lines, or 2.25 lines when a second description line is
                    ' present.
                    If Len(teile(i).bezeichnung_2) > 0 Then

                        abstand = abstand + zeilenabstand

                        e.Graphics.DrawString(teile(i).bezeichnung_2, Schriftart_10, Brushes.Black, vector(2), abstand)

                        abstand = abstand + zeilenabstand * 1.25

                    Else
                        abstand = abstand + zeilenabstand * 1.25
                    End If


                End If

                ' After every index, printed or skipped, the page is closed once fewer than four
                ' lines remain above my_x. With a spacing of 16 and my_x 1072.5, that happens as
                ' soon as abstand passes 1008.5, and the rest of the list moves to the next call.
                If abstand + zeilenabstand * 4 > my_x Then


                    abstand = abstand + zeilenabstand
                    ' The page ends with a rule and the running subtotal, which the next page
                    ' repeats as its first line.
                    e.Graphics.DrawLine(fuellerpen, vector(1), abstand + 4, vector(6), abstand + 4)

                    abstand = abstand + 4

                    e.Graphics.DrawString("Übertrag", Schriftart_10, Brushes.Black, vector(1), abstand)

                    ausgabe_zeile_1 = Format(abschnitt_summe, "c")

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, vector(6) - hoehe_zeile.Width, abstand)

                    ' Storing i + 1 makes the next call start with the next index, so no row is
                    ' printed twice.
                    abschnitt_wert = i + 1

                    e.HasMorePages = True

                    uebertrag = True

                    Exit Sub

                End If

            Next

        End If

        ' This block is reached only when the loop above ran to its end on this page. It closes
        ' the first list with a rule and the summed subtotal, labelled as list price when a
        ' discount is entered and as end price otherwise.
        If abschnitt_drucken = 2 Then

            e.Graphics.DrawLine(fuellerpen, vector(1), abstand + 4, vector(6), abstand + 4)

            abstand = abstand + zeilenabstand / 2

            If Val(hp_e_rabatt.Text) > 0 Then

                If page_item_v = True Then

                    e.Graphics.DrawString("Listenpreis der Bauteile des Schornsteins", Schriftart_10, Brushes.Black, vector(1), abstand)

                Else
                    e.Graphics.DrawString("Listenpreis der Bauteile", Schriftart_10, Brushes.Black, vector(1), abstand)


                End If


            Else


                If page_item_v = True Then

                    e.Graphics.DrawString("Endpreis der Bauteile des Schornsteins", Schriftart_10, Brushes.Black, vector(1), abstand)

                Else
                    e.Graphics.DrawString("Endpreis der Bauteile", Schriftart_10, Brushes.Black, vector(1), abstand)


                End If

            End If

            ausgabe_zeile_1 = Format(abschnitt_summe, "c")
            hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

            e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, vector(6) - hoehe_zeile.Width, abstand)

            abstand = abstand + zeilenabstand / 2

            ' Both counters go back to 0, so stage 3 starts its own subtotal and its loop from
            ' index 0.
            abschnitt_summe = 0
            abschnitt_wert = 0

            ' With a second list, stage 3 follows. If at least six lines remain above my_x, ebene
            ' is set and the stage-3 block below runs in this same call; otherwise the page ends.
            ' With my_x 1072.5 and spacing 16, the list continues here while abstand is below
            ' 976.5.
            If page_item_v = True Then

                abschnitt_drucken = 3

                If abstand + zeilenabstand * 6 < my_x Then

                    ebene = "ja"

                Else
                    e.HasMorePages = True
                    Exit Sub

                End If


            Else

                ' Without a second list, the job ends here.
                e.HasMorePages = False

                Exit Sub

            End If


        End If


        ' Stage 3 prints the teile_v list the same way as stage 2, with its own Übertrag handling
        ' across pages.
        If abschnitt_drucken = 3 Then

            If abschnitt_summe > 0 Then
                uebertrag = True
            Else
                uebertrag = False
            End If

            ' The project header is skipped when stage 3 continues on the page where stage 2
            ' ended, since it was already printed there. On its own page, ebene is empty again and
            ' the header appears.
            If Len(hp_e_bauvorhaben.Text) > 0 And ebene = "" Then

                mein_string = "Bauvorhaben : " & hp_e_bauvorhaben.Text


                e.Graphics.DrawString(mein_string, Schriftart_10, Brushes.Black, vector(1), abstand)

                ' nächste Zeile
                abstand = abstand + zeilenabstand

                e.Graphics.DrawLine(fuellerpen, vector(1), abstand + 5, vector(6), abstand + 5)

                abstand = abstand + zeilenabstand * 1.5

            End If


            ' On a shared page, the three-line gap separates the second list from the first list's
            ' subtotal.
            If ebene = "ja" Then
                abstand = abstand + zeilenabstand * 3
            End If

            e.Graphics.DrawString("Bauteilaufstellung Verbindungsleitung (horizontaler Teil)", Schriftart_10, Brushes.Black, vector(1), abstand)

            abstand = abstand + zeilenabstand * 1.5

            e.Graphics.DrawString("Art.-Nr.", Schriftart_10, Brushes.Black, vector(1), abstand)
            e.Graphics.DrawString("Bezeichnung", Schriftart_10, Brushes.Black, vector(2), abstand)

            hoehe_zeile = e.Graphics.MeasureString("Anzahl", Schriftart_10)
            e.Graphics.DrawString("Anzahl", Schriftart_10, Brushes.Black, vector(4) - (hoehe_zeile.Width / 2), abstand)
            hoehe_zeile = e.Graphics.MeasureString("E.-Preis", Schriftart_10)
            e.Graphics.DrawString("E.-Preis", Schriftart_10, Brushes.Black, vector(5) - hoehe_zeile.Width, abstand)
            hoehe_zeile = e.Graphics.MeasureString("G.-Preis", Schriftart_10)
            e.Graphics.DrawString("G.-Preis", Schriftart_10, Brushes.Black, vector(6) - hoehe_zeile.Width, abstand)


            ' nächste Zeile
            abstand = abstand + zeilenabstand

            e.Graphics.DrawLine(fuellerpen, vector(1), abstand, vector(6), abstand)

            If uebertrag = True Then

                abstand = abstand + zeilenabstand

                e.Graphics.DrawString("Übertrag", Schriftart_10, Brushes.Black, vector(1), abstand)

                ausgabe_zeile_1 = Format(abschnitt_summe, "c")

                hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

                e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, vector(6) - hoehe_zeile.Width, abstand)

                abstand = abstand + zeilenabstand

            Else
                abschnitt_summe = 0
            End If

            abstand = abstand + 5

            ' Resumes at abschnitt_wert like the stage-2 loop; pagination and subtotal work the
            ' same way, using teile_v and anz_teile_v.
            For i = abschnitt_wert To anz_teile_v
                ' Element darstellen
                If teile_v(i).anzahl > 0 Then

                    e.Graphics.DrawString(teile_v(i).artikel_nr, Schriftart_10, Brushes.Black, vector(1), abstand)

                    e.Graphics.DrawString(teile_v(i).bezeichnung_1, Schriftart_10, Brushes.Black, vector(2), abstand)
                    e.Graphics.DrawString(teile_v(i).anzahl, Schriftart_10, Brushes.Black, vector(4), abstand)

                    ausgabe_zeile_1 = Format(teile_v(i).e_preis, "c")

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, vector(5) - hoehe_zeile.Width, abstand)

                    ausgabe_zeile_1 = Format(teile_v(i).g_preis, "c")

                    abschnitt_summe = abschnitt_summe + teile_v(i).g_preis

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)
                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, vector(6) - hoehe_zeile.Width, abstand)


                    If Len(teile_v(i).bezeichnung_2) > 0 Then

                        abstand = abstand + zeilenabstand

                        e.Graphics.DrawString(teile_v(i).bezeichnung_2, Schriftart_10, Brushes.Black, vector(2), abstand)

                        abstand = abstand + zeilenabstand * 1.25

                    Else
                        abstand = abstand + zeilenabstand * 1.25
                    End If


                End If

                ' Same four-line page-end test as in stage 2. The stored index lets the next call
                ' re-enter this block, since abschnitt_drucken stays 3.
                If abstand + zeilenabstand * 4 > my_x Then

                    abstand = abstand + zeilenabstand
                    e.Graphics.DrawLine(fuellerpen, vector(1), abstand + 4, vector(6), abstand + 4)

                    abstand = abstand + 4

                    e.Graphics.DrawString("Übertrag", Schriftart_10, Brushes.Black, vector(1), abstand)

                    ausgabe_zeile_1 = Format(abschnitt_summe, "c")

                    hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

                    e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, vector(6) - hoehe_zeile.Width, abstand)

                    abschnitt_wert = i + 1

                    e.HasMorePages = True

                    uebertrag = True

                    Exit Sub

                End If

            Next

        End If


        ' Reached when the stage-3 loop finishes; draws the second list's closing rule and
        ' subtotal, labelled by whether hp_e_rabatt_v holds a discount.
        e.Graphics.DrawLine(fuellerpen, vector(1), abstand + 4, vector(6), abstand + 4)

        abstand = abstand + zeilenabstand / 2

        If Val(hp_e_rabatt_v.Text) > 0 Then

            e.Graphics.DrawString("Listenpreis der Bauteile der Verbindungsleitung", Schriftart_10, Brushes.Black, vector(1), abstand)


        Else

            e.Graphics.DrawString("Endpreis der Bauteile der Verbindungsleitung", Schriftart_10, Brushes.Black, vector(1), abstand)

        End If

        ausgabe_zeile_1 = Format(abschnitt_summe, "c")
        hoehe_zeile = e.Graphics.MeasureString(ausgabe_zeile_1, Schriftart_10)

        e.Graphics.DrawString(ausgabe_zeile_1, Schriftart_10, Brushes.Black, vector(6) - hoehe_zeile.Width, abstand)


        ' Clearing the subtotal and index leaves no carried values for a later print run.
        abschnitt_summe = 0
        abschnitt_wert = 0

        ' abschnitt_drucken stays at 3 afterwards, so a later print run starts at the cover page
        ' only if it is set back to 1 first. Left at 3, the first call would go straight to the
        ' stage-3 list.
        abschnitt_drucken = 3

        ' HasMorePages False ends the print job after this page.
        e.HasMorePages = False

    End Sub

End Class
End Namespace
