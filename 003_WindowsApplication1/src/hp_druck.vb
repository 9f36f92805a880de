' Prints or previews a customer offer from the values on hp_6 and shared calculation results, as a
' one-page short version (PrintDocument_kurz) or a multi-page long version (PrintDocument1). The
' print and preview buttons hide this form, re-enable hp_6, reset abschnitt_drucken,
' abschnitt_wert and abschnitt_summe, and then drive the chosen document, whose PrintPage handler
' does all the drawing. The long handler is a state machine across PrintPage calls: section 1
' draws the cover page, section 2 lists teile and section 3 lists v_teile, while abschnitt_wert
' holds the next index and abschnitt_summe the running total carried to the next page. Layout
' settings come from grund.dat through my_ini_lesen, with each length multiplied by 40 to give
' page units.
Option Compare Text

Imports System.Drawing.Printing

''' <summary>
''' Options dialog with a long and a short printout choice, a VAT checkbox, and print, preview and
''' close buttons. Every exit path hides the form instead of disposing it and sets hp_6.Enabled back
''' to True.
''' </summary>
Public Class hp_druck

    ''' <summary>
    ''' The form is hidden before any dialog opens. If both options are checked, the long document
    ''' prints first and the short one after, each behind its own PrintDialog. If neither is
    ''' checked, nothing prints, but the form still disappears and hp_6 is re-enabled.
    ''' </summary>
    Private Sub hp_druck_drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_druck_drucken.Click
        hp_6.Enabled = True
        Me.Visible = False
        ' PrintDocument1_PrintPage keeps its position in these three variables between calls and
        ' only resets them after its last page. Starting at section 1, index 0 and sum 0 makes the
        ' first page the cover page even if an earlier run stopped midway.
        abschnitt_summe = 0
        abschnitt_wert = 0
        abschnitt_drucken = 1
        If hp_d_Ausdruck_lang.Checked = True Then
            abschnitt_drucken = 1
            ' Cancelling skips the print but leaves the form hidden, so the user is back on hp_6.
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Carries the printer, copies and page range chosen in the dialog over to the
                ' document.
                PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
                ' StandardPrintController sends pages straight to the printer without the progress
                ' window that the default controller shows.
                PrintDocument1.PrintController = New Drawing.Printing.StandardPrintController ' a preview leaves its own controller
                ' Print returns only after every page is produced. During this call the handler
                ' runs once per page and moves through sections 1, 2 and 3 as long as it sets
                ' HasMorePages.
                PrintDocument1.Print()
            End If
        End If

        ' The short handler does not read the shared paging variables, so its result does not
        ' depend on the reset above.
        If hp_d_Ausdruck_kurz.Checked = True Then
            If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                PrintDocument_kurz.PrinterSettings = PrintDialog1.PrinterSettings
                PrintDocument_kurz.PrintController = New Drawing.Printing.StandardPrintController ' a preview leaves its own controller
                PrintDocument_kurz.Print()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the print handler but shows previews instead. One PrintPreviewDialog serves both
    ''' documents in turn and is disposed once at the end.
    ''' </summary>
    Private Sub hp_druck_vorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_druck_vorschau.Click
        hp_6.Enabled = True
        Me.Visible = False
        ' Created before both branches so that the short preview can reuse it and one Dispose
        ' covers both.
        Dim printPreview As New System.Windows.Forms.PrintPreviewDialog
        abschnitt_summe = 0
        abschnitt_wert = 0
        abschnitt_drucken = 1
        If hp_d_Ausdruck_lang.Checked = True Then
            abschnitt_drucken = 1
            Try

                ' While the preview renders, the document's PrintController reports IsPreview, so
                ' the Mono scaling in PrintPage is skipped for the screen image.
                printPreview.Document = PrintDocument1
                ' This relies on the preview's toolbar being Controls(1) and on its item
                ' positions, where that toolbar is a ToolStrip.
                If TypeOf printPreview.Controls(1) Is ToolStrip Then
                ' Hides the toolbar items at indices 3 to 7. If the toolbar has fewer items, the
                ' index throws and control jumps to the Catch below, so the user gets the printer
                ' message and no preview.
                With CType(printPreview.Controls(1), ToolStrip)
                    .Items(3).Visible = False
                    .Items(4).Visible = False
                    .Items(5).Visible = False
                    .Items(6).Visible = False
                    .Items(7).Visible = False
                End With
                End If
                ' The preview opens maximized so that a whole page is readable at once.
                printPreview.WindowState = FormWindowState.Maximized
                ' ShowDialog is modal, so when both options are checked the short preview opens
                ' only after this one is closed.
                printPreview.ShowDialog()
            Catch ex As Exception
                ' Every exception raised in this block gets this same message, whatever its actual
                ' cause.
                MsgBox("An error occurred while trying to load the document for Print Preview. Make sure you currently have access to a printer. A printer must be connected and accessible for Print Preview to work.", MsgBoxStyle.Critical, Me.Text)
            End Try
        End If

        If hp_d_Ausdruck_kurz.Checked = True Then
            Try
                ' Replaces the long document on the reused dialog. The paging variables are not
                ' reset again here because the short handler does not use them.
                printPreview.Document = PrintDocument_kurz
                If TypeOf printPreview.Controls(1) Is ToolStrip Then
                With CType(printPreview.Controls(1), ToolStrip)
                    .Items(3).Visible = False
                    .Items(4).Visible = False
                    .Items(5).Visible = False
                    .Items(6).Visible = False
                    .Items(7).Visible = False
                End With
                End If
                printPreview.WindowState = FormWindowState.Maximized
                printPreview.ShowDialog()
            Catch ex As Exception
                MsgBox("An error occurred while trying to load the document for Print Preview. Make sure you currently have access to a printer. A printer must be connected and accessible for Print Preview to work.", MsgBoxStyle.Critical, Me.Text)
            End Try
        End If
        ' Disposed only after both branches, because each branch may have used the dialog.
        printPreview.Dispose()

    End Sub

    ''' <summary>
    ''' Draws the short offer on a single page. HasMorePages is never set here, so each print or
    ''' preview produces exactly one page, and anything drawn below the page edge is lost.
    ''' </summary>
    Private Sub PrintDocument_kurz_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument_kurz.PrintPage
        ' Mono's printer Graphics takes page units (1/100 inch) as points: at 72 % the printed page fits.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not sender.PrintController.IsPreview Then e.Graphics.ScaleTransform(0.72F, 0.72F)
        Dim summe As Double
        Dim can_zeichnen As Integer
        Dim wert, wert1 As String
        Dim spalte_zentimeter(10) As Single
        Dim spalte As Integer
        Dim abstand As Object
        Dim zeile_y As Object
        Dim pen As System.Drawing.Pen
        Dim text_width As New SizeF
        Dim mdate As Date
        Dim rest As String
        Dim rest1 As String
        ' tab_org is the grid step. rand_links = 1.5 × 40 = 60 is the left margin.
        Dim tab_org As Object = 40
        Dim rand_links As Object = 1.5 * tab_org
        ' Column x positions: (1) 60, (2) 180, (3) 260, (4) 600, (5) 688, (6) 780. Amounts are
        ' right-aligned by subtracting their measured width from column 5 or 6.
        spalte_zentimeter(1) = rand_links
        spalte_zentimeter(2) = rand_links + 3 * tab_org
        spalte_zentimeter(3) = rand_links + 5 * tab_org
        spalte_zentimeter(4) = rand_links + 13.5 * tab_org
        spalte_zentimeter(5) = rand_links + 15.7 * tab_org
        spalte_zentimeter(6) = rand_links + 18 * tab_org
        ' Fixed y position of the date line. The text below it also restarts from here.
        zeile_y = 300.0
        ' Static locals live as long as this form instance, so the fonts are created on the first
        ' page and reused on later prints instead of being rebuilt each call.
        Static font As New Font("Arial", 10)
        Static font_klein As New Font("Arial", 8)
        Static font_bold As New Font("Arial", 10, FontStyle.Bold)
        pen = Pens.Black
        text_width = e.Graphics.MeasureString("99", font)
        Dim y_wert As Object
        Dim zahl As String
        Dim anzahl As Double
        Dim zeile As Integer
        Dim zeilename As String
        Dim z As Object

        ' y_wert is the line step. spalte, despite its name, is the running y coordinate. It is an
        ' Integer, so each fractional step is rounded when stored.
        y_wert = font.Height
        spalte = 50

        Dim logo_w As Integer
        Dim logo_h As Integer
        Dim logo_x As Integer
        Dim logo_y As Integer
        Dim image As Image
        Dim pfad As String
        ' Val reads only a leading number with '.' as decimal point and ignores culture: Breite
        ' "4.5" gives 180, "4,5" gives 160. Int then drops any fraction.
        logo_w = Int(Val(my_ini_lesen("grund.dat", "Logo", "Breite")) * 40)
        logo_h = Int(Val(my_ini_lesen("grund.dat", "Logo", "Hohe")) * 40)
        logo_x = Int(Val(my_ini_lesen("grund.dat", "Logo", "von_links")) * 40)
        logo_y = Int(Val(my_ini_lesen("grund.dat", "Logo", "von_oben")) * 40)
        pfad = my_ini_lesen("grund.dat", "Logo", "Pfad")

        ' The image comes from the embedded resources. The Pfad value read above plays no part in
        ' the drawing.
        image = My.Resources.belvivo_logo
        ' Each zero falls back on its own. For example, only Breite set to 6 gives a 240 × 60 logo
        ' at (600, 80).
        If logo_w = 0 Then logo_w = 200
        If logo_h = 0 Then logo_h = 60
        If logo_x = 0 Then logo_x = 600
        If logo_y = 0 Then logo_y = 80

        ' The logo uses absolute coordinates and does not move spalte, so the text flow below
        ' ignores it.
        e.Graphics.DrawImage(image, logo_x, logo_y, logo_w, logo_h)
        wert = my_ini_lesen("grund.dat", "Absender", "drucken")
        ' With Option Compare Text the comparison ignores case, so "ja" and "Ja" also enable the
        ' sender block.
        If UCase(wert) = "JA" Then
            ' Seven sender lines stack downward, the first at y = 50 + y_wert.
            For zeile = 1 To 7
                spalte = spalte + y_wert
                ' Str(1) yields " 1" with a leading sign space. Trim removes it, so the key
                ' becomes "zeile_1".
                zeilename = "zeile_" & Trim(Str(zeile))
                wert = my_ini_lesen("grund.dat", "Absender", zeilename)

                e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(1), spalte)
            Next
        End If
        wert = my_ini_lesen("grund.dat", "Mini_Absender", "drucken")
        If UCase(wert) = "JA" Then
            wert = my_ini_lesen("grund.dat", "Mini_Absender", "von_oben")

            ' Overwrites spalte with von_oben × 40, so the address that follows starts from the
            ' small sender line and not from the end of the seven-line block. There is no default
            ' here, so a value of 0 puts the line at the top edge.
            spalte = Val(wert) * 40
            wert = my_ini_lesen("grund.dat", "Mini_Absender", "Text")
            e.Graphics.DrawString(wert, font_klein, Brushes.Black, spalte_zentimeter(1), spalte)
        End If
        'end_iniabsender------------------------------------------------------------------------------------------
        'Name, Strasse, Ort
        spalte = spalte + 2 * y_wert

        ' The address starts two line steps below the previous block. An empty field is skipped
        ' without leaving a gap.
        pfad = Trim(hp_6.hp_6_wert_name1.Text)

        If Len(pfad) > 0 Then
            spalte = spalte + y_wert
            e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)
        End If

        pfad = Trim(hp_6.hp_6_wert_name2.Text)

        If Len(pfad) > 0 Then
            spalte = spalte + y_wert
            e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)
        End If

        pfad = Trim(hp_6.hp_6_wert_strasse.Text)

        If Len(pfad) > 0 Then
            spalte = spalte + y_wert
            e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)
        End If

        ' The two-space separator makes this string at least two characters long, so the
        ' postcode/town line prints even when both fields are empty.
        pfad = Trim(hp_6.hp_6_wert_plz.Text) & "  " & Trim(hp_6.hp_6_wert_ort.Text)

        If Len(pfad) > 0 Then
            spalte = spalte + y_wert
            e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)
        End If
        'Datum ausgeben Datum-------------------------------------------------------------------------------------------------------------------------------------
        spalte = zeile_y
        mdate = Nothing

        ' spalte was just reset to 300, so the date and all text after it sit at a fixed height
        ' however far the address block reached. Date.Today has no time part, so the string
        ' conversion shows only the date.
        pfad = "Datum : " & Date.Today
        text_width = e.Graphics.MeasureString(pfad, font)

        ' Right-aligned on column 6: x = 780 − text width.
        e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
        'end_datum------------------------------------------------------------------------------------------------------------------------------------
        'bauvorhaben-------------------------------------------------------------------------------------------------------------------------------------

        y_wert = font.Height * 1.15

        ' From here lines are 1.15 font heights apart. The Bauvorhaben line appears only when
        ' hp_6_wert_baui holds non-blank text, and the gaps below still apply when it is skipped.
        pfad = Trim(hp_6.hp_6_wert_baui.Text)
        If Len(pfad) > 0 Then
            pfad = "Bauvorhaben : " & Trim(hp_6.hp_6_wert_baui.Text)
            spalte = spalte + y_wert * 1.5
            e.Graphics.DrawString(pfad, font_bold, Brushes.Black, spalte_zentimeter(1), spalte)
        End If

        spalte = spalte + y_wert * 2.5
        pfad = "Wir unterbreiten Ihnen auf Grundlage unserer allgemeinen Geschäftsbedingungen folgendes Angebot. "
        e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)
        ' The validity sentence is printed only when the Zeitraum entry is non-blank, and the
        ' entry is appended as read.
        wert = my_ini_lesen("grund.dat", "Angebot", "Zeitraum")
        If Len(Trim(wert)) > 0 Then
            spalte = spalte + y_wert
            pfad = "Die Gültigkeit des Angebotes beträgt " & Trim(wert)
            e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)
        End If

        spalte = spalte + y_wert
        ' akt_hoch is turned into text by the & operator, so it prints in whatever form the shared
        ' value has.
        pfad = "Die Gesamthöhe der Anlage beträgt : " & akt_hoch & "."
        e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)
        'end bauvorhaben-------------------------------------------------------------------------------------------------------------------------------------

        'Überschriften drucken----------------------------------------------------------------------------------------------------
        If hp_d_Ausdruck_kurz.Checked = True Then
            ' The price table is drawn only while the short option is still checked. Otherwise the
            ' page ends after the introduction.
            spalte = spalte + y_wert * 1.5
            e.Graphics.DrawString("Bezeichnung", font, Brushes.Black, spalte_zentimeter(1), spalte)

            text_width = e.Graphics.MeasureString("Anzahl", font)
            ' The header is centred on column 4 (x = 600 − width / 2), while the counts below
            ' start at x = 600, so a count sits right of the header's centre.
            e.Graphics.DrawString("Anzahl", font, Brushes.Black, spalte_zentimeter(4) - (text_width.Width / 2), spalte)
            text_width = e.Graphics.MeasureString("G.-Preis", font)
            e.Graphics.DrawString("G.-Preis", font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)

            spalte = spalte + y_wert * 1.5
            e.Graphics.DrawLine(pen, spalte_zentimeter(1), spalte, spalte_zentimeter(6), spalte)

            'montagepreis darstellen ----------------------------------------------------------------------------------------------------
            If Val(hp_6.hp_6_wert_montage.Text) > 0 Then

                ' Three layouts. With a mounting cost above 0 and ausweisen "JA", the parts price,
                ' the mounting cost and the net total go on separate lines. With a cost above 0
                ' otherwise, one line shows the net total plus "inklusive Montage". With 0 or
                ' non-numeric text (Val gives 0), one line shows the parts total.
                wert = my_ini_lesen("grund.dat", "montage", "ausweisen")

                If UCase(wert) = "JA" Then
                    ' akt_system_z1 and akt_system_z2 are the two lines of the system name. Only
                    ' the first carries the count and the price.
                    rest = akt_system_z1

                    e.Graphics.DrawString(rest, font, Brushes.Black, spalte_zentimeter(1), spalte)

                    e.Graphics.DrawString("1", font, Brushes.Black, spalte_zentimeter(4), spalte)

                    ' The price is hp_6's already formatted text, printed as it stands. No
                    ' arithmetic is done here.
                    wert = hp_6.hp_6_summe_endpreis.Text

                    text_width = e.Graphics.MeasureString(wert, font)
                    e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
                    spalte = spalte + y_wert

                    rest = akt_system_z2
                    e.Graphics.DrawString(rest, font, Brushes.Black, spalte_zentimeter(1), spalte)

                    spalte = spalte + y_wert

                    rest = "Montagekosten der Anlage"
                    e.Graphics.DrawString(rest, font, Brushes.Black, spalte_zentimeter(1), spalte)
                    ' Format "c" renders the parsed number in the current culture's currency
                    ' format.
                    wert = Format(Val(hp_6.hp_6_wert_montage.Text), "c")

                    text_width = e.Graphics.MeasureString(wert, font)
                    e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)

                    spalte = spalte + y_wert * 1.5
                    ' The net total stands alone, right-aligned 1.5 steps lower, with no label.
                    wert = hp_6.hp_6_summe_nettoendpreis.Text
                    text_width = e.Graphics.MeasureString(wert, font)
                    e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
                Else
                    spalte = spalte + y_wert
                    rest = akt_system_z1

                    e.Graphics.DrawString(rest, font, Brushes.Black, spalte_zentimeter(1), spalte)

                    e.Graphics.DrawString("1", font, Brushes.Black, spalte_zentimeter(4), spalte)

                    wert = hp_6.hp_6_summe_nettoendpreis.Text

                    text_width = e.Graphics.MeasureString(wert, font)
                    e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
                    spalte = spalte + y_wert

                    rest = akt_system_z2
                    e.Graphics.DrawString(rest, font, Brushes.Black, spalte_zentimeter(1), spalte)

                    spalte = spalte + y_wert

                    rest = "inklusive Montage"
                    e.Graphics.DrawString(rest, font, Brushes.Black, spalte_zentimeter(1), spalte)
                End If
            Else

                ' This branch steps only 0.2 of a line below the rule, while the other branches
                ' step a full line.
                spalte = spalte + y_wert * 0.2
                rest = akt_system_z1

                e.Graphics.DrawString(rest, font, Brushes.Black, spalte_zentimeter(1), spalte)

                e.Graphics.DrawString("1", font, Brushes.Black, spalte_zentimeter(4), spalte)

                wert = hp_6.hp_6_summe_endpreis.Text

                text_width = e.Graphics.MeasureString(wert, font)
                e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
                spalte = spalte + y_wert

                rest = akt_system_z2
                e.Graphics.DrawString(rest, font, Brushes.Black, spalte_zentimeter(1), spalte)

            End If
            'end montagepreis darstellen -------------------------------------------------------------------------------------------


            If hp_druck_mwst_drucken.Checked = True Then
                ' The VAT rate text is fixed at 19%. The VAT amount and the gross total are taken
                ' as text from hp_6 and are not calculated here.
                spalte = spalte + y_wert

                text_width = e.Graphics.MeasureString("99", font)
                ' A single rule spans from column 5 plus the width of "99" to column 6, 8 units
                ' below the current line. It marks the subtotal before the VAT rows.
                e.Graphics.DrawLine(pen, spalte_zentimeter(5) + text_width.Width, spalte + 8, spalte_zentimeter(6), spalte + 8)

                spalte = spalte + y_wert
                wert = " zuzüglich  19% Mehrwertsteuer :"
                text_width = e.Graphics.MeasureString(wert, font)
                e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(5) - text_width.Width, spalte)
                wert = hp_6.hp_6_summe_mwst.Text
                text_width = e.Graphics.MeasureString(wert, font)
                e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)

                spalte = spalte + y_wert
                wert = " Brutto - Endpreis :"
                text_width = e.Graphics.MeasureString(wert, font)
                e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(5) - text_width.Width, spalte)

                wert = hp_6.hp_6_summe_bruttoendpreis.Text
                text_width = e.Graphics.MeasureString(wert, font)
                e.Graphics.DrawString(wert, font_bold, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
            End If

            ' A double rule 4 units apart closes the table.
            spalte = spalte + y_wert
            text_width = e.Graphics.MeasureString("99", font)
            e.Graphics.DrawLine(pen, spalte_zentimeter(5) + text_width.Width, spalte + 8, spalte_zentimeter(6), spalte + 8)
            e.Graphics.DrawLine(pen, spalte_zentimeter(5) + text_width.Width, spalte + 12, spalte_zentimeter(6), spalte + 12)
            ' Ends the page. No HasMorePages request is made, so the document stops here.
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Draws one page per call and chooses what to draw from abschnitt_drucken: 1 for the cover
    ''' page, 2 for the teile list, 3 for the v_teile list. Before leaving, it sets HasMorePages to
    ''' True to get another call and updates the shared variables, so the next call continues where
    ''' this one stopped. All other locals start fresh on each call.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Mono's printer Graphics takes page units (1/100 inch) as points: at 72 % the printed page fits.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not sender.PrintController.IsPreview Then e.Graphics.ScaleTransform(0.72F, 0.72F)
        Dim summe_neu As Object
        Dim gleiche_seite As Object
        Dim tern_beginn As String
        Dim durchmesser As String
        Dim tern_ende As String
        Dim summe As Object
        Dim can_zeichnen As Integer
        Dim wert, wert1 As String
        Dim spalte_zentimeter(10) As Single
        Dim spalte As Integer
        Dim zeilen_pro_seite As Object
        Dim zeilen_max_readed As Object
        Dim abstand As Object
        Dim zeile_y As Object
        Dim pen As System.Drawing.Pen
        Dim text_width As New SizeF
        Dim mdate As Date
        Dim rest As String
        Dim rest1 As String
        Dim tab_org As Object = 40
        Dim rand_links As Object = 1.5 * tab_org
        spalte_zentimeter(1) = rand_links
        spalte_zentimeter(2) = rand_links + 3 * tab_org
        spalte_zentimeter(3) = rand_links + 5 * tab_org
        spalte_zentimeter(4) = rand_links + 13.5 * tab_org
        spalte_zentimeter(5) = rand_links + 15.7 * tab_org
        spalte_zentimeter(6) = rand_links + 18 * tab_org
        ' zeile_y is the date line's y position, and zeilen_pro_seite is the y position where the
        ' cover page's body restarts.
        zeile_y = 300.0
        zeilen_pro_seite = 360
        ' The bottom limit for list rows is Seite_lang × 39. "27.5" gives 1072.5, the same as the
        ' default, while "27,5" is read by Val as 27 and gives 1053.
        zeilen_max_readed = Val(Trim(my_ini_lesen("grund.dat", "Optionen", "Seite_lang"))) * 39
        If zeilen_max_readed = 0 Then
            zeilen_max_readed = 1072.5
        End If


        ' Static, so the fonts are built once per form instance and shared by all pages of every
        ' run.
        Static font As New Font("Arial", 10)
        Static font_klein As New Font("Arial", 8)
        Static font_bold As New Font("Arial", 10, FontStyle.Bold)
        pen = Pens.Black
        text_width = e.Graphics.MeasureString("99", font)
        Dim y_wert As Object
        Dim zahl As String
        Dim anzahl As Double
        Dim zeile As Integer
        Dim zeilename As String
        Dim pfad As String

        y_wert = font.Height
        spalte = 50

        ' Section 1 draws the cover page: letterhead, address, date, system description, remarks
        ' and the price summary.
        If abschnitt_drucken = 1 Then
            'header----------------------------------------------------------------------------------------------------------

            Dim logo_w As Integer
            Dim logo_h As Integer
            Dim logo_x As Integer
            Dim logo_y As Integer
            Dim image As Image
            logo_w = Int(Val(my_ini_lesen("grund.dat", "Logo", "Breite")) * 40)
            logo_h = Int(Val(my_ini_lesen("grund.dat", "Logo", "Hohe")) * 40)
            logo_x = Int(Val(my_ini_lesen("grund.dat", "Logo", "von_links")) * 40)
            logo_y = Int(Val(my_ini_lesen("grund.dat", "Logo", "von_oben")) * 40)
            pfad = my_ini_lesen("grund.dat", "Logo", "Pfad")

            ' Uses a different embedded logo from the short printout, with the same ini sizing and
            ' fallbacks.
            image = My.Resources.sytavo_logo
            If logo_w = 0 Then logo_w = 200
            If logo_h = 0 Then logo_h = 60
            If logo_x = 0 Then logo_x = 600
            If logo_y = 0 Then logo_y = 80

            e.Graphics.DrawImage(image, logo_x, logo_y, logo_w, logo_h)
            wert = my_ini_lesen("grund.dat", "Absender", "drucken")
            If UCase(wert) = "JA" Then
                For zeile = 1 To 7
                    spalte = spalte + y_wert
                    zeilename = "zeile_" & Trim(Str(zeile))
                    wert = my_ini_lesen("grund.dat", "Absender", zeilename)

                    e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(1), spalte)
                Next
            End If
            wert = my_ini_lesen("grund.dat", "Mini_Absender", "drucken")
            If UCase(wert) = "JA" Then
                wert = my_ini_lesen("grund.dat", "Mini_Absender", "von_oben")

                ' von_oben × 40 becomes the y position of the small sender line, with 208 when Val
                ' reads 0.
                spalte = Val(wert) * 40
                If spalte = 0 Then spalte = 208
                wert = my_ini_lesen("grund.dat", "Mini_Absender", "Text")
                e.Graphics.DrawString(wert, font_klein, Brushes.Black, spalte_zentimeter(1), spalte)
                ' Half a line step below the small text, a 300-unit rule is drawn 5 units lower,
                ' starting at the left margin.
                spalte = spalte + y_wert / 2

                e.Graphics.DrawLine(pen, spalte_zentimeter(1), spalte + 5, spalte_zentimeter(1) + 300, spalte + 5)
            Else
                ' Both branches overwrite spalte, so the address never follows the seven-line
                ' sender block. Without the small sender line, the first address line lands at 240
                ' + y_wert.
                spalte = 240
            End If


            'raus---------------------------------end_logo------------------------------------------------------------------

            'end_iniabsender------------------------------------------------------------------------------------------
            'Name, Strasse, Ort

            pfad = Trim(hp_6.hp_6_wert_name1.Text)

            If Len(pfad) > 0 Then
                spalte = spalte + y_wert
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)
            End If

            pfad = Trim(hp_6.hp_6_wert_name2.Text)

            If Len(pfad) > 0 Then
                spalte = spalte + y_wert
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)
            End If

            pfad = Trim(hp_6.hp_6_wert_strasse.Text)

            If Len(pfad) > 0 Then
                spalte = spalte + y_wert
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)
            End If

            pfad = Trim(hp_6.hp_6_wert_plz.Text) & "  " & Trim(hp_6.hp_6_wert_ort.Text)

            ' Two steps leave a blank line before postcode and town. The two-space separator keeps
            ' this line from ever being skipped.
            If Len(pfad) > 0 Then
                spalte = spalte + y_wert
                spalte = spalte + y_wert
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)
            End If
            'end_absender------------------------------------------------------------------------------------------------------------------------------------
            'Datum ausgeben Datum-------------------------------------------------------------------------------------------------------------------------------------
            abstand = zeile_y
            mdate = Nothing

            ' The date goes to the fixed y of 300 held in abstand, and spalte is left untouched.
            pfad = "Datum : " & Date.Today
            text_width = e.Graphics.MeasureString(pfad, font)

            e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, abstand)
            'end_datum------------------------------------------------------------------------------------------------------------------------------------
            'bauvorhaben-------------------------------------------------------------------------------------------------------------------------------------

            y_wert = font.Height * 1.2
            ' The body restarts at the fixed y of 360, whatever the address height, and from here
            ' lines are 1.2 font heights apart.
            spalte = zeilen_pro_seite


            pfad = Trim(hp_6.hp_6_wert_baui.Text)
            If Len(pfad) > 0 Then
                pfad = "Bauvorhaben : " & Trim(hp_6.hp_6_wert_baui.Text)
                spalte = spalte + y_wert * 1.5
                e.Graphics.DrawString(pfad, font_bold, Brushes.Black, spalte_zentimeter(1), spalte)
            End If

            spalte = spalte + y_wert * 2.5
            pfad = "Wir unterbreiten Ihnen auf Grundlage unserer allgemeinen Geschäftsbedingungen folgendes Angebot. "
            e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)
            wert = my_ini_lesen("grund.dat", "Angebot", "Zeitraum")
            If Len(Trim(wert)) > 0 Then
                spalte = spalte + y_wert
                pfad = "Die Gültigkeit des Angebotes beträgt " & Trim(wert)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)
            End If

            spalte = spalte + y_wert
            ' Only akt_system_code values 1 to 6 assign a description. For any other code, rest
            ' and rest1 are never assigned before they are drawn below.
            If akt_system_code = 1 Then
                rest = "Doppelwandige Systemabgasanlage aus Edelstahl für alle Regelfeuerstätten im Unterdruckbetrieb, "
                rest1 = "für trockene oder feuchte Betriebsweise. System : MSD-basic"
            End If

            If akt_system_code = 2 Then
                rest = "Doppelwandige Systemabgasanlage aus Edelstahl für alle Regelfeuerstätten im Unterdruckbetrieb,"
                rest1 = "für trockene oder feuchte Betriebsweise. System : MSD-comfort"
            End If

            If akt_system_code = 3 Then
                rest = "Doppelwandige druckdichte Systemabgasleitung aus Edelstahl für Brennwertfeuerstätten im Unter-"
                rest1 = "oder Überdruck für feuchte Betriebsweise (bis 200 Pa / 200°C)  System :  MSD-comfort-DD"
            End If

            If akt_system_code = 4 Then
                rest = "Doppelwandiges Schornsteinsystem mit keramischer Innenschale für alle Regelfeuerstätten im Unterdruck, für "
                rest1 = "für trockene oder feuchte Betriebsweise. System : MSD-mineral"
            End If

            If akt_system_code = 5 Then
                rest = "Einwandige Systemabgasanlage aus Edelstahl für die Sanierung bestehender Hausschornsteine,"
                rest1 = "Verbindungsleitungen, Be-/ Entlüftung.  System : MSE-np"
            End If

            If akt_system_code = 6 Then
                rest = "Einwandige, druckdichte Systemabgasleitung aus Edelstahl für Brennwertfeuerstätten mit "
                rest1 = "innenliegender Dichtung (bis 200 Pa / 200°C).  System : MSE-pr"
            End If

            ' Together with the step just before the code checks, this leaves one blank line above
            ' the bold description.
            spalte = spalte + y_wert
            e.Graphics.DrawString(rest, font_bold, Brushes.Black, spalte_zentimeter(1), spalte)
            spalte = spalte + y_wert
            e.Graphics.DrawString(rest1, font_bold, Brushes.Black, spalte_zentimeter(1), spalte)
            'end bauvorhaben-------------------------------------------------------------------------------------------------------------------------------------

            'verwaltung der anmerkungen
            spalte_zentimeter(5) = rand_links + 12 * tab_org
            ' Columns 5 and 6 move left to 540 and 660 for the totals on this page only. The array
            ' is rebuilt at the start of every call, so the lists on later pages use 688 and 780
            ' again.
            spalte_zentimeter(6) = rand_links + 15 * tab_org
            ' Up to two remark lines follow, and a blank one is skipped.
            pfad = Trim(hp_6.hp_6_e_anmerkungen_1.Text)
            If Len(pfad) > 0 Then
                spalte = spalte + y_wert
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)
            End If
            pfad = Trim(hp_6.hp_6_e_anmerkungen_2.Text)
            If Len(pfad) > 0 Then
                spalte = spalte + y_wert
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)
            End If

            ' Three line steps separate the description from the totals.
            spalte = spalte + y_wert * 3
            Dim zeige_rabatt_in_endpreis As Object
            ' True when any of the four discount rates reads above 0 through Val, whether or not
            ' its control is visible. It decides only whether the gross parts total is shown.
            zeige_rabatt_in_endpreis = False
            If Val(Trim(hp_6.hp_6_rabatt_dw.Text)) > 0 Then
                zeige_rabatt_in_endpreis = True
            End If
            If Val(Trim(hp_6.hp_6_rabatt_ew.Text)) > 0 Then
                zeige_rabatt_in_endpreis = True
            End If
            If Val(Trim(hp_6.hp_6_rabatt_wand.Text)) > 0 Then
                zeige_rabatt_in_endpreis = True
            End If
            If Val(Trim(hp_6.hp_6_rabatt_schacht.Text)) > 0 Then
                zeige_rabatt_in_endpreis = True
            End If

            ' The gross total appears only when its control on hp_6 is visible and a discount will
            ' reduce it, so a discount-free offer starts directly with the final parts price.
            If hp_6.hp_6_summe_gesamtpreis.Visible = True And zeige_rabatt_in_endpreis = True Then
                spalte = spalte + y_wert
                pfad = "Gesamtpreis der Bauteile :"
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(5) - text_width.Width + 4, spalte)

                pfad = hp_6.hp_6_summe_gesamtpreis.Text
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
            End If 'preis pro block drucken

            Dim zeige_endpreis As Object
            ' Records whether any discount row was printed. When one was, a double rule separates
            ' the discounts from the final parts price.
            zeige_endpreis = False

            ' Each discount row needs both a visible rate control and a rate that Val reads as
            ' positive. The amount shown is hp_6's formatted text.
            If hp_6.hp_6_rabatt_dw.Visible = True And Val(Trim(hp_6.hp_6_rabatt_dw.Text)) > 0 Then
                spalte = spalte + y_wert
                ' Only this rate is printed as the value Val reads from it. The other rates
                ' print the textbox text as typed.
                wert1 = CStr(Val(Trim(hp_6.hp_6_rabatt_dw.Text)))
                pfad = "abzüglich " & wert1 & " % Rabatt auf doppelwandige Bauteile :"
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(5) - text_width.Width + 4, spalte)

                pfad = hp_6.hp_6_summe_rabatt_dw.Text
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
                zeige_endpreis = True
            End If 'doppelwandig


            ' The rate here is printed as typed in the textbox, unlike the double-walled row
            ' above.
            If hp_6.hp_6_rabatt_ew.Visible = True And Val(Trim(hp_6.hp_6_rabatt_ew.Text)) > 0 Then
                spalte = spalte + y_wert
                pfad = "abzüglich " & hp_6.hp_6_rabatt_ew.Text & " % Rabatt auf einwandige Bauteile :"
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(5) - text_width.Width, spalte)

                pfad = hp_6.hp_6_summe_rabatt_ew.Text
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
                zeige_endpreis = True
            End If 'Raten einwand 

            'rabatt in preis wand
            If hp_6.hp_6_rabatt_wand.Visible = True And Val(Trim(hp_6.hp_6_rabatt_wand.Text)) > 0 Then
                spalte = spalte + y_wert
                pfad = "abzüglich " & hp_6.hp_6_rabatt_wand.Text & " % Rabatt auf die Wanddurchführung :"
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(5) - text_width.Width + 4, spalte)

                pfad = hp_6.hp_6_summe_rabatt_wand.Text
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
                zeige_endpreis = True
            End If 'raten wanddurchführung

            'rabatt in preis schacht
            If hp_6.hp_6_rabatt_schacht.Visible = True And Val(Trim(hp_6.hp_6_rabatt_schacht.Text)) > 0 Then
                spalte = spalte + y_wert
                pfad = "abzüglich " & hp_6.hp_6_rabatt_schacht.Text & " % Rabatt auf Doppelwandige Teile :"
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(5) - text_width.Width, spalte)

                pfad = hp_6.hp_6_summe_rabatt_schacht.Text
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
                zeige_endpreis = True
            End If 'raten schacht

            ' The final parts price prints only while its label on hp_6 is visible, but the
            ' mounting and VAT blocks below do not depend on it.
            If hp_6.hp_6_text_endpreis.Visible = True Then

                'endpreis der bauteile------------------------------------------------------------------------------
                If zeige_endpreis = True Then
                    spalte = spalte + y_wert
                    text_width = e.Graphics.MeasureString("99", font)
                    e.Graphics.DrawLine(pen, spalte_zentimeter(5) + text_width.Width, spalte + 8, spalte_zentimeter(6), spalte + 8)
                    e.Graphics.DrawLine(pen, spalte_zentimeter(5) + text_width.Width, spalte + 12, spalte_zentimeter(6), spalte + 12)
                End If
                spalte = spalte + y_wert
                pfad = " Endpreis der Bauteile :"
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(5) - text_width.Width, spalte)

                pfad = hp_6.hp_6_summe_endpreis.Text
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)

            End If

            ' Val ignores culture: "1200.5" gives 1200.5 and prints through Format "c" in the
            ' local currency, while "1.200,50" gives 1.2.
            If Val(Trim(hp_6.hp_6_wert_montage.Text)) > 0 Then
                'montage-------------------------------------------------------------------------------
                spalte = spalte + y_wert
                pfad = " zuzüglich  Montagekosten :"
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(5) - text_width.Width, spalte)

                pfad = Format(Val(Trim(hp_6.hp_6_wert_montage.Text)), "c")
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)

                'netto summe/------------------------------------------------------------------------

                spalte = spalte + y_wert
                pfad = " Netto - Endpreis :"
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(5) - text_width.Width, spalte)

                pfad = hp_6.hp_6_summe_nettoendpreis.Text
                text_width = e.Graphics.MeasureString(pfad, font)
                ' The net total is bold only when it is the last amount, that is when no VAT block
                ' follows.
                If hp_druck_mwst_drucken.Checked = True Then
                    e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
                Else
                    e.Graphics.DrawString(pfad, font_bold, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
                End If
            End If 'montagepreise drucken

            ' Same VAT block as in the short printout, aligned on the narrowed columns 5 and 6.
            If hp_druck_mwst_drucken.Checked = True Then
                spalte = spalte + y_wert

                text_width = e.Graphics.MeasureString("99", font)
                e.Graphics.DrawLine(pen, spalte_zentimeter(5) + text_width.Width, spalte + 8, spalte_zentimeter(6), spalte + 8)

                spalte = spalte + y_wert
                pfad = " zuzüglich  19% Mehrwertsteuer :"
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(5) - text_width.Width, spalte)

                pfad = hp_6.hp_6_summe_mwst.Text
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)

                spalte = spalte + y_wert
                pfad = " Brutto - Endpreis :"
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(5) - text_width.Width, spalte)

                pfad = hp_6.hp_6_summe_bruttoendpreis.Text
                text_width = e.Graphics.MeasureString(pfad, font)
                e.Graphics.DrawString(pfad, font_bold, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
            End If
            'gesamtsumme drucken
            spalte = spalte + y_wert
            ' A double rule closes the cover page's totals.
            text_width = e.Graphics.MeasureString("99", font)
            e.Graphics.DrawLine(pen, spalte_zentimeter(5) + text_width.Width, spalte + 8, spalte_zentimeter(6), spalte + 8)
            e.Graphics.DrawLine(pen, spalte_zentimeter(5) + text_width.Width, spalte + 12, spalte_zentimeter(6), spalte + 12)
            'end gesamtsumme
            'end mwstdrucken
            e.HasMorePages = True
            abschnitt_drucken = 2
            summe_neu = False
            Exit Sub
        End If

        ' Section 2 always begins on a new call, so spalte starts at 50 and y_wert is the plain
        ' font height. The 1.2 factor was set only inside section 1.
        If abschnitt_drucken = 2 Then

            'end_bauteile seite 1------------------------------------------------------------------------------
            If abschnitt_summe > 0 Then
                summe_neu = True
            Else
                summe_neu = False
            End If
            spalte = spalte + y_wert * 3

            wert = "Bauvorhaben : " & hp_6.hp_6_wert_baui.Text

            e.Graphics.DrawString(wert, font_bold, Brushes.Black, spalte_zentimeter(1), spalte)

            spalte = spalte + y_wert

            e.Graphics.DrawLine(pen, spalte_zentimeter(1), spalte + 4, spalte_zentimeter(6), spalte + 4)




            spalte = spalte + y_wert * 2

            ' abgasystem is indexed by akt_system_code to get the system's name.
            pfad = "Vertikaler Teil : " & abgasystem(akt_system_code).system_name & " im Durchmesser " & akt_system_du
            e.Graphics.DrawString(pfad, font_bold, Brushes.Black, spalte_zentimeter(1), spalte)


            text_width = e.Graphics.MeasureString(pfad, font)

            spalte = spalte + y_wert * 1.2

            e.Graphics.DrawLine(pen, spalte_zentimeter(1), spalte + 4, spalte_zentimeter(6), spalte + 4)
            spalte = spalte + y_wert * 1.5
            ' Column headers: article number at 60, description at 180, count centred on 600, unit
            ' price ending at 688, line total ending at 780.
            e.Graphics.DrawString("Artikel-Nr.", font, Brushes.Black, spalte_zentimeter(1), spalte)
            e.Graphics.DrawString("Bezeichnung", font, Brushes.Black, spalte_zentimeter(2), spalte)


            text_width = e.Graphics.MeasureString("Anzahl", font)

            e.Graphics.DrawString("Anzahl", font, Brushes.Black, spalte_zentimeter(4) - (text_width.Width / 2), spalte)

            text_width = e.Graphics.MeasureString("E.-Preis", font)
            e.Graphics.DrawString("E.-Preis", font, Brushes.Black, spalte_zentimeter(5) - text_width.Width, spalte)

            text_width = e.Graphics.MeasureString("G.-Preis", font)
            e.Graphics.DrawString("G.-Preis", font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)

            spalte = spalte + y_wert
            e.Graphics.DrawLine(pen, spalte_zentimeter(1), spalte, spalte_zentimeter(6), spalte)

            ' The Übertrag row repeats the total carried from the previous page, so the final sum
            ' below includes it.
            If summe_neu = True Then
                spalte = spalte + y_wert
                pfad = "Übertrag"
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)

                pfad = Format(abschnitt_summe, "c")
                text_width = e.Graphics.MeasureString(pfad, font)

                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)

                spalte = spalte + y_wert
            Else
                ' Only reached when the sum is 0 or less, so it is set to 0 before new items are
                ' added.
                abschnitt_summe = 0
            End If

            spalte = spalte + 5

            ' Resumes at abschnitt_wert, which is 0 on the first list page, and runs to anz_teile
            ' inclusive. Items with anzahl 0 or less print nothing but still pass the page check.
            For z As Integer = abschnitt_wert To anz_teile
                If teile(z).anzahl > 0 Then
                    e.Graphics.DrawString(teile(z).artikel_nr, font, Brushes.Black, spalte_zentimeter(1), spalte)
                    e.Graphics.DrawString(teile(z).bezeichung_1, font, Brushes.Black, spalte_zentimeter(2), spalte)

                    ' The count is converted to text by assignment and is drawn starting at column
                    ' 4 rather than centred on it.
                    zahl = teile(z).anzahl
                    e.Graphics.DrawString(zahl, font, Brushes.Black, spalte_zentimeter(4), spalte)

                    wert = Format(teile(z).e_preis, "c")

                    text_width = e.Graphics.MeasureString(wert, font)

                    e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(5) - text_width.Width, spalte)

                    wert = Format(teile(z).g_preis, "c")

                    ' Only printed items add to the running total, which continues across pages in
                    ' abschnitt_summe.
                    abschnitt_summe = abschnitt_summe + teile(z).g_preis

                    text_width = e.Graphics.MeasureString(wert, font)

                    e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)

                    ' Each item takes 1.25 line steps, plus 1.25 more when it has a second
                    ' description line.
                    spalte = spalte + y_wert * 1.25

                    If Len(teile(z).bezeichung_2) > 0 Then
                        e.Graphics.DrawString(teile(z).bezeichung_2, font, Brushes.Black, spalte_zentimeter(2), spalte)
                        spalte = spalte + y_wert * 1.25
                    End If
                End If

                ' Breaks when fewer than three line steps remain above the limit. For example,
                ' with a limit of 1072.5 and a y_wert of 16, the break happens once spalte passes
                ' 1024.
                If spalte + y_wert * 3 > zeilen_max_readed Then
                    spalte = spalte + y_wert
                    e.Graphics.DrawLine(pen, spalte_zentimeter(1), spalte + 4, spalte_zentimeter(6), spalte + 4)
                    spalte = spalte + 4
                    e.Graphics.DrawString("Übertrag", font, Brushes.Black, spalte_zentimeter(1), spalte)

                    wert = Format(abschnitt_summe, "c")

                    text_width = e.Graphics.MeasureString(wert, font)

                    e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
                    ' The next page resumes at the following index and opens with an Übertrag row
                    ' carrying abschnitt_summe.
                    abschnitt_wert = z + 1
                    e.HasMorePages = True
                    summe_neu = True
                    ' Leaves without touching abschnitt_drucken, so the next call re-enters
                    ' section 2.
                    Exit Sub
                End If

            Next

            'end bauteile seite 1, jetzt übertrag auf seite 2------------------------------------------------------------------------------------------------
            text_width = e.Graphics.MeasureString("99", font)
            ' A rule 10 units below the last row, then the section total right-aligned on column
            ' 6.
            e.Graphics.DrawLine(pen, spalte_zentimeter(1), spalte + 10, spalte_zentimeter(6), spalte + 10)
            spalte = spalte + y_wert * 1.1


            wert = Format(abschnitt_summe, "c")

            text_width = e.Graphics.MeasureString(wert, font)

            e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
            ' These reset before section 3 is considered, so the connecting-line list starts at
            ' index 0 with a sum of 0.
            abschnitt_summe = 0
            abschnitt_wert = 0
            abschnitt_drucken = 1
            e.HasMorePages = False

            ' summe starts as Nothing, which VB arithmetic and comparisons treat as 0. If
            ' anz_v_teile is below 1 the loop never runs and the test below counts as not
            ' positive. This sum starts at index 1, while the list loop starts at abschnitt_wert.
            For teil As Integer = 1 To anz_v_teile
                summe = summe + v_teile(teil).g_preis
            Next

            ' Section 3 follows only when the connecting parts have a positive total. It stays on
            ' this page when five line steps still fit, and otherwise it starts on the next call.
            If summe > 0 Then
                e.HasMorePages = True
                abschnitt_drucken = 3
                If spalte + y_wert * 5 < zeilen_max_readed Then
                    gleiche_seite = True
                Else
                    Exit Sub
                End If
            Else
                ' Without connecting parts, the document ends after the teile list.
                e.HasMorePages = False
                Exit Sub
            End If
        End If

        ' Section 3 is entered in two ways: by falling through on the same page, where
        ' gleiche_seite is True and spalte continues, or on a fresh call. On a fresh call
        ' gleiche_seite is an unassigned local, which compares equal to False, so the header is
        ' printed.
        If abschnitt_drucken = 3 Then

            'end_bauteile seite 1------------------------------------------------------------------------------
            If abschnitt_summe > 0 Then
                summe_neu = True
            Else
                summe_neu = False
            End If
            spalte = spalte + y_wert * 3

            If gleiche_seite = False Then
                wert = "Bauvorhaben : " & hp_6.hp_6_wert_baui.Text

                e.Graphics.DrawString(wert, font_bold, Brushes.Black, spalte_zentimeter(1), spalte)

                spalte = spalte + y_wert

                e.Graphics.DrawLine(pen, spalte_zentimeter(1), spalte + 4, spalte_zentimeter(6), spalte + 4)

                spalte = spalte + y_wert * 2
                ' On a new page, the bold system name repeats the two lines akt_system_z1 and
                ' akt_system_z2 joined by a space.
                pfad = akt_system_z1 & " " & akt_system_z2
                e.Graphics.DrawString(pfad, font_bold, Brushes.Black, spalte_zentimeter(1), spalte)

                text_width = e.Graphics.MeasureString(pfad, font)

                spalte = spalte + y_wert


                e.Graphics.DrawLine(pen, spalte_zentimeter(1), spalte + 4, spalte_zentimeter(6), spalte + 4)
            End If
            spalte = spalte + y_wert * 2
            ' The system and diameter text are copied from the labels on hp_5.
            pfad = "Verbindungsleitung : " & hp_5.hp_5_l_system.Text & " im Durchmesser " & hp_5.hp_5_l_du.Text

            e.Graphics.DrawString(pfad, font_bold, Brushes.Black, spalte_zentimeter(1), spalte)

            spalte = spalte + y_wert * 1.5
            e.Graphics.DrawString("Artikel-Nr..", font, Brushes.Black, spalte_zentimeter(1), spalte)
            e.Graphics.DrawString("Bezeichnung", font, Brushes.Black, spalte_zentimeter(2), spalte)


            text_width = e.Graphics.MeasureString("Anzahl", font)

            e.Graphics.DrawString("Anzahl", font, Brushes.Black, spalte_zentimeter(4) - (text_width.Width / 2), spalte)

            text_width = e.Graphics.MeasureString("E.-Preis", font)
            e.Graphics.DrawString("E.-Preis", font, Brushes.Black, spalte_zentimeter(5) - text_width.Width, spalte)

            text_width = e.Graphics.MeasureString("G.-Preis", font)
            e.Graphics.DrawString("G.-Preis", font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)

            spalte = spalte + y_wert * 1.1
            e.Graphics.DrawLine(pen, spalte_zentimeter(1), spalte, spalte_zentimeter(6), spalte)

            If summe_neu = True Then
                spalte = spalte + y_wert
                pfad = "Übertrag"
                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(1), spalte)

                pfad = Format(abschnitt_summe, "c")
                text_width = e.Graphics.MeasureString(pfad, font)

                e.Graphics.DrawString(pfad, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)

                spalte = spalte + y_wert
            Else
                abschnitt_summe = 0
            End If

            spalte = spalte + 5

            ' Walks v_teile from abschnitt_wert to anz_v_teile inclusive, with the same skip, sum
            ' and spacing rules as the teile list.
            For z As Integer = abschnitt_wert To anz_v_teile
                If v_teile(z).anzahl > 0 Then
                    e.Graphics.DrawString(v_teile(z).artikel_nr, font, Brushes.Black, spalte_zentimeter(1), spalte)
                    e.Graphics.DrawString(v_teile(z).bezeichung_1, font, Brushes.Black, spalte_zentimeter(2), spalte)

                    zahl = v_teile(z).anzahl
                    e.Graphics.DrawString(zahl, font, Brushes.Black, spalte_zentimeter(4), spalte)

                    wert = Format(v_teile(z).e_preis, "c")

                    text_width = e.Graphics.MeasureString(wert, font)

                    e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(5) - text_width.Width, spalte)

                    wert = Format(v_teile(z).g_preis, "c")

                    abschnitt_summe = abschnitt_summe + v_teile(z).g_preis

                    text_width = e.Graphics.MeasureString(wert, font)

                    e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)

                    spalte = spalte + y_wert * 1.25

                    If Len(v_teile(z).bezeichung_2) > 0 Then
                        e.Graphics.DrawString(v_teile(z).bezeichung_2, font, Brushes.Black, spalte_zentimeter(2), spalte)
                        spalte = spalte + y_wert * 1.25
                    End If
                End If

                ' Same page-break rule as in section 2. A continuation page re-enters section 3 on
                ' a fresh call and reprints its header.
                If spalte + y_wert * 3 > zeilen_max_readed Then
                    spalte = spalte + y_wert
                    e.Graphics.DrawLine(pen, spalte_zentimeter(1), spalte + 4, spalte_zentimeter(6), spalte + 4)
                    spalte = spalte + 4
                    e.Graphics.DrawString("Übertrag", font, Brushes.Black, spalte_zentimeter(1), spalte)

                    wert = Format(abschnitt_summe, "c")

                    text_width = e.Graphics.MeasureString(wert, font)

                    e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)
                    ' The next page resumes after this index and shows the running total as its
                    ' Übertrag.
                    abschnitt_wert = z + 1
                    e.HasMorePages = True
                    summe_neu = True
                    Exit Sub
                End If

            Next

            'end bauteile seite 1, jetzt übertrag auf seite 2------------------------------------------------------------------------------------------------
            text_width = e.Graphics.MeasureString("99", font)
            ' A rule 10 units below the last row, then the connecting-parts total.
            e.Graphics.DrawLine(pen, spalte_zentimeter(1), spalte + 10, spalte_zentimeter(6), spalte + 10)
            spalte = spalte + y_wert * 1.1

            wert = Format(abschnitt_summe, "c")

            text_width = e.Graphics.MeasureString(wert, font)

            e.Graphics.DrawString(wert, font, Brushes.Black, spalte_zentimeter(6) - text_width.Width, spalte)

        End If
        ' Reached after section 3 completes, or when abschnitt_drucken holds none of 1 to 3.
        ' Resetting here lets the next print or preview start at the cover page, and HasMorePages
        ' False ends the document.
        abschnitt_summe = 0
        abschnitt_wert = 0
        abschnitt_drucken = 1
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Closing the form by its window frame also returns control to hp_6.
    ''' </summary>
    Private Sub hp_druck_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Visible = False
        hp_6.Enabled = True
    End Sub

    Private Sub hp_druck_all_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The close button hides the form without printing and re-enables hp_6.
    ''' </summary>
    Private Sub hp_druck_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_druck_weg.Click
        Me.Visible = False
        hp_6.Enabled = True
    End Sub

    ''' <summary>
    ''' Calls ReleaseCapture every time the form is moved.
    ''' </summary>
    Private Sub hp_druck_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ReleaseCapture()
    End Sub

End Class
