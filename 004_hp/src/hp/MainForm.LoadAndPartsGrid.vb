' Sets up the main window when it loads and keeps its layout in scale when the user resizes it.
' hp_Load switches test mode on or off, fills the six sysi system entries and both system lists,
' and saves the starting geometry and font of each control in four position arrays. It then sets
' form_geladen and runs berechnen. hp_Resize scales every control from those saved values and is
' inert until form_geladen is set. The ItemGrid handlers pass the edit state gg_edit from
' BeginEdit to Validating to EndEdit, which writes accepted values through in_gitter("update"),
' while SelectionChanged shows the picture of the selected part.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Color
Imports System.Drawing.Printing

Namespace hp
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order of steps matters here: the position arrays must be filled before form_geladen is
    ''' set to "ja", because hp_Resize scales from them only after that. berechnen runs last, once
    ''' the system list, grid fonts and layout are ready.
    ''' </summary>
    Private Sub hp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ctrl As Control
        Dim i As Object

        'testmode
        testmode = False
        ' Only the presence of this marker file in the startup folder is checked, not its
        ' contents; it alone turns on test mode and shows the hp_b_test button.
        Dim strPath As String = Path.Combine(Application.StartupPath, "pukpuk.test")
        If File.Exists(strPath) Then
            testmode = True
            hp_b_test.Visible = True
        Else
            testmode = False
            hp_b_test.Visible = False
        End If

        'positionieren
        Me.Top = 10 : Me.Left = 10
        VatRate = 19
'---------------------
        'Sys eintragen
        sysi(1).sys_name = "MSE-np-System" : sysi(1).sys_code = "01" : sysi(1).zuschlag = "ew"
        ' all_du keeps the selectable values of a system as three-digit groups, each followed by a
        ' dot, all in one string.
        sysi(1).all_du = "080.100.115.130.150.160.180.200.225.250."
        sysi(1).uberdruck = ""

        sysi(2).sys_name = "MSE-pr-System" : sysi(2).sys_code = "02" : sysi(2).zuschlag = ""
        sysi(2).all_du = "080.100.115.130.150.160.180.200.225.250."
        sysi(2).uberdruck = ""

        sysi(3).sys_name = "MSD-basic-System" : sysi(3).sys_code = "03" : sysi(3).zuschlag = "ew"
        sysi(3).all_du = "130.150.180.200.250."
        sysi(3).uberdruck = ""

        ' Entries 4 and 5 share sys_code "04", so the code alone does not tell them apart; they
        ' differ only in zuschlag ("dw" versus empty) and in uberdruck, which is "ja" just for
        ' entry 5.
        sysi(4).sys_name = "MSD-comfort-System (Ausführung Unterdruck)" : sysi(4).sys_code = "04" : sysi(4).zuschlag = "dw"
        sysi(4).all_du = "080.100.115.130.150.160.180.200.225.250.300.350.400.450.500.600"
        sysi(4).uberdruck = ""

        sysi(5).sys_name = "MSD-comfort-System (Ausführung Überdruck)" : sysi(5).sys_code = "04" : sysi(5).zuschlag = ""
        sysi(5).all_du = "080.100.115.130.150.160.180.200.225.250.300.350.400.450.500.600"
        sysi(5).uberdruck = "ja"

        sysi(6).sys_name = "MSD-mineral-System" : sysi(6).sys_code = "05" : sysi(6).zuschlag = ""
        sysi(6).all_du = "120.140.160.180.200."

        ' The placeholder takes list index 0, so list index k matches sysi(k) for k from 1 to 6,
        ' and SelectedIndex 0 starts both lists on the placeholder.
        hp_l_system.Items.Add("------------------------")
        hp_l_system_v.Items.Add("------------------------")

        For i = 1 To 6
            hp_l_system.Items.Add(sysi(i).sys_name)
            hp_l_system_v.Items.Add(sysi(i).sys_name)
        Next
        hp_l_system.SelectedIndex = 0
        hp_l_system_v.SelectedIndex = 0
        hp_grund.Height = 630
        hp_grund.Height = 690
        hp_grund.Visible = False

        'save old pos form hp *****************************************************************
        i = 1

        ' Start with the first control.
        For Each ctrl In Me.Controls
            ' Slots are numbered from 1 in the order Me.Controls enumerates its direct children;
            ' nested controls get no slot. hp_Resize reads the slots back in that same order, so
            ' adding or reordering controls changes which slot each control uses, and an array
            ' with too few slots throws here.
            m_Con_pos(i).m_Top = ctrl.Top
            m_Con_pos(i).m_Left = ctrl.Left
            m_Con_pos(i).m_Height = ctrl.Height
            m_Con_pos(i).m_Width = ctrl.Width
            m_Con_pos(i).m_Font_hoch = ctrl.Font.Size
            m_Con_pos(i).m_font_fett = ctrl.Font.Bold
            i = i + 1
        Next

        'save old pos form hp_1 *****************************************************************
        i = 1

        ' Start with the first control.
        For Each ctrl In TabPageOne.Controls
            ' Same capture for the controls placed directly on TabPageOne, into m_Con_pos_1; the
            ' slot numbering again starts at 1.
            m_Con_pos_1(i).m_Top = ctrl.Top
            m_Con_pos_1(i).m_Left = ctrl.Left
            m_Con_pos_1(i).m_Height = ctrl.Height
            m_Con_pos_1(i).m_Width = ctrl.Width
            m_Con_pos_1(i).m_Font_hoch = ctrl.Font.Size
            m_Con_pos_1(i).m_font_fett = ctrl.Font.Bold
            i = i + 1
        Next

        'save old pos form hp *****************************************************************
        i = 1

        ' Start with the first control.
        For Each ctrl In TabPageTwo.Controls
            m_Con_pos_2(i).m_Top = ctrl.Top
            m_Con_pos_2(i).m_Left = ctrl.Left
            m_Con_pos_2(i).m_Height = ctrl.Height
            m_Con_pos_2(i).m_Width = ctrl.Width
            m_Con_pos_2(i).m_Font_hoch = ctrl.Font.Size
            m_Con_pos_2(i).m_font_fett = ctrl.Font.Bold
            i = i + 1
        Next

        'save old pos form hp *****************************************************************
        i = 1

        ' Start with the first control.
        For Each ctrl In tabi_v.Controls
            m_Con_pos_3(i).m_Top = ctrl.Top
            m_Con_pos_3(i).m_Left = ctrl.Left
            m_Con_pos_3(i).m_Height = ctrl.Height
            m_Con_pos_3(i).m_Width = ctrl.Width
            m_Con_pos_3(i).m_Font_hoch = ctrl.Font.Size
            m_Con_pos_3(i).m_font_fett = ctrl.Font.Bold
            i = i + 1
        Next
        Dim tit As String = "Angebotssoftware Sytavo Abgassystem"
        hp_grund.Text = tit + " -> Grundeinstellungen"
        hp_kunden_db.Text = tit + "-> Kundendatenbank"
        hp_kunden_suche.Text = tit + "-> Suche eines Kunden"
        hp_kunden_db.Text = tit + "-> Kundendatenbank"

        ' This flag is the gate that hp_Resize checks before it scales anything.
        form_geladen = "ja"
        'hier dann die propertis für gg einstellen
        ItemGrid.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Bold)
        ItemGrid.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Regular)
        ItemGrid.Left = 2

        berechnen()
    End Sub
    Private Sub hp_k_bodenmontage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        daten_lesen()
    End Sub
    ''' <summary>
    ''' Scales every saved control against a reference size of 940 by 720. Positions and sizes use
    ''' the width factor wf and the height factor hf separately. Fonts use the smaller of the two,
    ''' so text fits in both directions. Example: at 1410 by 720, wf is 1.5 and hf is 1.0, so a
    ''' control saved at Left 100 moves to 150, and a 10-point font stays 10.
    ''' </summary>
    Private Sub hp_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim i As Object
        Dim c As Control
        Dim hf, wf As Object
        Dim h As Object : h = 0
        ' A minimized window is neither held at its minimum size nor laid out.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        'Zu kleine Formulare verhindern
        If Me.Width < 640 Then Me.Width = 640 : h = 1
        If Me.Height < 480 Then Me.Height = 480 : h = 1
        'Skalierungsfaktoren ermitteln
        wf = Me.Width / 940
        hf = Me.Height / 720
        'Schriftart
        Dim fak, tit As Object
        ' tit truncates ten times the smaller factor to a whole point size and is used only for
        ' the two grid fonts below.
        If wf > hf Then
            fak = hf
            tit = Int(10 * hf) - h
        Else
            fak = wf
            tit = Int(10 * wf) - h
        End If

        'Controls auslesen und anpassen
        ' Resize also fires while the form is being built and shown. Until hp_Load has saved the
        ' positions, the arrays hold no layout, so nothing is scaled before then.
        If form_geladen = "ja" Then
            i = 1
            For Each c In Me.Controls
                c.Left = m_Con_pos(i).m_Left * wf
                c.Top = m_Con_pos(i).m_Top * hf
                c.Width = m_Con_pos(i).m_Width * wf
                c.Height = m_Con_pos(i).m_Height * hf
                If m_Con_pos(i).m_font_fett = True Then
                    c.Font = New Font("Arial", m_Con_pos(i).m_Font_hoch * fak, FontStyle.Bold)
                Else
                    c.Font = New Font("Arial", m_Con_pos(i).m_Font_hoch * fak, FontStyle.Regular)
                End If
                i = i + 1
            Next

            i = 1
            For Each c In TabPageOne.Controls
                c.Left = m_Con_pos_1(i).m_Left * wf
                c.Top = m_Con_pos_1(i).m_Top * hf
                c.Width = m_Con_pos_1(i).m_Width * wf
                c.Height = m_Con_pos_1(i).m_Height * hf
                ' Grids on the tab pages keep their own font here and get the tit-based fonts
                ' after the loops. Controls placed directly on the form are given a new font
                ' whatever their type.
                If TypeOf c Is DataGridView Then
                Else
                    If m_Con_pos_1(i).m_font_fett = True Then
                        c.Font = New Font("Arial", m_Con_pos_1(i).m_Font_hoch * fak, FontStyle.Bold)
                    Else
                        c.Font = New Font("Arial", m_Con_pos_1(i).m_Font_hoch * fak, FontStyle.Regular)
                    End If
                End If
                i = i + 1
            Next

            i = 1
            For Each c In TabPageTwo.Controls
                c.Left = m_Con_pos_2(i).m_Left * wf
                c.Top = m_Con_pos_2(i).m_Top * hf
                c.Width = m_Con_pos_2(i).m_Width * wf
                c.Height = m_Con_pos_2(i).m_Height * hf
                If TypeOf c Is DataGridView Then
                Else
                    If m_Con_pos_2(i).m_font_fett = True Then
                        c.Font = New Font("Arial", m_Con_pos_2(i).m_Font_hoch * fak, FontStyle.Bold)
                    Else
                        c.Font = New Font("Arial", m_Con_pos_2(i).m_Font_hoch * fak, FontStyle.Regular)
                    End If
                End If
                i = i + 1
            Next

            i = 1
            For Each c In tabi_v.Controls
                c.Left = m_Con_pos_3(i).m_Left * wf
                c.Top = m_Con_pos_3(i).m_Top * hf
                c.Width = m_Con_pos_3(i).m_Width * wf
                c.Height = m_Con_pos_3(i).m_Height * hf
                If TypeOf c Is DataGridView Then
                Else
                    If m_Con_pos_3(i).m_font_fett = True Then
                        c.Font = New Font("Arial", m_Con_pos_3(i).m_Font_hoch * fak, FontStyle.Bold)
                    Else
                        c.Font = New Font("Arial", m_Con_pos_3(i).m_Font_hoch * fak, FontStyle.Regular)
                    End If
                End If
                i = i + 1
            Next

            ' The base column widths 160, 550, 50, 70 and 70 add up to 900 at the reference width
            ' and scale by wf only. Both grids must have at least five columns, or these lines
            ' throw.
            ItemGrid.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", tit, FontStyle.Bold) : ItemGrid.DefaultCellStyle.Font = New Font("Arial", tit, FontStyle.Regular)
            ItemGrid.Columns(0).Width = 160 * wf
            ItemGrid.Columns(1).Width = 550 * wf
            ItemGrid.Columns(2).Width = 50 * wf
            ItemGrid.Columns(3).Width = 70 * wf
            ItemGrid.Columns(4).Width = 70 * wf

            VariantGrid.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", tit, FontStyle.Bold) : VariantGrid.DefaultCellStyle.Font = New Font("Arial", tit, FontStyle.Regular)
            VariantGrid.Columns(0).Width = 160 * wf
            VariantGrid.Columns(1).Width = 550 * wf
            VariantGrid.Columns(2).Width = 50 * wf
            VariantGrid.Columns(3).Width = 70 * wf
            VariantGrid.Columns(4).Width = 70 * wf
        End If
    End Sub

    Private Sub ÜberDasProgrammToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ÜberDasProgrammToolStripMenuItem.Click

    End Sub
    ''' <summary>
    ''' Begins the ItemGrid edit cycle: the "edit" state makes CellValidating check the entry, which
    ''' then sets "getestet" or "getestet-leer" for CellEndEdit to act on.
    ''' </summary>
    Private Sub gg_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles ItemGrid.CellBeginEdit
        gg_edit = "edit"
        ' As text, like .NET's Object cell, the entry is parsed as typed, so CellValidating also sees a
        ' refused or emptied entry (Mono parses it with the converter of the cell's old value).
        ItemGrid.CurrentCell.Value = CStr(ItemGrid.CurrentCell.Value)
    End Sub
    Private Sub gg_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ItemGrid.CellContentClick
    End Sub
    ''' <summary>
    ''' This handler acts only after CellValidating has accepted the entry. A cancelled entry leaves
    ''' gg_edit at "edit", so the next attempt is checked again, and either accepted path resets the
    ''' state to "ok".
    ''' </summary>
    Private Sub gg_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ItemGrid.CellEndEdit
        If gg_edit = "getestet" Then
            in_gitter("update")
            gg_edit = "ok"
        End If

        If gg_edit = "getestet-leer" Then
            ' For an empty entry, 0 is written into the current cell before the row is passed to
            ' in_gitter, so the update never sees an empty value.
            Dim col, row, i_pos As Object : i_pos = 0
            col = ItemGrid.CurrentCell.ColumnIndex
            row = ItemGrid.CurrentCell.RowIndex
            ItemGrid.Rows(row).Cells(col).Value = i_pos
            in_gitter("update")
            gg_edit = "ok"
        End If
    End Sub
    ''' <summary>
    ''' Checks the entry only while gg_edit is "edit", so leaving a cell that was never edited does
    ''' nothing. Each character left after trimming must be a digit 0 to 9. Examples: " 42 " and
    ''' "007" pass, while "-3" and "12,5" are refused and keep the cell in edit mode.
    ''' </summary>
    Private Sub gg_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles ItemGrid.CellValidating
        Dim i, value, kein_zahl As Object
        Dim b As String
        Dim ch As String
        If gg_edit = "edit" Then
            value = False
            b = e.FormattedValue
            b = Trim(b)
            If Len(b) > 0 Then

                For i = 1 To Len(b)
                    ch = Mid(b, i, 1)
                    kein_zahl = True

                    If ch = "0" Then kein_zahl = False
                    If ch = "1" Then kein_zahl = False
                    If ch = "2" Then kein_zahl = False
                    If ch = "3" Then kein_zahl = False
                    If ch = "4" Then kein_zahl = False
                    If ch = "5" Then kein_zahl = False
                    If ch = "6" Then kein_zahl = False
                    If ch = "7" Then kein_zahl = False
                    If ch = "8" Then kein_zahl = False
                    If ch = "9" Then kein_zahl = False
                    If ch = "0" Then kein_zahl = False

                    If kein_zahl = True Then value = True
                Next
                If value = True Then
                    MsgBox("Ungültige Eingabe", vbExclamation)
                    e.Cancel = True
                Else
                    ' CellEndEdit picks up this state and writes the value through
                    ' in_gitter("update").
                    gg_edit = "getestet"
                End If
            Else
                ' An empty entry is not rejected; CellEndEdit writes 0 into the cell instead.
                gg_edit = "getestet-leer"
            End If
        End If
    End Sub
    ''' <summary>
    ''' The current row index plus one selects the part in teile, which is read from index 1. The
    ''' resource name is "bild_" followed by the part's bild text in lower case, so "X12" looks up
    ''' "bild_x12". If that resource is not found, the "no_bild" picture is shown instead.
    ''' </summary>
    Private Sub gg_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemGrid.SelectionChanged
        Dim tit As Object
        If ItemGrid.CurrentCell Is Nothing Then Exit Sub
        tit = ItemGrid.CurrentCell.RowIndex
        Dim b_name As String
        b_name = "bild_" + LCase(teile(tit + 1).bild)
        Me.bildbox.Image = My.Resources.ResourceManager.GetObject(b_name)
        If bildbox.Image Is Nothing Then
            bildbox.Image = My.Resources.ResourceManager.GetObject("no_bild")
        End If
    End Sub
End Class
End Namespace
