''' <summary>
''' Lays out and prints a quotation from the fields of the hp form and the shared parts lists. It
''' offers a multi-page long version through PrintDocument1 and a one-page short version through
''' PrintDocument_kurz, and either can go to a printer or to a preview. The print and preview
''' buttons reset the shared counters abschnitt_summe, abschnitt_wert, position_nr and
''' abschnitt_drucken before the framework starts calling the PrintPage handlers, so each job starts
''' on the cover page with no carried total. The long handler is a state machine on
''' abschnitt_drucken: state 1 draws the letter and the price summary, and state 2 draws the article
''' list over as many pages as needed, carrying the running total in abschnitt_summe and the next
''' index in abschnitt_wert. State 3 draws a full-page resource image and ends the job. Coordinates
''' are in hundredths of an inch, built from multiples of 40, with vertical steps taken from the
''' font height.
''' </summary>
Public Class hp_druck
    Public weiter_drucken As Boolean
    ''' <summary>
    ''' Closes this form, resets the shared print state and then, for each checked layout, asks for
    ''' a printer and prints that layout. If both options are checked the printer dialog appears
    ''' twice and two jobs are sent; if neither is checked nothing is printed. Cancelling the dialog
    ''' skips only that layout.
    ''' </summary>
    Private Sub hp_druck_drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_druck_drucken.Click
        Me.Close()
        ' abschnitt_drucken must go back to 1 because the long page handler leaves it at 3 after
        ' its last page; without this the next job would start on the closing image page. Zeroing
        ' abschnitt_summe and abschnitt_wert keeps a total or list index from an earlier job out
        ' of this one.
        abschnitt_summe = 0
        abschnitt_wert = 0
        abschnitt_drucken = 1
        position_nr = 0                          ' neue drucktechnisch gewollte Positionsnr. starten
        If hp_d_Ausdruck_lang.Checked = True Then
            abschnitt_drucken = 1
            If PrintDialog1.ShowDialog = DialogResult.OK Then
                ' Copies the printer chosen in the dialog, with its settings, into the document so
                ' that Print sends the job there.
                PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
                PrintDocument1.PrintController = New Drawing.Printing.StandardPrintController ' a preview leaves its own controller
                PrintDocument1.Print()
            End If
        End If
        If hp_d_Ausdruck_kurz.Checked = True Then
            If PrintDialog1.ShowDialog = DialogResult.OK Then
                ' The short document receives the dialog's settings object the same way the long
                ' one does.
                PrintDocument_kurz.PrinterSettings = PrintDialog1.PrinterSettings
                PrintDocument_kurz.PrintController = New Drawing.Printing.StandardPrintController ' a preview leaves its own controller
                PrintDocument_kurz.Print()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the checked layouts in a maximized preview window instead of printing. One
    ''' PrintPreviewDialog serves both layouts in turn and is disposed only at the end, so when both
    ''' options are checked the long preview has to be closed before the short one opens. An
    ''' exception while setting up or showing a preview is caught and reported in a message box.
    ''' </summary>
    Private Sub hp_druck_vorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_druck_vorschau.Click

        Me.Close()
        ' Create a PrintPreviewDialog to show the PrintPreviewControl.
        Dim pvDialog As New PrintPreviewDialog
        ' pvToolBar only ever holds the preview's built-in ToolStrip, which is found by its
        ' position in the dialog's Controls collection.
        Dim pvToolBar As ToolStrip
        ' This is the same reset as in the print button, because rendering must start again at
        ' state 1 with no carried total and no list index. The reset happens once, so when both
        ' layouts are checked the short preview runs after the long one has left abschnitt_drucken
        ' at 3; only the long handler reads that value.
        abschnitt_summe = 0
        abschnitt_wert = 0
        abschnitt_drucken = 1
        position_nr = 0                          ' neue drucktechnisch gewollte Positionsnr. starten
        If hp_d_Ausdruck_lang.Checked = True Then
            abschnitt_drucken = 1
            Try
                pvDialog.Document = PrintDocument1
                ' Modify the built-in ToolStrip of the PrintPreviewControl, where the dialog has one.
                pvToolBar = TryCast(pvDialog.Controls(1), ToolStrip)
                ' TryCast gives Nothing when the second control is not a ToolStrip, and the hiding
                ' is then skipped instead of throwing. Items(3) to Items(7) still assume the strip
                ' has at least eight items; an index error there falls into the Catch below.
                If pvToolBar IsNot Nothing Then
                    ' Hides five consecutive items of the built-in strip by position, while items
                    ' 0 to 2 stay visible.
                    pvToolBar.Items(3).Visible = False
                    pvToolBar.Items(4).Visible = False
                    pvToolBar.Items(5).Visible = False
                    pvToolBar.Items(6).Visible = False
                    pvToolBar.Items(7).Visible = False
                End If
                ' Drops only the local reference; the strip belongs to the dialog and goes away
                ' with it.
                pvToolBar = Nothing
                ' Show maximized.
                pvDialog.WindowState = FormWindowState.Maximized
                ' Display the dialog.
                pvDialog.ShowDialog()
            Catch ex As Exception
                ' The same message appears for any failure in this block, whatever its cause.
                MsgBox("An error occurred while trying to load the document for Print Preview. Make sure you currently have access to a printer. A printer must be connected and accessible for Print Preview to work.", MsgBoxStyle.Critical, Me.Text)
            End Try
        End If
        ' This branch runs independently of the long one, so with both options checked the same
        ' dialog is shown a second time, now with the short document.
        If hp_d_Ausdruck_kurz.Checked = True Then
            Try
                ' Replacing Document on the reused dialog switches the preview to the one-page
                ' short layout.
                pvDialog.Document = PrintDocument_kurz
                ' Modify the built-in ToolStrip of the PrintPreviewControl, where the dialog has one.
                pvToolBar = TryCast(pvDialog.Controls(1), ToolStrip)
                If pvToolBar IsNot Nothing Then
                    pvToolBar.Items(3).Visible = False
                    pvToolBar.Items(4).Visible = False
                    pvToolBar.Items(5).Visible = False
                    pvToolBar.Items(6).Visible = False
                    pvToolBar.Items(7).Visible = False
                End If
                pvToolBar = Nothing
                ' Show maximized.
                pvDialog.WindowState = FormWindowState.Maximized
                ' Display the dialog.
                pvDialog.ShowDialog()
            Catch ex As Exception
                MsgBox("An error occurred while trying to load the document for Print Preview. Make sure you currently have access to a printer. A printer must be connected and accessible for Print Preview to work.", MsgBoxStyle.Critical, Me.Text)
            End Try
        End If
        ' Disposed once, after both branches, because the dialog is created once at the start of
        ' the method.
        pvDialog.Dispose()
    End Sub


    ''' <summary>
    ''' Draws the short quotation on a single page: logo, sender block, recipient address and date,
    ''' then the project and offer number and an introductory sentence. Below that come the column
    ''' header and, when hp_druck_mwst_drucken is checked, the tax and gross-total lines, closed by
    ''' a double rule. It never sets HasMorePages, so the job ends after this page, and none of the
    ''' shared section counters are read or changed. No article rows are drawn here; the amounts
    ''' come as finished text from the hp form.
    ''' </summary>
    Private Sub PrintDocument_kurz_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument_kurz.PrintPage
        ' Mono's printer Graphics takes page units (1/100 inch) as points: at 72 % the printed page fits.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not sender.PrintController.IsPreview Then e.Graphics.ScaleTransform(0.72F, 0.72F)
        ' Kurzansicht
        Dim spalte(10) As Single
        Dim logo, abs_y, anz_zeilen, f_größe, absender, text As String
        Dim dim_4 As Object
        Dim y_pos, z_pos As Object
        Dim i As Object
        ' At the default page unit of a hundredth of an inch, 40 units are 0.4 inch. Columns are
        ' offsets from spalte(1) = 60; for example spalte(4) = 60 + 40 × 13.5 = 600 and spalte(6)
        ' = 60 + 40 × 18 = 780.
        dim_4 = 40                                              ' 1 mm in hundertstel inch
        ' spalte(1) is the left margin for all text, spalte(4) the centre of the "Anzahl" heading,
        ' spalte(5) the right edge of the tax labels, and spalte(6) = 780 the right edge of the
        ' date and the amounts.
        spalte(1) = (dim_4 * 1.5)                               ' Pos.-Nr
        spalte(2) = spalte(1) + (dim_4 * 3)                     ' Artikel-Nummer
        spalte(3) = spalte(1) + (dim_4 * 5)                     ' Bezeichnung
        spalte(4) = spalte(1) + (dim_4 * 13.5)                  ' Anzahl
        spalte(5) = spalte(1) + (dim_4 * 15.7)                  ' E. Preis
        spalte(6) = spalte(1) + (dim_4 * 18)                    ' G. Preis (Spalten Ende)
        ' y_pos places the date line at 300, three inches from the top, however many address lines
        ' were drawn; the following blocks continue from there.
        y_pos = 300.0                                           ' Start der Druckposition
        ' Static keeps the three fonts between calls, so they are created once per form instance
        ' instead of on every page.
        Static NormalFont As New Font("Arial", 10)
        Static mini_Font As New Font("Arial", 8)
        Static ÜberschriftFont As New Font("Arial", 10, FontStyle.Bold)
        Dim blackPen As Pen = Pens.Black
        Dim textsize As New SizeF
        textsize = e.Graphics.MeasureString("99", NormalFont)
        ' abmessung is the vertical line step, starting at the font height and later raised by 15
        ' %. Because y_pos1 is an Integer, each fractional step is rounded when it is added.
        Dim abmessung As Object = NormalFont.Height
        Dim y_pos1 As Integer = 50               ' Start der Druckposition
        '' Druck des Logos
        logo = my_ini_lesen("grund.dat", "Logo", "Pfad")     ' Logodatei laden
        If My.Computer.FileSystem.FileExists(logo) Then    ' wenn Logo gefunden

            ' Each setting is multiplied by 40 and truncated with Int, so a width of 5 becomes 200
            ' units (2 inches) and 2.55 becomes 102. An empty or non-numeric setting becomes 0.
            Dim abmessung_x As Integer = Int(Val(my_ini_lesen("grund.dat", "Logo", "Breite")) * 40) 'Größe
            Dim abmessung_y As Integer = Int(Val(my_ini_lesen("grund.dat", "Logo", "Hohe")) * 40)
            Dim y_von_links As Integer = Int(Val(my_ini_lesen("grund.dat", "Logo", "von_links")) * 40)
            Dim x_von_oben As Integer = Int(Val(my_ini_lesen("grund.dat", "Logo", "von_oben")) * 40)
            ' The path is read a second time here; the outer check on the first read only decides
            ' whether the size settings are read at all.
            logo = my_ini_lesen("grund.dat", "Logo", "Pfad")     ' Logodatei laden
            If My.Computer.FileSystem.FileExists(logo) Then    ' wenn Logo gefunden

                ' y_von_links is passed as the x coordinate and x_von_oben as the y coordinate, so
                ' "von_links" sets the horizontal offset and "von_oben" the vertical one.
                Dim bild As System.Drawing.Image = System.Drawing.Image.FromFile(logo)
                e.Graphics.DrawImage(bild, y_von_links, x_von_oben, abmessung_x, abmessung_y)

            End If

        End If

        anz_zeilen = my_ini_lesen("grund.dat", "Absender", "drucken") ' Kopzeilendruck ja nein
        ' UCase makes the comparison case-insensitive, so "ja" and "Ja" also enable the seven
        ' configured lines; any other value skips them.
        If UCase(anz_zeilen) = "JA" Then
            For i = 1 To 7
                ' The position moves down before each line, so the first sender line is drawn one
                ' font height below 50 and the seventh seven heights below 50.
                y_pos1 = y_pos1 + abmessung
                ' Builds the keys zeile_1 to zeile_7; Str puts a leading space before a positive
                ' number, and Trim removes it.
                f_größe = "zeile_" + Trim(Str(i))
                absender = my_ini_lesen("grund.dat", "Absender", f_größe)
                e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            Next
        End If
        '' Wird neben Logo ein Mini-Absender gewünscht
        anz_zeilen = my_ini_lesen("grund.dat", "Mini_Absender", "drucken") ' Kopzeilendruck ja nein
        If UCase(anz_zeilen) = "JA" Then
            abs_y = my_ini_lesen("grund.dat", "Mini_Absender", "von_oben")
            ' Overwrites y_pos1 with the configured top offset in steps of 40, so a setting of 6
            ' gives 240. The recipient address below is then placed relative to this line rather
            ' than to the sender block.
            y_pos1 = Val(abs_y) * 40
            text = my_ini_lesen("grund.dat", "Mini_Absender", "Text")
            e.Graphics.DrawString(text, mini_Font, Brushes.Black, spalte(1), y_pos1)
        End If
        ' Leaves two line heights of space before the first recipient line.
        y_pos1 = y_pos1 + 2 * abmessung
        ' Each non-empty recipient line moves down one line height before it is drawn, so empty
        ' fields leave no gap.
        absender = Trim(hp.hp_6_wert_name1.Text)         'Kopfzeilen Anschrift Empfänger
        If Len(absender) > 0 Then
            y_pos1 = y_pos1 + abmessung
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
        End If
        absender = Trim(hp.hp_6_wert_name2.Text)
        If Len(absender) > 0 Then
            y_pos1 = y_pos1 + abmessung
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
        End If
        absender = Trim(hp.hp_6_wert_strasse.Text)
        If Len(absender) > 0 Then
            y_pos1 = y_pos1 + abmessung
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
        End If
        ' The two spaces make the length at least 2, so this line always moves down and is drawn,
        ' even when both postcode and town are empty.
        absender = Trim(hp.hp_6_wert_plz.Text) + "  " + Trim(hp.hp_6_wert_ort.Text)
        If Len(absender) > 0 Then
            y_pos1 = y_pos1 + abmessung
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
        End If
        ' The date line starts at the fixed y_pos, whatever height the address block reached.
        y_pos1 = y_pos
        Dim b_datum As Date
        b_datum = Nothing
        ' Uses today's date in the current culture's default format; the short version never uses
        ' the stored angebot_datum.
        absender = "Datum : " & DateTime.Today
        textsize = e.Graphics.MeasureString(absender, NormalFont)
        ' Subtracting the measured width right-aligns the text so that it ends exactly at
        ' spalte(6).
        e.Graphics.DrawString(absender, NormalFont, Brushes.Black, spalte(6) - textsize.Width, y_pos1)
        'Datum
        ' bewegung nach unten
        abmessung = NormalFont.Height * 1.15

        'Bauvorhaben
        absender = Trim(hp.hp_6_wert_baui.Text)
        ' The project and offer lines are optional; each one that is present moves down 1.5 steps
        ' and is drawn in bold.
        If Len(absender) > 0 Then
            absender = "Bauvorhaben : " + Trim(hp.hp_6_wert_baui.Text)
            y_pos1 = y_pos1 + abmessung * 1.5
            e.Graphics.DrawString(absender, (ÜberschriftFont), Brushes.Black, spalte(1), y_pos1)
            ' bewegung nach unten reisst 1.5 Zeilen
        End If
        ' Angebots Nr
        absender = Trim(hp.hp_6_wert_auftrags_nr.Text)
        If Len(absender) > 0 Then
            absender = "Angebots-Nr : " + Trim(hp.hp_6_wert_auftrags_nr.Text)
            y_pos1 = y_pos1 + abmessung * 1.5
            e.Graphics.DrawString(absender, (ÜberschriftFont), Brushes.Black, spalte(1), y_pos1)
        End If
        '' DOKUMENTEN TEXT
        y_pos1 = y_pos1 + abmessung * 2.5
        ' A fixed introductory sentence, drawn 2.5 steps below the last header line.
        absender = "Wir unterbreiten Ihnen auf Grundlage unserer allgemeinen Geschäftsbedingungen folgendes Angebot. "
        e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
        ' Aktzeptanzzeitraum für Angebot
        absender = my_ini_lesen("grund.dat", "Angebot", "Zeitraum")
        ' The validity line appears only when the setting contains non-blank text, which is
        ' appended unchanged after the fixed phrase.
        If Len(Trim(absender)) > 0 Then
            y_pos1 = y_pos1 + abmessung
            absender = "Die Gültigkeit des Angebotes beträgt " + Trim(absender)
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            ' bewegung reist nach unten nur ein Zeile wichtig bei Anmerkungen und Empfängeradressen
        End If
        y_pos1 = y_pos1 + abmessung

        '' Spaltenkopf
        If hp_d_Ausdruck_kurz.Checked = True Then
            ' Header and totals are drawn only while the short option is checked; the Else branch
            ' below draws nothing more.
            y_pos1 = y_pos1 + (abmessung * 1.5)   ' Startposition
            e.Graphics.DrawString("Bezeichnung", (NormalFont), Brushes.Black, spalte(1), y_pos1)
            textsize = e.Graphics.MeasureString("Anzahl", NormalFont)
            ' "Anzahl" is centred on spalte(4) by shifting it left by half its width, while
            ' "G.-Preis" is right-aligned on spalte(6).
            e.Graphics.DrawString("Anzahl", NormalFont, Brushes.Black, spalte(4) - (textsize.Width / 2), y_pos1)
            textsize = e.Graphics.MeasureString("G.-Preis", NormalFont)
            e.Graphics.DrawString("G.-Preis", NormalFont, Brushes.Black, spalte(6) - textsize.Width, y_pos1)
            y_pos1 = y_pos1 + (abmessung * 1.5)
            ' A full-width rule from spalte(1) to spalte(6) runs under the column header.
            e.Graphics.DrawLine(blackPen, spalte(1), y_pos1, spalte(6), y_pos1)
            '' lastzeile drucken wie Summe / mwsr / Bruttosumme
            Dim x As String
            ' The tax line and the gross total appear only when the tax checkbox is ticked;
            ' otherwise only the closing double rule follows the header rule.
            If hp_druck_mwst_drucken.Checked = True Then
                'Kopfzeilen
                y_pos1 = y_pos1 + abmessung
                ' The width of "99" serves as an indent, so the rule starts a little to the right
                ' of spalte(5) and stays under the amount column.
                textsize = e.Graphics.MeasureString("99", NormalFont)        ' Korrekturwert
                ' The offset of 8 units puts the rule below the text of the current line instead
                ' of through it.
                e.Graphics.DrawLine(blackPen, spalte(5) + textsize.Width, y_pos1 + 8, spalte(6), y_pos1 + 8)
                y_pos1 = y_pos1 + abmessung
                'Zuschlagstext
                x = hp.hp_a_mwst.Text
                textsize = e.Graphics.MeasureString(x, NormalFont)      ' Spaltenlänge vor ausdruck errechnen
                ' Labels are right-aligned at spalte(5) and values at spalte(6), which keeps
                ' labels and amounts in two aligned columns whatever their length.
                e.Graphics.DrawString(x, NormalFont, Brushes.Black, spalte(5) - textsize.Width, y_pos1)
                ' Zuschlagswert
                x = hp.hp_a_mwst_wert.Text
                textsize = e.Graphics.MeasureString(x, NormalFont)      ' Spaltenlänge vor ausdruck errechnen
                e.Graphics.DrawString(x, NormalFont, Brushes.Black, spalte(6) - textsize.Width, y_pos1)
                y_pos1 = y_pos1 + abmessung
                'endpreistext
                x = " Brutto - Endpreis :"
                textsize = e.Graphics.MeasureString(x, NormalFont)      ' Spaltenlänge vor ausdruck errechnen
                e.Graphics.DrawString(x, NormalFont, Brushes.Black, spalte(5) - textsize.Width, y_pos1)
                ' Endpreiswert
                x = hp.hp_a_gesamtpreis_wert.Text
                textsize = e.Graphics.MeasureString(x, NormalFont)      ' Spaltenlänge vor ausdruck errechnen
                e.Graphics.DrawString(x, ÜberschriftFont, Brushes.Black, spalte(6) - textsize.Width, y_pos1)

            End If
            'strich
            y_pos1 = y_pos1 + abmessung
            ' The closing double rule is two lines at offsets 8 and 12, 4 units apart, under the
            ' amount column.
            textsize = e.Graphics.MeasureString("99", NormalFont)        ' Korrekturwert
            ' strich 1
            e.Graphics.DrawLine(blackPen, spalte(5) + textsize.Width, y_pos1 + 8, spalte(6), y_pos1 + 8)
            ' strich 2
            e.Graphics.DrawLine(blackPen, spalte(5) + textsize.Width, y_pos1 + 12, spalte(6), y_pos1 + 12)
        Else
            ' kein Kurzausdruck
        End If


    End Sub

    ''' <summary>
    ''' Draws one page of the long quotation per call, with the shared abschnitt_drucken choosing
    ''' which of three sections this page belongs to. Each section sets HasMorePages and the next
    ''' state before returning. Section 1 prints the covering letter and price summary, section 2
    ''' prints article rows until the page is full and resumes from abschnitt_wert on the next call,
    ''' and section 3 prints a full-page image and ends the job. All layout values are locals
    ''' recomputed on every call, so only the shared module variables carry anything from page to
    ''' page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Mono's printer Graphics takes page units (1/100 inch) as points: at 72 % the printed page fits.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not sender.PrintController.IsPreview Then e.Graphics.ScaleTransform(0.72F, 0.72F)
        ' Programm abschnitt und variablen setzung
        Dim spalte(10) As Single
        Dim dim_4 As Object
        Dim y_pos, z_pos As Object
        Dim wohn_einheit As Object
        ' wohn_einheit stays 0 unless more than one residential unit is entered. At 0 the price
        ' block has one amount column; above 0 it gains a second column with the amounts
        ' multiplied by this count.
        wohn_einheit = 0
        Dim nettosumme As Object
        ' The column grid is spalte(1) = 60, (2) = 100, (3) = 260, (4) = 380, (5) = 580.4, (6) =
        ' 688 and (7) = 780, the right edge of the list and its rules. Section 1 moves spalte(4)
        ' to spalte(6) for its price block, but the array is local, so section 2 always starts
        ' from these original values.
        dim_4 = 40                        ' 1 mm in hundertstel inch
        spalte(1) = (dim_4 * 1.5)
        spalte(2) = spalte(1) + (dim_4 * 1)             ' Artikel-Nummer
        spalte(3) = spalte(1) + (dim_4 * 5)
        spalte(4) = spalte(1) + (dim_4 * 8)
        spalte(5) = spalte(1) + (dim_4 * 13.01)         ' Liste = Wert für Listenpreis
        spalte(6) = spalte(1) + (dim_4 * 15.7)
        spalte(7) = spalte(1) + (dim_4 * 18)
        y_pos = 300.0                                       ' Start der Druckposition
        Dim startposition As Object
        ' The project header on the cover page begins from 360, below the date line at 300.
        startposition = 360
        '' Wohnheinheiten festlegen
        If Val(hp.hp_e_wohneinheiten.Text) > 1 Then
            ' Val reads the leading number of the text, so "3" gives 3. An entry of 1 leaves
            ' wohn_einheit at 0 because the condition needs more than 1.
            wohn_einheit = Val(hp.hp_e_wohneinheiten.Text)
        End If

        '' Seiten länge max.
        Dim seitenende As Object
        ' A list page breaks once four more line steps would go past 1072.5 units from the top,
        ' about 10.7 inches.
        seitenende = 1072.5                            'ca. 1200 ist das Seitenende
        Static NormalFont As New Font("Arial", 10)
        Static mini_Font As New Font("Arial", 8)
        Static ÜberschriftFont As New Font("Arial", 10, FontStyle.Bold)
        Dim blackPen As Pen = Pens.Black
        Dim textsize As New SizeF
        textsize = e.Graphics.MeasureString("99", NormalFont)
        ' Section 1 later raises this step to 1.2 font heights, while section 2 keeps the plain
        ' font height. Because y_pos1 is an Integer, each fractional step is rounded on
        ' assignment.
        Dim abmessung As Object = NormalFont.Height
        Dim y_pos1 As Integer = 50                           ' Start der Druckposition
        ' Becomes True when at least one article has a position number. Section 2 then puts the
        ' article number in the first column and the position number on each row's second line.
        Dim merke_horizontale_position As Object = False
        Dim artikelsuche
        Dim sl As Object
        Dim i As Object
        Dim logo, abs_y, anz_zeilen, f_größe, absender, text As String
        Dim textkey As String
        Dim uebertrag As Object
        ' Scans teile(1) to teile(anz_teile) on every call; with anz_teile 0 the loop does not run
        ' and the flag stays False.
        For artikelsuche = 1 To anz_teile
            If Len(Trim(teile(artikelsuche).pos_nr)) > 0 Then
                merke_horizontale_position = True
            End If
        Next

        ' Code für "erste Seite" eines Ausdruckes
        If abschnitt_drucken = 1 Then
            '' Druck des Logos
            logo = my_ini_lesen("grund.dat", "Logo", "Pfad")     ' Logodatei laden
            ' Section 1, the cover page, starts here. The logo block works as in the short layout:
            ' size and offsets come in steps of 40, with the left setting used as x and the top
            ' setting as y.
            If My.Computer.FileSystem.FileExists(logo) Then    ' wenn Logo gefunden

                Dim abmessung_x As Integer = Int(Val(my_ini_lesen("grund.dat", "Logo", "Breite")) * 40) 'Größe
                Dim abmessung_y As Integer = Int(Val(my_ini_lesen("grund.dat", "Logo", "Hohe")) * 40)
                Dim y_von_links As Integer = Int(Val(my_ini_lesen("grund.dat", "Logo", "von_links")) * 40)
                Dim x_von_oben As Integer = Int(Val(my_ini_lesen("grund.dat", "Logo", "von_oben")) * 40)
                logo = my_ini_lesen("grund.dat", "Logo", "Pfad")     ' Logodatei laden
                If My.Computer.FileSystem.FileExists(logo) Then    ' wenn Logo gefunden

                    Dim bild As System.Drawing.Image = System.Drawing.Image.FromFile(logo)
                    e.Graphics.DrawImage(bild, y_von_links, x_von_oben, abmessung_x, abmessung_y)

                End If
            End If
            '' Absenderadresse mit Mini_Absender drucken
            anz_zeilen = my_ini_lesen("grund.dat", "Absender", "drucken") ' Kopzeilendruck ja nein
            ' These are the same seven optional sender lines as in the short layout, starting one
            ' font height below 50.
            If UCase(anz_zeilen) = "JA" Then
                For i = 1 To 7
                    y_pos1 = y_pos1 + abmessung
                    f_größe = "zeile_" + Trim(Str(i))
                    absender = my_ini_lesen("grund.dat", "Absender", f_größe)
                    e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
                Next
            End If
            '' Wird neben Logo ein Mini-Absender gewünscht
            anz_zeilen = my_ini_lesen("grund.dat", "Mini_Absender", "drucken") ' Kopzeilendruck ja nein
            If UCase(anz_zeilen) = "JA" Then
                abs_y = my_ini_lesen("grund.dat", "Mini_Absender", "von_oben")
                ' Unlike the short layout, the mini sender line goes to the fixed height 208 and
                ' gets a 300-unit rule half a line below it. Without a mini sender the address
                ' starts from 240.
                y_pos1 = 208
                text = my_ini_lesen("grund.dat", "Mini_Absender", "Text")
                e.Graphics.DrawString(text, mini_Font, Brushes.Black, spalte(1), y_pos1)
                y_pos1 = y_pos1 + (abmessung / 2)
                e.Graphics.DrawLine(blackPen, spalte(1), y_pos1 + 5, spalte(1) + 300, y_pos1 + 5)
            Else
                y_pos1 = 240
            End If
            ' Druck der Empfänger Adresse
            ' sonderpositionierung für Brief, sonst ca. 220 wegen Eilumschlag
            absender = Trim(hp.hp_6_wert_name1.Text)         'Kopfzeilen Anschrift Empfänger
            If Len(absender) > 0 Then
                ' Each non-empty recipient line adds one step; the postcode line below adds two,
                ' which leaves a blank line above it.
                y_pos1 = y_pos1 + abmessung
                e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            End If
            absender = Trim(hp.hp_6_wert_name2.Text)
            If Len(absender) > 0 Then
                y_pos1 = y_pos1 + abmessung
                e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            End If
            absender = Trim(hp.hp_6_wert_strasse.Text)
            If Len(absender) > 0 Then
                y_pos1 = y_pos1 + abmessung
                e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            End If
            ' The two spaces keep the length at least 2, so this line is always printed and always
            ' moves down two steps.
            absender = Trim(hp.hp_6_wert_plz.Text) + "  " + Trim(hp.hp_6_wert_ort.Text)
            If Len(absender) > 0 Then
                y_pos1 = y_pos1 + abmessung
                y_pos1 = y_pos1 + abmessung
                e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            End If
            ' The date goes at the fixed y_pos of 300, right-aligned on spalte(6).
            z_pos = y_pos
            Dim b_datum As Date
            b_datum = Nothing
            ' When angebot_sperren is True, the stored angebot_datum is printed unchanged.
            ' Otherwise today's date is printed and stored in angebot_datum, so a later locked
            ' print shows the same date.
            If angebot_sperren = True Then
                absender = "Datum : " & angebot_datum
            Else
                absender = "Datum : " & DateTime.Today
                angebot_datum = DateTime.Today
            End If
            ' Druck  Datum  und vorbereitende Zeilengeschwindigkeit festlegen
            textsize = e.Graphics.MeasureString(absender, NormalFont)
            e.Graphics.DrawString(absender, NormalFont, Brushes.Black, spalte(6) - textsize.Width, z_pos)
            'Datum
            '' Ausgabe Bauvorhaben Angebots Nr. Nach Zeilenvorschub reduzieren
            abmessung = NormalFont.Height * 1.2
            ' The project header continues from the fixed startposition of 360, however far the
            ' address block reached.
            y_pos1 = startposition
            absender = Trim(hp.hp_6_wert_baui.Text)
            If Len(absender) > 0 Then
                absender = "Bauvorhaben : " + Trim(hp.hp_6_wert_baui.Text)
                y_pos1 = y_pos1 + abmessung * 1.5
                e.Graphics.DrawString(absender, (ÜberschriftFont), Brushes.Black, spalte(1), y_pos1)
            End If
            ' Angebots Nr
            absender = Trim(hp.hp_6_wert_auftrags_nr.Text)
            If Len(absender) > 0 Then
                absender = "Angebots-Nr. : " + Trim(hp.hp_6_wert_auftrags_nr.Text)
                y_pos1 = y_pos1 + abmessung * 1.5
                e.Graphics.DrawString(absender, (ÜberschriftFont), Brushes.Black, spalte(1), y_pos1)
            End If


            '' DOKUMENTEN TEXT
            y_pos1 = y_pos1 + abmessung * 2.5
            ' Fixed letter text with steps of 1.2 font heights. Larger gaps separate the
            ' paragraphs: 2 steps after the salutation, 1.5 before the delivery paragraph and 2
            ' before the notes heading.
            absender = "Sehr geehrte Damen und Herren,"
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            y_pos1 = y_pos1 + abmessung * 2
            absender = "wir danken für Ihre Anfrage und überreichen Ihnen mit diesem Schreiben unser Angebot für Ihr o. g. Bauvorhaben."
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            y_pos1 = y_pos1 + abmessung
            absender = "Das Angebot wurde auf Basis der uns vorliegenden Daten erstellt. Technische Änderungen bzw. eine erforderliche"
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            y_pos1 = y_pos1 + abmessung
            absender = "Nachkalkulation behalten wir uns vor. Die Auftragsabwicklung erfolgt über den Fachgroßhandel."
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            y_pos1 = y_pos1 + abmessung * 1.5
            absender = "Die Lieferung erfolgt ausschließlich nach unseren AGB an das Lager des Fachgroßhandels. Baustellenlieferungen"
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            y_pos1 = y_pos1 + abmessung
            absender = "erfolgen nur gegen Berechnung der Frachtkosten. Es gelten unsere allgemeinen Zahlungs-, Verkaufs- und Liefer-"
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            y_pos1 = y_pos1 + abmessung
            absender = "bedingungen sowie die EU‑Richtlinien EG881/2002 und -2580/2002."
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            y_pos1 = y_pos1 + abmessung
            y_pos1 = y_pos1 + abmessung
            absender = "Wichtige Hinweise"
            e.Graphics.DrawString(absender, (ÜberschriftFont), Brushes.Black, spalte(1), y_pos1)
            y_pos1 = y_pos1 + abmessung
            absender = "Die Massen in der Aufstellung können aufgrund örtlicher Gegebenheiten variieren. Befestigungs-, Isoliermaterial"
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            y_pos1 = y_pos1 + abmessung
            absender = "und Erdrohre sind im Angebot nicht enthalten. Wenn keine Vorheizung der Außenluft vorhanden ist, empfehlen wir"
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            y_pos1 = y_pos1 + abmessung
            absender = "ein Elektrovorheizregister. Das passende Heizregister finden Sie in unseren aktuellen WAC-Unterlagen."
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            y_pos1 = y_pos1 + abmessung
            absender = "Bitte beachten Sie, dass sich der Angebotspreis bei bestimmten Artikeln auf die Verpackungseinheit bezieht."
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            y_pos1 = y_pos1 + (abmessung * 1.2)
            absender = "Es handelt sich hier um ein unverbindliches Richtangebot."
            e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            ' Aktzeptanzzeitraum für Angebot
            anz_zeilen = my_ini_lesen("grund.dat", "Angebot", "Zeitraum")
            ' The variable anz_zeilen is reused for the validity period; its line is added 1.5
            ' steps lower only when the setting contains non-blank text.
            If Len(Trim(anz_zeilen)) > 0 Then
                y_pos1 = y_pos1 + (abmessung * 1.5)
                absender = "Die Gültigkeit des Angebotes beträgt " + Trim(anz_zeilen)
                e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
                ' bewegung reist nach unten nur ein Zeile wichtig bei Anmerkungen und Empfängeradressen
            End If

            ' Up to two free remark lines from the form are added, each only when it is non-empty.
            absender = Trim(hp.hp_6_e_anmerkungen_1.Text)
            If Len(absender) > 0 Then
                y_pos1 = y_pos1 + abmessung
                e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            End If
            absender = Trim(hp.hp_6_e_anmerkungen_2.Text)
            If Len(absender) > 0 Then
                y_pos1 = y_pos1 + abmessung
                e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
            End If
            y_pos1 = y_pos1 + (abmessung * 1.5)     ' Startposition
            ' House type, device location and flat size are printed only when angebots_art is
            ' "ang"; the second item of each line sits at spalte(4) + 150 = 530.
            If angebots_art = "ang" Then
                ' Druck für angebestbereich
                '' Druck der Daten Kopfzeile zum Einbau Gerät
                absender = "Bauart des Hauses : " + hp.hp_l_bauart_haus.Text
                e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
                absender = "Standort des Gerätes : " + hp.hp_l_standort_gerat.Text
                e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(4) + 150, y_pos1)
                '' ohne wohneinheit kein wohneinheitenwert
                If wohn_einheit = 0 Then
                    y_pos1 = y_pos1 + abmessung
                    absender = "Grösse der Wohnung : " + hp.hp_e_haus_qm.Text + " qm"
                    e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
                End If
                ' Both branches print the flat size; only when wohn_einheit is above 0 does the
                ' unit count follow on the same line.
                If wohn_einheit > 0 Then
                    y_pos1 = y_pos1 + abmessung
                    absender = "Grösse der Wohnung : " + hp.hp_e_haus_qm.Text + " qm"
                    e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(1), y_pos1)
                    absender = "Anzahl der Wohneinheiten : " + hp.hp_e_wohneinheiten.Text
                    e.Graphics.DrawString(absender, (NormalFont), Brushes.Black, spalte(4) + 150, y_pos1)
                End If
                y_pos1 = y_pos1 + abmessung
                e.Graphics.DrawLine(blackPen, spalte(1), y_pos1, spalte(7), y_pos1)
                ' Leaves three line steps of space after the rule before the price block.
                y_pos1 = y_pos1 + (abmessung * 3)
            End If
            '' vorgabe von spalte 0 oder 1 für Preisblock
            '' rechts ausgerichtet oder links ausgerichtet
            If wohn_einheit > 0 Then
                ' In the multi-unit layout the columns move to spalte(4) = 420, spalte(5) = 540
                ' and spalte(6) = 660. sl = 1 shifts each label one column to the left, so labels
                ' end at 424, per-unit amounts at 540 and totals for all units at 660.
                spalte(4) = spalte(1) + (dim_4 * 9)
                spalte(5) = spalte(1) + (dim_4 * 12)         ' Listenpreis
                spalte(6) = spalte(1) + (dim_4 * 15)
                sl = 1                                      ' Springer Varaible für textkey
                textkey = "Anzahl der Wohneinheiten :"
                textsize = e.Graphics.MeasureString(textkey, NormalFont)
                e.Graphics.DrawString(textkey, ÜberschriftFont, Brushes.Black, spalte(5 - sl) - textsize.Width + 4, y_pos1)
                textkey = "1 WE"
                textsize = e.Graphics.MeasureString(textkey, NormalFont)
                e.Graphics.DrawString(textkey, ÜberschriftFont, Brushes.Black, spalte(5) - textsize.Width + 4, y_pos1)
                ' Str turns the numeric text into a number and back, so "3" becomes " 3 WE" with
                ' Str's leading space.
                textkey = Str(hp.hp_e_wohneinheiten.Text) + " WE"
                textsize = e.Graphics.MeasureString(textkey, NormalFont)
                e.Graphics.DrawString(textkey, ÜberschriftFont, Brushes.Black, spalte(6) - textsize.Width + 4, y_pos1)
                y_pos1 = y_pos1 + abmessung
            Else
                ' In the single-unit layout sl is 0, so labels end at spalte(5) + 4 = 544 and
                ' amounts at spalte(6) = 660, while spalte(4) keeps 380.
                spalte(5) = spalte(1) + (dim_4 * 12)             ' Liste = Wert für Listenpreis
                spalte(6) = spalte(1) + (dim_4 * 15)
                sl = 0
            End If
            '' Preisblock
            If Val(hp.hp_a_listenpreis_wert.Text) > 0 Then
                ' The list-price, surcharge and discount lines appear only when the list-price
                ' text reads as a number above 0. The surcharge and discount lines are each
                ' further limited to a positive value of their own.
                y_pos1 = y_pos1 + abmessung         ' neue zeile
                textkey = hp.hp_a_listenpreis.Text
                textsize = e.Graphics.MeasureString(textkey, NormalFont)
                e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(5 - sl) - textsize.Width + 4, y_pos1)
                textkey = hp.hp_a_listenpreis_wert.Text
                textsize = e.Graphics.MeasureString(textkey, NormalFont)
                e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(6 - sl) - textsize.Width, y_pos1)
                ' wohneinheiten
                If wohn_einheit > 0 Then
                    ' Totals for all units are calculated from the shared per-unit sums, not from
                    ' the form text. With sumi_listenpreis 1000 and 3 units, the third column
                    ' shows 3000 in the current culture's currency format.
                    nettosumme = (sumi_listenpreis * wohn_einheit)
                    textkey = Format(nettosumme, "c")
                    textsize = e.Graphics.MeasureString(textkey, NormalFont)
                    e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(6) - textsize.Width, y_pos1)
                End If
                If Val(hp.hp_a_zuschlag_wert.Text) > 0 Then
                    y_pos1 = y_pos1 + abmessung         ' neue zeile
                    textkey = hp.hp_a_zuschlag.Text
                    textsize = e.Graphics.MeasureString(textkey, NormalFont)
                    e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(5 - sl) - textsize.Width + 4, y_pos1)
                    textkey = hp.hp_a_zuschlag_wert.Text
                    textsize = e.Graphics.MeasureString(textkey, NormalFont)
                    e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(6 - sl) - textsize.Width, y_pos1)
                    If wohn_einheit > 0 Then
                        nettosumme = (sumi_zuschlag * wohn_einheit)
                        textkey = Format(nettosumme, "c")
                        textsize = e.Graphics.MeasureString(textkey, NormalFont)
                        e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(6) - textsize.Width, y_pos1)
                    End If

                End If
                ' The discount label contains the percentage text as entered, for example
                ' "abzüglich 5 % Rabatt : ".
                If Val(hp.hp_e_rabatt.Text) > 0 Then
                    y_pos1 = y_pos1 + abmessung         ' neue zeile
                    textkey = "abzüglich " + hp.hp_e_rabatt.Text + " % Rabatt : "
                    textsize = e.Graphics.MeasureString(textkey, NormalFont)
                    e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(5 - sl) - textsize.Width + 4, y_pos1)
                    textkey = hp.hp_a_rabatt_wert.Text
                    textsize = e.Graphics.MeasureString(textkey, NormalFont)
                    e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(6 - sl) - textsize.Width, y_pos1)
                    If wohn_einheit > 0 Then
                        nettosumme = (sumi_rabatt * wohn_einheit)
                        textkey = Format(nettosumme, "c")
                        textsize = e.Graphics.MeasureString(textkey, NormalFont)
                        e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(6) - textsize.Width, y_pos1)
                    End If
                End If
                ' strich
                y_pos1 = y_pos1 + abmessung
                textsize = e.Graphics.MeasureString("99", NormalFont)        ' Korrekturwert
                ' The net-sum rule goes under the amount column, or under both amount columns in
                ' the multi-unit layout, each starting one "99" width to the right of the column
                ' to its left.
                If wohn_einheit = 0 Then
                    e.Graphics.DrawLine(blackPen, spalte(5) + textsize.Width, y_pos1 + 8, spalte(6), y_pos1 + 8)
                Else
                    e.Graphics.DrawLine(blackPen, spalte(4) + textsize.Width, y_pos1 + 8, spalte(5), y_pos1 + 8)
                    e.Graphics.DrawLine(blackPen, spalte(5) + textsize.Width, y_pos1 + 8, spalte(6), y_pos1 + 8)
                End If
            End If
            ' Endsumme
            y_pos1 = y_pos1 + abmessung           ' neue zeile
            ' The net end price is printed whether or not the price block above was shown.
            textkey = hp.hp_a_endpreis.Text
            textsize = e.Graphics.MeasureString(textkey, NormalFont)
            e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(5 - sl) - textsize.Width + 4, y_pos1)
            textkey = hp.hp_a_endpreis_wert.Text
            textsize = e.Graphics.MeasureString(textkey, NormalFont)
            e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(6 - sl) - textsize.Width, y_pos1)
            If wohn_einheit > 0 Then
                nettosumme = (sumi_endpreis * wohn_einheit)
                textkey = Format(nettosumme, "c")
                textsize = e.Graphics.MeasureString(textkey, NormalFont)
                e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(6) - textsize.Width, y_pos1)
            End If
            ' The tax line, another rule and the gross total follow only when the tax checkbox is
            ' ticked.
            If hp_druck_mwst_drucken.Checked = True Then
                'strich 1
                textsize = e.Graphics.MeasureString("99", NormalFont)
                'Mwst
                y_pos1 = y_pos1 + (abmessung)
                textkey = hp.hp_a_mwst.Text
                textsize = e.Graphics.MeasureString(textkey, NormalFont)
                ' Unlike the lines above, these labels are right-aligned without the extra 4
                ' units.
                e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(5 - sl) - textsize.Width, y_pos1)
                textkey = hp.hp_a_mwst_wert.Text
                textsize = e.Graphics.MeasureString(textkey, NormalFont)
                e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(6 - sl) - textsize.Width, y_pos1)
                If wohn_einheit > 0 Then
                    nettosumme = (sumi_mwst * wohn_einheit)
                    textkey = Format(nettosumme, "c")
                    textsize = e.Graphics.MeasureString(textkey, NormalFont)
                    e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(6) - textsize.Width, y_pos1)
                End If
                'strich 2
                y_pos1 = y_pos1 + abmessung
                textsize = e.Graphics.MeasureString("99", NormalFont)        ' Korrekturwert
                If wohn_einheit = 0 Then
                    e.Graphics.DrawLine(blackPen, spalte(5) + textsize.Width, y_pos1 + 8, spalte(6), y_pos1 + 8)
                Else
                    e.Graphics.DrawLine(blackPen, spalte(4) + textsize.Width, y_pos1 + 8, spalte(5), y_pos1 + 8)
                    e.Graphics.DrawLine(blackPen, spalte(5) + textsize.Width, y_pos1 + 8, spalte(6), y_pos1 + 8)
                End If
                ' Gesamtpreis
                y_pos1 = y_pos1 + (abmessung)
                textkey = hp.hp_a_gesamtpreis.Text
                textsize = e.Graphics.MeasureString(textkey, NormalFont)
                e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(5 - sl) - textsize.Width, y_pos1)
                textkey = hp.hp_a_gesamtpreis_wert.Text
                textsize = e.Graphics.MeasureString(textkey, NormalFont)
                ' The gross total is drawn in bold, while its multi-unit counterpart stays in
                ' normal weight.
                e.Graphics.DrawString(textkey, ÜberschriftFont, Brushes.Black, spalte(6 - sl) - textsize.Width, y_pos1)
                If wohn_einheit > 0 Then
                    nettosumme = (sumi_gesamtpreis * wohn_einheit)
                    textkey = Format(nettosumme, "c")
                    textsize = e.Graphics.MeasureString(textkey, NormalFont)
                    e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(6) - textsize.Width, y_pos1)
                End If

            End If
            'strich 2a
            y_pos1 = y_pos1 + abmessung
            textsize = e.Graphics.MeasureString("99", NormalFont)        ' Korrekturwert
            ' A closing double rule, 4 units apart, goes under the last total in one or both
            ' amount columns.
            If wohn_einheit = 0 Then
                e.Graphics.DrawLine(blackPen, spalte(5) + textsize.Width, y_pos1 + 8, spalte(6), y_pos1 + 8)
                'strich 2b
                e.Graphics.DrawLine(blackPen, spalte(5) + textsize.Width, y_pos1 + 12, spalte(6), y_pos1 + 12)
            Else
                e.Graphics.DrawLine(blackPen, spalte(4) + textsize.Width, y_pos1 + 8, spalte(5), y_pos1 + 8)
                e.Graphics.DrawLine(blackPen, spalte(4) + textsize.Width, y_pos1 + 12, spalte(5), y_pos1 + 12)
                e.Graphics.DrawLine(blackPen, spalte(5) + textsize.Width, y_pos1 + 8, spalte(6), y_pos1 + 8)
                e.Graphics.DrawLine(blackPen, spalte(5) + textsize.Width, y_pos1 + 12, spalte(6), y_pos1 + 12)
                y_pos1 = y_pos1 + (abmessung * 3)
                ' The multi-unit layout adds a bold note, three steps lower, before the page ends.
                absender = "Bitte beachten Sie das die folgende Bauteilaufstellung sich nur auf EINE Wohneinheit bezieht."
                e.Graphics.DrawString(absender, (ÜberschriftFont), Brushes.Black, spalte(1), y_pos1)
            End If

            ' Ends this page, and the next call goes to section 2.
            e.HasMorePages = True               'naechste Seite anstossen
            abschnitt_drucken = 2               ' und Steuerung auf naechsten Druckbereich abgreifen
            ' uebertrag is a local variable, so this value is lost on return; section 2 decides it
            ' again from abschnitt_summe.
            uebertrag = False  'auspropiren

        ' Code für eine "weitere Seite" eines Ausdruckes: Artikelliste
        ElseIf abschnitt_drucken = 2 Then
            ' A positive carried total means this list page continues an earlier one, so a carry
            ' line is printed under the header. Otherwise the running total restarts at 0, and a
            ' carried total of 0 or less is treated like a first page.
            If abschnitt_summe > 0 Then
                uebertrag = True
            Else
                uebertrag = False
            End If
            ' y_pos1 is still the initial 50 here, so the list page starts three font heights
            ' below it.
            y_pos1 = y_pos1 + (abmessung * 3)                ' Start der Druckposition
            '' Bauvorhaben
            If Len(hp.hp_6_wert_baui.Text) > 0 Then
                ' The project and the offer number are repeated at the top of every list page.
                absender = "Bauvorhaben : " + hp.hp_6_wert_baui.Text
                y_pos1 = y_pos1 + (abmessung * 2)
                e.Graphics.DrawString(absender, (ÜberschriftFont), Brushes.Black, spalte(1), y_pos1)
            End If
            ' Angebots Nr
            If Len(Trim(hp.hp_6_wert_auftrags_nr.Text)) > 0 Then
                absender = "Angebots-Nr. : " + hp.hp_6_wert_auftrags_nr.Text
                y_pos1 = y_pos1 + abmessung
                e.Graphics.DrawString(absender, (ÜberschriftFont), Brushes.Black, spalte(1), y_pos1)
            End If
            y_pos1 = y_pos1 + abmessung
            e.Graphics.DrawLine(blackPen, spalte(1), y_pos1 + 4, spalte(7), y_pos1 + 4)
            '' Spaltenkopf, Positionskolonne wenn Positionsnummern vorhanden
            y_pos1 = y_pos1 + (abmessung * 2)
            ' With position numbers, the first column gets a two-line header, article number above
            ' position number. Without them, a running "Pos." column and a separate article-number
            ' column are used.
            If merke_horizontale_position = True Then
                e.Graphics.DrawString("Art.-Nr.", NormalFont, Brushes.Black, spalte(1), y_pos1)
                y_pos1 = y_pos1 + abmessung
                e.Graphics.DrawString("Pos.-Nr.", NormalFont, Brushes.Black, spalte(1), y_pos1)
            Else
                e.Graphics.DrawString("Pos.", NormalFont, Brushes.Black, spalte(1), y_pos1)
                e.Graphics.DrawString("Art.-Nr.", NormalFont, Brushes.Black, spalte(2), y_pos1)
            End If
            e.Graphics.DrawString("Bezeichnung", NormalFont, Brushes.Black, spalte(3), y_pos1)
            textsize = e.Graphics.MeasureString("Anzahl", NormalFont)
            ' "Anzahl" is centred on spalte(5) = 580.4, and the quantities below start at
            ' spalte(5).
            e.Graphics.DrawString("Anzahl", NormalFont, Brushes.Black, spalte(5) - textsize.Width / 2, y_pos1)
            textsize = e.Graphics.MeasureString("E.-Preis", NormalFont)
            e.Graphics.DrawString("E.-Preis", NormalFont, Brushes.Black, spalte(6) - textsize.Width, y_pos1)
            textsize = e.Graphics.MeasureString("G.-Preis", NormalFont)
            e.Graphics.DrawString("G.-Preis", NormalFont, Brushes.Black, spalte(7) - textsize.Width, y_pos1)
            y_pos1 = y_pos1 + (abmessung * 1.2)         ' orientierung für strich
            ' A full-width rule from 60 to 780 runs under the column headings.
            e.Graphics.DrawLine(blackPen, spalte(1), y_pos1, spalte(7), y_pos1)
            ' Übertrag ausdrucken wenn übertrag freigegeben
            If uebertrag = True Then

                y_pos1 = y_pos1 + abmessung
                e.Graphics.DrawString("Übertrag", NormalFont, Brushes.Black, spalte(2), y_pos1)
                ' The total carried over from the previous page, printed as currency in the
                ' current culture.
                textkey = Format(abschnitt_summe, "c")
                textsize = e.Graphics.MeasureString(textkey, NormalFont)
                e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(7) - textsize.Width, y_pos1)
                y_pos1 = y_pos1 + abmessung
            Else
                ' Clears the running total so this page starts summing from zero.
                abschnitt_summe = 0
            End If
            ' The index runs over the regular parts first and then the special parts, which are
            ' numbered from anz_teile + 1. It starts at abschnitt_wert, which is 0 on the first
            ' list page, so teile(0) is examined too. For example, with 20 regular and 3 special
            ' parts the range is 0 to 23, and indices 21 to 23 map to so_teile(1) to so_teile(3).
            For artikelsuche = abschnitt_wert To (anz_teile + anz_so_teile)
                If artikelsuche <= anz_teile Then
                    ' A part with a quantity of 0 or less is skipped entirely: it gets no row, no
                    ' running number and adds no amount.
                    If teile(artikelsuche).anzahl > 0 Then

                        If merke_horizontale_position = False Then

                            ' 1. ohne Positionsnummern laufende Pos-Nr ausgeben
                            ' 2. sonst Artikelnummer in Pos Spalte
                            position_nr = position_nr + 1
                            ' position_nr is shared and reset by the button handlers, so numbering
                            ' continues across pages and into the special parts. Format "00" turns
                            ' 7 into "07" and leaves 123 as "123".
                            textkey = Format(position_nr, "00")
                            textsize = e.Graphics.MeasureString(textkey, NormalFont) ' Spaltenlänge vor ausdruck errechnen
                            e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(1), y_pos1)
                            ' ausgabe Artikelnummer
                            e.Graphics.DrawString(teile(artikelsuche).artikel_nr, NormalFont, Brushes.Black, spalte(2), y_pos1)
                        Else
                            ' ausgabe Artikelnummer
                            e.Graphics.DrawString(teile(artikelsuche).artikel_nr, NormalFont, Brushes.Black, spalte(1), y_pos1)
                        End If
                        ' ausgabe Bezeichnung
                        e.Graphics.DrawString(teile(artikelsuche).bezeichung_1, NormalFont, Brushes.Black, spalte(3), y_pos1)
                        ' ausgabe Anzahl
                        e.Graphics.DrawString(teile(artikelsuche).anzahl, NormalFont, Brushes.Black, spalte(5), y_pos1)
                        ' ausgabe Einzelpreis
                        textkey = Format(teile(artikelsuche).e_preis, "c")
                        textsize = e.Graphics.MeasureString(textkey, NormalFont)      ' Spaltenlänge vor ausdruck errechnen
                        e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(6) - textsize.Width, y_pos1)
                        ' ausgabe Gesamtpreis
                        textkey = Format(teile(artikelsuche).g_preis, "c")
                        ' The running total grows by each row's g_preis as the row is printed; the
                        ' page-end carry line and the final sum both show this value.
                        abschnitt_summe = teile(artikelsuche).g_preis + abschnitt_summe
                        textsize = e.Graphics.MeasureString(textkey, NormalFont)      ' Spaltenlänge vor ausdruck errechnen
                        e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(7) - textsize.Width, y_pos1)
                        ' Moves down 1.25 steps after the main row. If a second line was drawn
                        ' (position number or second description), another 1.75 steps follow.
                        y_pos1 = y_pos1 + (abmessung * 1.25)     ' Freizeile
                        Dim drucken_freizeile As Object = False               ' steuerung für merken ob zeile gedruck wenn ja abstand zur nächeten bzeichnung 1.75
                        ' The position number goes under the article number in column 1, on the
                        ' second line of the row.
                        If merke_horizontale_position = True Then
                            e.Graphics.DrawString(teile(artikelsuche).pos_nr, NormalFont, Brushes.Black, spalte(1), y_pos1)
                            drucken_freizeile = True
                        End If
                        If Len(Trim(teile(artikelsuche).bezeichung_2)) > 0 Then
                            e.Graphics.DrawString(teile(artikelsuche).bezeichung_2, NormalFont, Brushes.Black, spalte(3), y_pos1)
                            drucken_freizeile = True
                        End If
                        If drucken_freizeile = True Then
                            y_pos1 = y_pos1 + (abmessung * 1.75)
                        End If
                    End If
                Else
                    If artikelsuche > anz_teile Then
                        ' so_teile is indexed from 1, because artikelsuche = anz_teile + 1 gives i
                        ' = 1.
                        i = artikelsuche - anz_teile
                        If so_teile(i).anzahl > 0 Then
                            ' letzte Pos Nummer um eins erhöhen damit layoutkompartibel dann ausgeben Druck von artickelnummer / Bez,1 / anzahl Liste, EP, GP
                            position_nr = position_nr + 1
                            ' Special parts always get a running number in the first column, even
                            ' when the regular parts use position numbers.
                            textkey = Format(position_nr, "00")
                            textsize = e.Graphics.MeasureString(textkey, NormalFont)      ' Spaltenlänge vor ausdruck errechnen
                            e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(1), y_pos1)
                            e.Graphics.DrawString(so_teile(i).artikel_nr, NormalFont, Brushes.Black, spalte(2), y_pos1)
                            e.Graphics.DrawString(so_teile(i).bezeichnung_1, NormalFont, Brushes.Black, spalte(3), y_pos1)
                            e.Graphics.DrawString(so_teile(i).anzahl, NormalFont, Brushes.Black, spalte(5), y_pos1)
                            ' ausgabe Einzelpreis
                            textkey = Format(so_teile(i).e_preis, "c")
                            textsize = e.Graphics.MeasureString(textkey, NormalFont)      ' Spaltenlänge vor ausdruck errechnen
                            e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(6) - textsize.Width, y_pos1)
                            ' ausgabe Gesamtpreis
                            textkey = Format(so_teile(i).g_preis, "c")
                            abschnitt_summe = so_teile(i).g_preis + abschnitt_summe
                            textsize = e.Graphics.MeasureString(textkey, NormalFont)      ' Spaltenlänge vor ausdruck errechnen
                            e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(7) - textsize.Width, y_pos1)
                            ' weitere Bezeichnungszeilen des Sonderartikels
                            If Len(Trim(so_teile(i).bezeichnung_2)) > 0 Then
                                ' Up to four further description lines are printed, each one step
                                ' lower and only when non-blank; the row then ends with 1.25
                                ' steps.
                                y_pos1 = y_pos1 + abmessung
                                e.Graphics.DrawString(so_teile(i).bezeichnung_2, NormalFont, Brushes.Black, spalte(3), y_pos1)
                            End If
                            If Len(Trim(so_teile(i).bezeichnung_3)) > 0 Then
                                y_pos1 = y_pos1 + abmessung
                                e.Graphics.DrawString(so_teile(i).bezeichnung_3, NormalFont, Brushes.Black, spalte(3), y_pos1)
                            End If
                            If Len(Trim(so_teile(i).bezeichnung_4)) > 0 Then
                                y_pos1 = y_pos1 + abmessung
                                e.Graphics.DrawString(so_teile(i).bezeichnung_4, NormalFont, Brushes.Black, spalte(3), y_pos1)
                            End If
                            If Len(Trim(so_teile(i).bezeichnung_5)) > 0 Then
                                y_pos1 = y_pos1 + abmessung
                                e.Graphics.DrawString(so_teile(i).bezeichnung_5, NormalFont, Brushes.Black, spalte(3), y_pos1)
                            End If
                            y_pos1 = y_pos1 + (abmessung * 1.25)       ' freizeile
                        End If
                    End If
                End If
                ' Checked after every index, skipped ones included. When four more steps would go
                ' past seitenende, the page closes with a rule and a carry line, and
                ' abschnitt_wert stores the next index so the following call resumes there with
                ' abschnitt_drucken still 2. For example, with a font height of 16 the break comes
                ' once y_pos1 exceeds 1008.5.
                If y_pos1 + (abmessung * 4) > seitenende Then
                    ' Endtext
                    y_pos1 = y_pos1 + abmessung
                    e.Graphics.DrawLine(blackPen, spalte(1), y_pos1 + 4, spalte(7), y_pos1 + 4)
                    y_pos1 = y_pos1 + 4
                    e.Graphics.DrawString("Übertrag", NormalFont, Brushes.Black, spalte(2), y_pos1)
                    textkey = Format(abschnitt_summe, "c")
                    textsize = e.Graphics.MeasureString(textkey, NormalFont)
                    e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(7) - textsize.Width, y_pos1)
                    ' Without this, the next page would start again at the first part and print
                    ' rows twice.
                    abschnitt_wert = artikelsuche + 1                  ' nächster Durchgang dort beginnen
                    e.HasMorePages = True
                    uebertrag = True
                    Exit Sub
                End If
            Next
            ' Endtext
            textsize = e.Graphics.MeasureString("99", NormalFont)
            ' After the last index, a rule is drawn 10 units below the last row, and the total of
            ' all list pages is right-aligned at spalte(7) = 780.
            e.Graphics.DrawLine(blackPen, spalte(1), y_pos1 + 10, spalte(7), y_pos1 + 10)
            y_pos1 = y_pos1 + (abmessung * 1.1)
            textkey = Format(abschnitt_summe, "c")
            textsize = e.Graphics.MeasureString(textkey, NormalFont)      ' Spaltenlänge vor ausdruck errechnen
            e.Graphics.DrawString(textkey, NormalFont, Brushes.Black, spalte(7) - textsize.Width, y_pos1)
            ' Clears the list state so a later job starts clean; the next page goes to section 3.
            abschnitt_summe = 0               'summenzähler für dateil abschnitt auf 0 stellen
            abschnitt_wert = 0              'summenzähler für dateil abschnitt auf 0 stellen
            e.HasMorePages = True
            abschnitt_drucken = 3

        ' rechtlichen hinweise drucken
        ElseIf abschnitt_drucken = 3 Then
            ' Section 3 draws the resource image "wichtig" from the top-left corner and ends the
            ' job by setting HasMorePages to False. abschnitt_drucken stays 3 afterwards, which is
            ' why both buttons reset it to 1.
            Dim wichtig_im_ausdruck As System.Drawing.Image
            wichtig_im_ausdruck = My.Resources.ResourceManager.GetObject("wichtig")
            Dim seite_y_links
            ' The image is 20 × 40 = 800 units wide and 28 × 40 = 1120 units high, that is 8 ×
            ' 11.2 inches.
            seite_y_links = 20 * dim_4
            Dim seite_x_oben
            seite_x_oben = 28 * dim_4
            e.Graphics.DrawImage(wichtig_im_ausdruck, 1, 1, seite_y_links, seite_x_oben)    '1 Pixel 1 Zeile Y und X inch
            abschnitt_summe = 0                             ' Steuerung system für ende des setzens
            abschnitt_wert = 0                              ' Steuerung systenm für ende des setzens
            e.HasMorePages = False                          ' auspropiren von system
        Else

        End If


    End Sub

    ''' <summary>
    ''' Whenever this form closes, including through the Me.Close at the start of both button
    ''' handlers, it is hidden and hp is enabled again.
    ''' </summary>
    Private Sub hp_druck_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Visible = False
        hp.Enabled = True
    End Sub

    Private Sub hp_druck_all_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    ''' <summary>
    ''' Dismisses the form without printing: it is only hidden, not closed, and hp is enabled again.
    ''' </summary>
    Private Sub hp_druck_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_druck_weg.Click
        Me.Visible = False
        hp.Enabled = True
    End Sub

    ''' <summary>
    ''' ReleaseCapture is called every time the form's position changes.
    ''' </summary>
    Private Sub hp_druck_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ReleaseCapture()
    End Sub

End Class
