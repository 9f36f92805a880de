' Prints and previews PrintDocument1, checks the discount inputs, and drives the selling part of
' the calculation: its system list, diameter list and variant grid. Before each preview or print
' run, the abschnitt_ fields that printing shares are reset. The system choice fills the diameter
' list and clears the grid. The diameter choice then reloads data through daten_lesen_v. Both
' lists ask before discarding entered parts, using the alter_select_ fields and the form_geladen
' flag. A grid edit passes gg_edit through "edit", then "getestet" or "getestet-leer", then "ok",
' across CellBeginEdit, CellValidating and CellEndEdit, before in_gitter_v("update") takes the
' value.
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Diagnostics.Process
Imports System.Data
Imports System.Math

Namespace hp
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds a control's left, top, width and height as Single values, plus a font size and a bold
    ''' flag.
    ''' </summary>
    Private Structure ControlPositionType
        Public m_Left As Single
        Public m_Top As Single
        Public m_Width As Single
        Public m_Height As Single
        Public m_Font_hoch As Single
        Public m_font_fett As Boolean
    End Structure

    'der folgende block gilt für das GG in der kalkulation

    Private Sub hp_b_druck_vorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_b_drucken_vorschau.Click

        ' The main form is hidden while the preview is open and shown again after the Try block,
        ' so it reappears even when the preview fails.
        Visible = False
        Dim preview As New PrintPreviewDialog
        ' These fields are shared with the printing of PrintDocument1, and hp_drucken resets them
        ' the same way, so every run starts from the same state.
        abschnitt_summe = 0
        abschnitt_wert = 0
        abschnitt_drucken = 1

        Try
            preview.Document = PrintDocument1
            ' The toolbar is taken as the second control of the preview dialog, where that control
            ' is a ToolStrip.
            Dim tlstrip As ToolStrip = TryCast(preview.Controls(1), ToolStrip)
            If tlstrip IsNot Nothing Then
                ' Toolbar items at positions 3 to 7 are hidden; an index beyond the toolbar's item
                ' count would throw and end up in the Catch below.
                tlstrip.Items(3).Visible = False
                tlstrip.Items(4).Visible = False
                tlstrip.Items(5).Visible = False
                tlstrip.Items(6).Visible = False
                tlstrip.Items(7).Visible = False
            End If
            preview.WindowState = FormWindowState.Maximized
            preview.ShowDialog()

        Catch ex As Exception
            MsgBox("An error occurred while trying to load the document for Print Preview. Make sure you currently have access to a printer. A printer must be connected and accessible for Print Preview to work.", MsgBoxStyle.Critical, Text)
        End Try
        preview.Dispose()
        Visible = True

    End Sub

    Private Sub hp_b_drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_b_drucken.Click

        'Init printing process
        abschnitt_summe = 0
        abschnitt_wert = 0
        abschnitt_drucken = 1
        ' The counters are reset even when the dialog is cancelled; only OK leads to printing.
        Dim result As DialogResult = PrintDialog1.ShowDialog()

        If result = DialogResult.OK Then

            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.PrintController = New Drawing.Printing.StandardPrintController ' a preview leaves its own controller
            PrintDocument1.Print()

        End If

    End Sub

    Private Sub hp_e_rabatt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_e_rabatt.KeyPress

        Dim efix = hp_e_rabatt.Text
        Dim eingabe = Convert.ToString(e.KeyChar)
        ' Digits and backspace pass unchanged, a comma becomes '.' (char 46), and char 0 swallows
        ' any other key; one decimal point is allowed. For example, "12" plus ',' gives "12.",
        ' while a ',' or '.' typed into "12.5" is dropped. The check looks at the whole text, so a
        ' '.' that is selected and about to be overtyped still counts.
        Select Case eingabe
            Case "0" To "9", Chr(8)
            Case ","
                If InStr(efix, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(efix, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select

    End Sub

    Private Sub hp_e_rabatt_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_e_rabatt.LostFocus

        ' Val always reads '.' as the decimal separator, which is why the key filter turns commas
        ' into '.'. For example, "99" and "12.5" are kept, while "99.5" and "150" are cleared.
        Dim er = Val(hp_e_rabatt.Text)
        Dim text
        If er > 99 Then                                   'Rabatt ist ungültig
            text = "Ungültiger Rabatt.  Die Eingabe wird gelöscht"
            MsgBox(text, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Fehler")
            ' Clearing the text raises TextChanged, so berechnen runs again with the empty field.
            hp_e_rabatt.Text = ""
        End If

    End Sub

    Private Sub hp_e_rabatt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_e_rabatt.TextChanged

        ' Runs on every change, typed or set in code, so berechnen always sees the current
        ' discount text.
        berechnen()

    End Sub

    'der psflock gilt für den teil verkaufen der Kalkulation 

    Private Sub hp_l_system_v_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_l_system_v.SelectedIndexChanged

        ' Index 0 is the placeholder line. It is refused only once form_geladen is "ja"; while the
        ' form is still loading, index 0 falls into the Else branch.
        If hp_l_system_v.SelectedIndex = 0 And form_geladen = "ja" Then 'keine gültige Auswahl
            Dim text = "Ungültige Auswahl.  Bitte wählen Sie ein System aus "
            Dim antwort = MsgBox(text, MsgBoxStyle.OkOnly)
            ' Restoring the index raises this event again. Because the index then equals
            ' alter_select_sys_index_v and is nonzero, the second pass changes nothing. If no
            ' system was chosen before, the placeholder stays selected.
            If alter_select_sys_index_v > 0 Then
                hp_l_system_v.SelectedIndex = alter_select_sys_index_v
                Exit Sub
            End If
        Else

            Dim abfrage_ch = False
            If hp_l_system_v.SelectedIndex <> alter_select_sys_index_v Then abfrage_ch = True
            ' The first system choice needs no confirmation, because the grid holds nothing to
            ' lose yet.
            If alter_select_sys_index_v = 0 Then
                abfrage_ch = False
                Dim stg = sysi(hp_l_system_v.SelectedIndex).all_du
                Dim dus As String
                SecondaryDiameterList.Items.Clear()
                SecondaryDiameterList.Items.Add("--------")
                ' all_du is read in slots of 4 characters, and the first 3 of each slot become one
                ' entry. A 12-character string loops i = 0 to 3. Slot 3 starts at character 13, so
                ' Mid returns "" and nothing is added.
                For i = 0 To Len(stg) / 4
                    Dim d = i * 4 + 1
                    dus = Mid(stg, d, 3)
                    If Len(dus) > 0 Then
                        dus = dus & " mm"
                        SecondaryDiameterList.Items.Add(dus)
                    End If
                Next
                VariantGrid.Rows.Clear()
                alter_select_sys_index_v = hp_l_system_v.SelectedIndex
                alter_select_du_index_v = 0
                ' Back to the placeholder line as New offer does, without the invalid-selection message.
                Dim geladen = form_geladen : form_geladen = "" : SecondaryDiameterList.SelectedIndex = 0 : form_geladen = geladen

            End If


            ' Switching from one chosen system to another clears the grid, so the user must
            ' confirm. On Yes, the list is rebuilt exactly as for a first choice.
            If abfrage_ch = True Then
                Dim text = "Damit verlieren Sie alle eingegeben Bauteile. Sind sie Sicher ? "
                Dim antwort = MsgBox(text, MsgBoxStyle.YesNo, "Frage")
                If antwort = vbYes Then
                    Dim stg = sysi(hp_l_system_v.SelectedIndex).all_du
                    Dim dus As String
                    SecondaryDiameterList.Items.Clear()
                    SecondaryDiameterList.Items.Add("--------")
                    For i = 0 To Len(stg) / 4
                        Dim d = i * 4 + 1
                        dus = Mid(stg, d, 3)
                        If Len(dus) > 0 Then
                            dus = dus & " mm"
                            SecondaryDiameterList.Items.Add(dus)
                        End If
                    Next
                    VariantGrid.Rows.Clear()
                    alter_select_sys_index_v = hp_l_system_v.SelectedIndex
                    alter_select_du_index_v = 0
                    Dim geladen = form_geladen : form_geladen = "" : SecondaryDiameterList.SelectedIndex = 0 : form_geladen = geladen

                Else
                    ' Re-entry after this reset finds the old and current index equal and does
                    ' nothing.
                    hp_l_system_v.SelectedIndex = alter_select_sys_index_v
                End If
            End If
        End If

    End Sub

    Private Sub hp_l_du_v_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondaryDiameterList.SelectedIndexChanged

        ' When angebot_geladen is True the placeholder is accepted without a message, as it is
        ' while form_geladen is not "ja".
        If SecondaryDiameterList.SelectedIndex = 0 And form_geladen = "ja" AndAlso angebot_geladen = False Then 'keine gültige Auswahl
            Dim text = "Bitte wählen Sie ein gültigen Durchmesser aus "
            Dim antwort = MsgBox(text, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Fehler")
            SecondaryDiameterList.SelectedIndex = alter_select_du_index_v
            Exit Sub
        End If

        Dim abfrage_ch = True
        ' The system handler's reset to the placeholder also arrives here with
        ' alter_select_du_index_v at 0, so daten_lesen_v runs for index 0 as well.
        If alter_select_du_index_v = 0 Then                     ' erste Durchmessereinstellung 
            abfrage_ch = False
            alter_select_du_index_v = SecondaryDiameterList.SelectedIndex
            daten_lesen_v()
        End If

        ' Reselecting the current diameter, or the re-entry caused by a restore, asks nothing.
        If alter_select_du_index_v = SecondaryDiameterList.SelectedIndex Then abfrage_ch = False

        If abfrage_ch = True Then
            Dim text = "Damit verlieren Sie alle eingegeben Bauteile. Sind sie Sicher ? "
            Dim antwort = MsgBox(text, MsgBoxStyle.YesNo, "Frage")
            If antwort = vbYes Then
                alter_select_du_index_v = SecondaryDiameterList.SelectedIndex
                daten_lesen_v()
            Else
                ' Restoring re-raises this event; that pass finds the indexes equal and only
                ' focuses the grid.
                SecondaryDiameterList.SelectedIndex = alter_select_du_index_v
            End If
        End If
        ' Focus moves to the grid so that parts can be entered next.
        VariantGrid.Select()

    End Sub

    Private Sub gg_v_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles VariantGrid.CellBeginEdit

        ' gg_edit tells CellValidating and CellEndEdit that the current cell really was opened for
        ' editing.
        gg_edit = "edit"
        ' As text, like .NET's Object cell, the entry is parsed as typed, so CellValidating also sees a
        ' refused or emptied entry (Mono parses it with the converter of the cell's old value).
        VariantGrid.CurrentCell.Value = CStr(VariantGrid.CurrentCell.Value)

    End Sub

    Private Sub gg_v_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles VariantGrid.CellEndEdit
        ' The grid is updated only when CellValidating has accepted the text. Any other state
        ' leaves in_gitter_v untouched.
        If gg_edit = "getestet" Then
            in_gitter_v("update")
            gg_edit = "ok"
        End If
        ' An emptied cell gets 0 written back instead of staying blank, and 0 goes into the prices.
        If gg_edit = "getestet-leer" Then        ' Null anschreiben
            Dim q = 0
            Dim c = VariantGrid.CurrentCell.ColumnIndex
            Dim r = VariantGrid.CurrentCell.RowIndex
            VariantGrid.Rows.Item(r).Cells(c).Value = q
            in_gitter_v("update")
            gg_edit = "ok"
        End If

    End Sub

    Private Sub gg_v_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles VariantGrid.CellValidating

        ' CellValidating also fires whenever the current cell is left without editing; the "edit"
        ' state limits the check to real edits.
        If gg_edit = "edit" Then
            Dim fa As Boolean = False
            Dim eg As String
            eg = e.FormattedValue
            eg = Trim(eg)
            If Len(eg) > 0 Then
                ' Every character of the trimmed text must be a digit. For example, " 15 " passes
                ' as "15", while "1.5", "-3" and "12a" are refused.
                For i = 1 To Len(eg)
                    Dim sa As String
                    sa = Mid(eg, i, 1)
                    Dim fx = True
                    If sa = "0" Then fx = False
                    If sa = "1" Then fx = False
                    If sa = "2" Then fx = False
                    If sa = "3" Then fx = False
                    If sa = "4" Then fx = False
                    If sa = "5" Then fx = False
                    If sa = "6" Then fx = False
                    If sa = "7" Then fx = False
                    If sa = "8" Then fx = False
                    If sa = "9" Then fx = False
                    If sa = "0" Then fx = False
                    If fx = True Then fa = True
                Next
                If fa = True Then
                    MsgBox("Ungültige Eingabe", MsgBoxStyle.Exclamation)
                    ' Cancelling keeps the editor open, and gg_edit stays "edit", so the next
                    ' attempt to leave the cell is checked again.
                    e.Cancel = True
                Else
                    gg_edit = "getestet"
                End If
            Else
                ' Blank or all-space input is accepted here and turned into 0 by CellEndEdit.
                gg_edit = "getestet-leer"
            End If
        End If

    End Sub

    Private Sub gg_v_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VariantGrid.SelectionChanged

        If VariantGrid.CurrentCell Is Nothing Then Exit Sub
        Dim a = VariantGrid.CurrentCell.RowIndex
        ' teile_v is offset by one from the grid, so grid row 0 shows the picture of teile_v(1).
        Dim bild As String = "bild_" & LCase(teile_v(a + 1).bild)
        ' ResourceManager.GetObject returns Nothing for an unknown name, which the fallback to
        ' "no_bild" below covers.
        bildbox.Image = My.Resources.ResourceManager.GetObject(bild)
        If bildbox.Image Is Nothing Then
            bildbox.Image = My.Resources.ResourceManager.GetObject("no_bild")
        End If
    End Sub

    Private Sub hp_e_rabatt_v_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_e_rabatt_v.KeyPress

        ' Same key filter as hp_e_rabatt, applied to the discount of the selling part.
        Dim efix = hp_e_rabatt_v.Text
        Dim eingabe = Convert.ToString(e.KeyChar)
        Select Case eingabe
            Case "0" To "9", Chr(8)
            Case ","
                If InStr(efix, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(efix, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)
        End Select

    End Sub

    Private Sub hp_e_rabatt_v_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_e_rabatt_v.LostFocus

        ' Same limit as hp_e_rabatt: a value above 99 is refused and cleared, which triggers
        ' another recalculation.
        Dim er = Val(hp_e_rabatt_v.Text)
        Dim text
        If er > 99 Then                                   'Rabatt ist ungültig
            text = "Ungültiger Rabatt.  Die Eingabe wird gelöscht"
            MsgBox(text, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Fehler")
            hp_e_rabatt_v.Text = ""
        End If
    End Sub

    Private Sub hp_e_rabatt_v_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_e_rabatt_v.TextChanged

        ' Both discount fields feed the same berechnen call.
        berechnen()

    End Sub


    Private Sub gg_v_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles VariantGrid.CellContentClick

    End Sub

    Private Sub hp_6_b_kunden_db_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_6_b_kunden_db.Click

        ' The dialog is scaled against a 940 by 720 base size. For example, a 1880 by 1440 form
        ' gives fx = fy = 2, so the dialog becomes 1260 by 1120 and is then centred on this form.
        Dim fx = Me.Width / 940
        Dim fy = Me.Height / 720
        hp_kunden_db.Width = 630 * fx
        hp_kunden_db.Height = 560 * fy
        hp_kunden_db.Top = Me.Top + ((Me.Height / 2) - (hp_kunden_db.Height / 2))  ' center on this form
        hp_kunden_db.Left = Me.Left + Me.Width / 2 - hp_kunden_db.Width / 2  ' center on this form

        ' datenbank_aufruf is set before the modal ShowDialog, so code that reads it while the
        ' dialog is open sees which entry point opened it.
        datenbank_aufruf = "kunde suchen"
        hp_kunden_db.ShowDialog()
    End Sub

    Private Sub KundendatenbankToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KundendatenbankToolStripMenuItem.Click

        Dim fx = Me.Width / 940
        Dim fy = Me.Height / 720
        hp_kunden_db.Width = 630 * fx
        hp_kunden_db.Height = 560 * fy
        hp_kunden_db.Top = Me.Top + ((Me.Height / 2) - (hp_kunden_db.Height / 2))  ' center on this form
        hp_kunden_db.Left = Me.Left + Me.Width / 2 - hp_kunden_db.Width / 2  ' center on this form

        ' Same sizing as the button handler; only the value of datenbank_aufruf differs.
        datenbank_aufruf = "startform"
        hp_kunden_db.ShowDialog()
    End Sub

End Class
End Namespace
