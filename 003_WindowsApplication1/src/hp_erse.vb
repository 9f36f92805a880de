' A dialog that adds optional parts to the global list teile and remembers the choices in the
' shared erse record. The optional parts are the wand-500 part, the übergang_ew_dw part, an erse
' part and a stutzen part. hp_erse_Activated scans teile(1..anz_teile) by code and fills the two
' lists. It shows a checkbox only where matching parts exist and restores earlier choices from
' erse. The checkbox handlers toggle list visibility and the erse flags, and
' hp_erse_b_weiter_Click turns the checked options into part codes, sets their anzahl and stores
' the texts. Option Compare Text makes string = and InStr here case-insensitive.
Option Compare Text

Public Class hp_erse


    Private Sub hp_erse_p_erweiterung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Closes the form and puts erse back to its unselected state, so the next activation starts
    ''' with the wand-500, stutzen and wahl boxes cleared. Quantities already written to teile are
    ''' left as they are.
    ''' </summary>
    Private Sub hp_erse_b_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_erse_b_weg.Click

        Me.Close()


        ' These lines still run after Close returns. erse.control tells the caller which button
        ' ended the dialog: "weg" here, "weiter" in hp_erse_b_weiter_Click.
        erse.control = "weg"
        erse.stutzen = "no"
        erse.stutzen_text = ""
        erse.wahl = "no"
        erse.wahl_text = ""
        erse.wand_500 = "no"
        erse.ew_dw = "no"

    End Sub

    ''' <summary>
    ''' Runs on every activation, so both lists are rebuilt each time. alt_stutzen and alt_wahl keep
    ''' the texts shown before the rebuild so a selection can survive it.
    ''' </summary>
    Private Sub hp_erse_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim suche As String
        Dim my_expr As Object
        Dim alt_stutzen As String = hp_erse_l_du_stutzen.Text
        Dim alt_wahl As String = hp_erse_l_wahl.Text


        'Stutzenliste erstellen

        hp_erse_l_du_stutzen.Items.Clear()
        ' Index 0 is a placeholder, and the checkbox handlers select it whenever a box is checked.
        hp_erse_l_du_stutzen.Items.Add("-----")

        ' my_expr serves as the found flag for each of the four scans below.
        my_expr = False

        For k = 1 To anz_teile
            If InStr(teile(k).my_code, "stutzen") > 0 Then
                ' The entry is the result of my_Right(code, 3) with " mm" appended.
                ' hp_erse_b_weiter_Click later reads back its first three characters.
                suche = (my_Right(teile(k).my_code, 3)) & " mm"
                hp_erse_l_du_stutzen.Items.Add(suche)
                my_expr = True
            End If
        Next

        ' The checkbox appears only when at least one code contains "stutzen".
        If my_expr = True Then
            hp_erse_k_stutzen.Visible = True
        Else
            hp_erse_k_stutzen.Visible = False
        End If

        'erweiterung/reduzierung
        hp_erse_l_wahl.Items.Clear()
        hp_erse_l_wahl.Items.Add("------------------------")

        my_expr = False

        For k = 1 To anz_teile
            If InStr(teile(k).my_code, "erse") > 0 Then
                suche = (my_Right(teile(k).my_code, 3)) & " mm"
                ' Val reads the leading number. With akt_durchmesser "80", a code ending in "100"
                ' gives 100 > 80 and the entry "Erweiterung von 80 auf 100 mm". Equal diameters
                ' fall to the Reduzierung branch.
                If Val(suche) > Val(akt_durchmesser) Then
                    ' The item text is parsed back in hp_erse_b_weiter_Click by its wording, so
                    ' keep "von " and " auf " before the two diameters.
                    suche = "Erweiterung von " & akt_durchmesser & " auf " & suche
                    hp_erse_l_wahl.Items.Add(suche)
                Else
                    suche = "Reduzierung von " & akt_durchmesser & " auf " & suche
                    hp_erse_l_wahl.Items.Add(suche)
                End If


                my_expr = True
            End If
        Next

        If my_expr = True Then
            hp_erse_k_wahl.Visible = True
        Else
            hp_erse_k_wahl.Visible = False
        End If
        'Übergangsstück EW-DW in den Teilen?


        my_expr = False

        For k = 1 To anz_teile
            ' A substring match is enough to show the box, while hp_erse_b_weiter_Click changes
            ' quantities only on exact code matches.
            If InStr(teile(k).my_code, "übergang_ew_dw") > 0 Then
                my_expr = True
            End If
        Next

        If my_expr = True Then
            hp_erse_k_dw_ew.Visible = True
        Else
            hp_erse_k_dw_ew.Visible = False
        End If

        'wand-500
        my_expr = False

        For k = 1 To anz_teile
            If InStr(teile(k).my_code, "wand-500") > 0 Then
                my_expr = True
            End If
        Next

        If my_expr = True Then
            hp_erse_k_wand_500.Visible = True
        Else
            hp_erse_k_wand_500.Visible = False
        End If

        ' Setzen der Werte fals Hosenpaket aktualisiert wird

        ' wand_500

        If erse.wand_500 = "ja" Then
            hp_erse_k_wand_500.Checked = True
        Else
            hp_erse_k_wand_500.Checked = False
        End If

        'stutzen

        If erse.stutzen = "ja" Then
            hp_erse_k_stutzen.Checked = True
        Else
            hp_erse_k_stutzen.Checked = False
        End If

        'wahl

        If erse.wahl = "ja" Then

            ' The box must be checked before the loop. If it was unchecked, its CheckedChanged
            ' handler fires and resets the list to index 0, so the reselection has to come after
            ' that.
            hp_erse_k_wahl.Checked = True
            For k = 0 To hp_erse_l_wahl.Items.Count - 1
                If hp_erse_l_wahl.Items(k) = erse.wahl_text Then
                    hp_erse_l_wahl.SelectedIndex = k
                End If
            Next
            ' The text visible before this activation wins over erse.wahl_text when the rebuilt
            ' list still contains it.
            If hp_erse_l_wahl.Items.Contains(alt_wahl) Then hp_erse_l_wahl.SelectedItem = alt_wahl
        Else
            hp_erse_k_wahl.Checked = False
        End If

        'stutzen

        If erse.stutzen = "ja" Then

            ' Same order as for wahl: the handler's reset to index 0 is overwritten by the stored
            ' or previous stutzen text.
            hp_erse_k_stutzen.Checked = True
            For k = 0 To hp_erse_l_du_stutzen.Items.Count - 1
                If hp_erse_l_du_stutzen.Items(k) = erse.stutzen_text Then
                    hp_erse_l_du_stutzen.SelectedIndex = k
                End If
            Next
            If hp_erse_l_du_stutzen.Items.Contains(alt_stutzen) Then hp_erse_l_du_stutzen.SelectedItem = alt_stutzen
        Else
            hp_erse_k_stutzen.Checked = False
        End If

    End Sub

    Private Sub hp_erse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub hp_erse_k_wahl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_erse_k_wahl.CheckedChanged
        If hp_erse_k_wahl.Checked = True Then
            hp_erse_l_wahl.Visible = True
            ' Checking always starts from the placeholder, and erse.wahl changes at once, before
            ' Weiter is pressed.
            hp_erse_l_wahl.SelectedIndex = 0
            erse.wahl = "ja"
        ElseIf hp_erse_k_wahl.Checked = False Then
            hp_erse_l_wahl.Visible = False
            erse.wahl = "no"
        End If
    End Sub

    Private Sub hp_erse_k_stutzen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_erse_k_stutzen.CheckedChanged

        If hp_erse_k_stutzen.Checked = True Then
            hp_erse_l_du_stutzen.Visible = True
            hp_erse_l_du_stutzen.SelectedIndex = 0
            erse.stutzen = "ja"
        ElseIf hp_erse_k_stutzen.Checked = False Then
            hp_erse_l_du_stutzen.Visible = False
            ' Like erse.wahl, erse.stutzen follows the box immediately. hp_erse_b_weg_Click is
            ' what resets it on cancel.
            erse.stutzen = "no"
        End If

    End Sub

    Private Sub hp_erse_b_weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_erse_b_weiter.Click
        Dim code As String
        Dim hilf As String
        Dim hilf1 As String


        Dim k As Integer


        ' Anzahl setzen
        If hp_erse_k_wand_500.Checked = True Then
            ' Quantities are only raised to 1 here. Unchecked parts other than wand-500 keep
            ' whatever quantity they already had.
            For k = 1 To anz_teile
                ' Exact code match, unlike the InStr test that made the box visible.
                If teile(k).my_code = "wand-500" Then
                    teile(k).anzahl = 1
                End If
            Next

            erse.wand_500 = "ja"
        Else
            For k = 1 To anz_teile
                If teile(k).my_code = "wand-500" Then
                    ' Setting the quantity back to 0 lets a later Weiter remove a wand-500 added
                    ' earlier.
                    teile(k).anzahl = 0
                End If
            Next

            erse.wand_500 = "no"
        End If

        ' With no else branch, unchecking leaves the part quantity and erse.ew_dw as they were.
        If hp_erse_k_dw_ew.Checked = True Then
            For k = 1 To anz_teile
                If teile(k).my_code = "übergang_ew_dw" Then
                    teile(k).anzahl = 1
                End If
            Next

            erse.ew_dw = "ja"

        End If


        If hp_erse_k_wahl.Checked = True Then

            hilf = hp_erse_l_wahl.Text
            ' Both prefixes "Erweiterung von " and "Reduzierung von " are 16 characters long, so
            ' the first diameter starts at position 17; the second follows " auf ". Both are
            ' padded to three digits as in the part codes, e.g. "Erweiterung von 80 mm auf 100 mm"
            ' gives "erse-080-100".
            hilf1 = Format(Val(Mid(hilf, 17)), "000")
            code = Format(Val(Mid(hilf, InStr(hilf, " auf ") + 5)), "000")
            code = "erse-" & hilf1 & "-" & code
            ' Each part with the built code gets quantity 1 and the list text as both
            ' descriptions.
            For k = 1 To anz_teile
                If teile(k).my_code = code Then
                    teile(k).anzahl = 1
                    teile(k).bezeichung_1 = hp_erse_l_wahl.Text
                    teile(k).bezeichung = hp_erse_l_wahl.Text
                End If
            Next

            ' Whenever the wahl box is checked, übergang_ew_dw is also set to 1, whatever
            ' hp_erse_k_dw_ew shows.
            For k = 1 To anz_teile
                If teile(k).my_code = "übergang_ew_dw" Then
                    teile(k).anzahl = 1
                End If
            Next


            erse.wahl = "ja"
            ' Stored so hp_erse_Activated can reselect this entry next time.
            erse.wahl_text = hp_erse_l_wahl.Text

        End If

        If hp_erse_k_stutzen.Checked = True Then

            hilf = hp_erse_l_du_stutzen.Text
            ' For example, "100 mm" gives "100" and the code "stutzen-100".
            hilf = Mid(hilf, 1, 3)
            code = "stutzen-" & hilf
            For k = 1 To anz_teile
                If teile(k).my_code = code Then
                    teile(k).anzahl = 1

                End If
            Next

            erse.stutzen = "ja"
            erse.stutzen_text = hp_erse_l_du_stutzen.Text

        End If

        Me.Close()
        ' "weiter" signals that the selections above were written to teile and erse.
        erse.control = "weiter"

    End Sub

    Private Sub hp_erse_k_dw_ew_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_erse_k_dw_ew.CheckedChanged

    End Sub
End Class
