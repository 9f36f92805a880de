' Turns a system height in metres, a roof pitch, an inner pipe diameter and two optional extras
' into a parts list. The calculate button checks the inputs, loads the priced parts for the chosen
' diameter from the preise_schacht table into the teile array, and adds quantities that depend on
' the options and the height. It then hides this form and passes control to hp_5. Load records
' each control's design geometry and Resize scales from those records. The shared form_bewegen
' value tells VisibleChanged whether to copy the window geometry of hp_1 or hp_5. Option Compare
' Text makes every string comparison below case-insensitive, including the part-code matches and
' the "ja"/"JA" checks.
Option Compare Text

Public Class hp_schacht


    ''' <summary>
    ''' The price database must sit beside the executable; conn is shared by the form and is only
    ''' opened while the calculation reads the table.
    ''' </summary>
    Dim dbpath As String = IO.Path.Combine(Application.StartupPath, "preise.mdb")
    Dim conn As New System.Data.OleDb.OleDbConnection( _
    "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & dbpath & ";")

    ' Declares the control positions
    Private Structure ControlPositionType

        Dim m_Left As Single
        Dim m_Top As Single
        Dim m_Width As Single
        Dim m_Height As Single
        Dim m_Font_hoch As Single
        Dim m_font_fett As Boolean

    End Structure

    ''' <summary>
    ''' Slots are indexed by a control's position in Me.Controls, starting at 1, so slot 0 stays
    ''' unused. Load and Resize must walk the same collection in the same order so that each control
    ''' gets its own geometry back.
    ''' </summary>
    Private m_Con_pos(100) As ControlPositionType
    ''' <summary>
    ''' Stays empty until Load has filled m_Con_pos; Resize checks for "ja" because it can fire
    ''' while the form is still being built, before any positions exist.
    ''' </summary>
    Dim form_geladen As String

    ''' <summary>
    ''' Runs on every activation, so a button-style setting changed elsewhere takes effect when the
    ''' user returns here. With "JA" every button becomes flat with a 3-pixel border and uses
    ''' Module1.farbe_system for border, hover and press; any other value restores the standard
    ''' look.
    ''' </summary>
    Private Sub hp_schacht_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' formular aktivieren 
        ' button farben 
        Dim meine_farbe As String
        meine_farbe = my_ini_lesen("grund.dat", "rabatte", "buttonfarbe")
        Dim sObjectControl
        For Each sObjectControl In Me.Controls
            If TypeOf sObjectControl Is Button Then
                If UCase(meine_farbe) = "JA" Then
                    DirectCast(sObjectControl, Button).FlatStyle = FlatStyle.Flat
                    DirectCast(sObjectControl, Button).FlatAppearance.BorderColor = Module1.farbe_system
                    DirectCast(sObjectControl, Button).FlatAppearance.BorderSize = 3
                    DirectCast(sObjectControl, Button).FlatAppearance.CheckedBackColor = Module1.farbe_system
                    DirectCast(sObjectControl, Button).FlatAppearance.MouseDownBackColor = Module1.farbe_system
                    DirectCast(sObjectControl, Button).FlatAppearance.MouseOverBackColor = Module1.farbe_system
                Else
                    DirectCast(sObjectControl, Button).FlatStyle = FlatStyle.Standard
                End If
            End If
        Next sObjectControl
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, so closing this form ends the program rather than
    ''' returning to another form.
    ''' </summary>
    Private Sub hp_schacht_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' programm beenden
        End
    End Sub

    Private Sub hp_schacht_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' automatisch weiter auf enter taste
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key keeps Enter from reaching the focused control, and the Tab sent
            ' instead moves focus to the next control in tab order, so Enter steps through the
            ' input fields.
            e.SuppressKeyPress = True
            SendKeys.Send(vbTab)
        End If
    End Sub

    Private Sub hp_schacht_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim my_label_text As String
        ' vbCr splits the label text over two lines.
        my_label_text = "Höhe vom Boden bis zur Mündung  :" & vbCr & "( Maß H1 ) in Metern   "
        hp_s_text_mass_h1.Text = my_label_text
        ' textfeld einstellen 
        ' Keep track of the position of each control.
        Dim i As Object
        Dim objCtrl As Control
        Dim my_ok As Object

        ' i counts every control, not only the matched types, so the slot number equals the
        ' control's position in the collection; the array allows positions up to 100.
        i = 1
        For Each objCtrl In Me.Controls
            my_ok = False
            If TypeOf objCtrl Is System.Windows.Forms.Button Then my_ok = True
            If TypeOf objCtrl Is System.Windows.Forms.Label Then my_ok = True
            If TypeOf objCtrl Is System.Windows.Forms.TextBox Then my_ok = True
            If TypeOf objCtrl Is System.Windows.Forms.CheckBox Then my_ok = True
            If TypeOf objCtrl Is System.Windows.Forms.PictureBox Then my_ok = True
            If TypeOf objCtrl Is System.Windows.Forms.ComboBox Then my_ok = True

            If my_ok = True Then
                m_Con_pos(i).m_Top = objCtrl.Top
                m_Con_pos(i).m_Left = objCtrl.Left
                m_Con_pos(i).m_Height = objCtrl.Height
                m_Con_pos(i).m_Width = objCtrl.Width
                ' Only size and bold are kept from the font; Resize rebuilds every font from these
                ' two values.
                m_Con_pos(i).m_Font_hoch = objCtrl.Font.Size
                m_Con_pos(i).m_font_fett = objCtrl.Font.Bold
            End If
            i = i + 1
        Next


        ' Set last so that Resize starts scaling only once every position is recorded.
        form_geladen = "ja"
    End Sub

    ''' <summary>
    ''' Scales each recorded control from its stored design geometry, never from its current size,
    ''' so repeated resizes do not compound rounding. Left and width follow the width ratio, top and
    ''' height the height ratio, fonts the smaller one. Example with AutoScaleDimensions 6 x 13 and
    ''' a 1410 x 1080 form: both ratios are 1.5, so a control stored at Left 100 with font 11
    ''' becomes Left 150 with font 16.5.
    ''' </summary>
    Private Sub hp_schacht_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' grösse controll element anpassen
        Dim max_aa As Object
        Dim control_aa As Control
        Dim aa_ok As Object, font_start As Object, ratio_hoehe As Object, ratio_breite As Object
        ' 940 x 720 is the outer window size the stored positions refer to, scaled as the form was
        ' autoscaled before Load where its font is larger; a ratio of 1 puts every control back where
        ' the designer placed it.
        ratio_breite = Me.Width / (940 * AutoScaleDimensions.Width / 6)
        ratio_hoehe = Me.Height / (720 * AutoScaleDimensions.Height / 13)

        ' make the font bigger or smaller (whichever's needed) by the smallest of the width or height
        If ratio_breite > ratio_hoehe Then
            font_start = 11 * ratio_hoehe
            max_aa = ratio_hoehe
        Else
            font_start = 11 * ratio_breite
            max_aa = ratio_breite
        End If

        ' ******************************************
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        ' grösse aller controlls anpassen 
        ' Resize and reposition the controls.
        If form_geladen = "ja" Then
            Dim i As Object
            Dim my_ok As Object
            i = 1
            ' Same type filter and counting as in Load, so i addresses the slot that Load filled
            ' for this control.
            For Each control_aa In Me.Controls

                my_ok = False
                If TypeOf control_aa Is System.Windows.Forms.Button Then my_ok = True
                If TypeOf control_aa Is System.Windows.Forms.Label Then my_ok = True
                If TypeOf control_aa Is System.Windows.Forms.TextBox Then my_ok = True
                If TypeOf control_aa Is System.Windows.Forms.CheckBox Then my_ok = True
                If TypeOf control_aa Is System.Windows.Forms.PictureBox Then my_ok = True
                If TypeOf control_aa Is System.Windows.Forms.ComboBox Then my_ok = True

                If my_ok = True Then
                    control_aa.Left = m_Con_pos(i).m_Left * ratio_breite
                    control_aa.Top = m_Con_pos(i).m_Top * ratio_hoehe
                    control_aa.Width = m_Con_pos(i).m_Width * ratio_breite
                    control_aa.Height = m_Con_pos(i).m_Height * ratio_hoehe

                    ' Fonts are always rebuilt as Arial, keeping only the stored size (scaled) and
                    ' the bold flag.
                    If m_Con_pos(i).m_font_fett = True Then
                        control_aa.Font = New Drawing.Font("Arial", m_Con_pos(i).m_Font_hoch * max_aa, FontStyle.Bold)
                    Else
                        control_aa.Font = New Drawing.Font("Arial", m_Con_pos(i).m_Font_hoch * max_aa, FontStyle.Regular)
                    End If
                End If

                i = i + 1

            Next control_aa
        End If
    End Sub

    ''' <summary>
    ''' Fires both when the form is shown and when it is hidden; form_bewegen, shared with the other
    ''' forms, says where it is coming from. "vor" adopts hp_1's window state and bounds and clears
    ''' the inputs, while "schacht" adopts hp_5's bounds and keeps the inputs. The handlers here set
    ''' "von_schacht" before hiding, which matches neither branch, so hiding changes nothing.
    ''' </summary>
    Private Sub hp_schacht_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' testbutton 
        If testmode = True Then
            hp_s_test.Visible = True
        Else
            hp_s_test.Visible = False
        End If

        If form_bewegen = "vor" Then
            WindowState = hp_1.WindowState
            Top = hp_1.Top
            Left = hp_1.Left
            Height = hp_1.Height
            Width = hp_1.Width
            ' Index 0 is the entry the calculation rejects, so resetting to 0 forces a fresh
            ' choice; on the diameter list it also hides the space hint through its
            ' SelectedIndexChanged handler.
            hp_s_l_dach.SelectedIndex = 0
            hp_s_l_du.SelectedIndex = 0
            hp_s_wert_h1.Text = ""
        End If

        If form_bewegen = "schacht" Then
            WindowState = hp_5.WindowState
            Top = hp_5.Top
            Left = hp_5.Left
            Height = hp_5.Height
            Width = hp_5.Width

        End If
    End Sub

    ''' <summary>
    ''' Goes back to hp_1 without calculating.
    ''' </summary>
    Private Sub hp_s_b_weg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_s_b_weg.Click
        form_bewegen = "von_schacht"
        Me.Visible = False
        hp_1.Visible = True
    End Sub


    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_s_text_millimeter.Click
    End Sub

    ''' <summary>
    ''' Sizes the settings dialog from 690 x 630 by this form's ratio to 940 x 720, with no
    ''' autoscale factor unlike Resize, and centres it over this form. For example, a 1410 x 1080
    ''' form gives a 1035 x 945 dialog. The settings are read before ShowDialog, which blocks until
    ''' the dialog closes.
    ''' </summary>
    Private Sub hp_menu_grundeinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_menu_grundeinstellungen.Click
        ' programm einstellungen laden 
        hp_grund.Visible = False
        Dim ratio_breite As Object, ratio_hoehe As Object
        ratio_breite = Me.Width / 940
        ratio_hoehe = Me.Height / 720

        ' aufrufen der neuen einstellungen  
        Call hp_grund.hp_grund_einstellungen_lesen()

        hp_grund.Width = 690 * ratio_breite
        hp_grund.Height = 630 * ratio_hoehe
        hp_grund.Top = Me.Top + ((Me.Height / 2) - (hp_grund.Height / 2))
        hp_grund.Left = (Me.Left + (Me.Width / 2)) - (hp_grund.Width / 2)
        hp_grund.ShowDialog()
    End Sub

    Private Sub hp_1_menu_ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_1_menu_ende.Click
        ' programm beenden
        End
    End Sub

    ''' <summary>
    ''' Builds the parts list: reads the height, checks it, loads the priced parts, adds counts and
    ''' hands the result to hp_5. Each step only adds to teile(...).anzahl, so the additions are
    ''' independent. The exception is the insulation step, which sums the lengths of parts already
    ''' counted and so must follow the pipe element steps.
    ''' </summary>
    Private Sub hp_s_b_berechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_s_b_berechnen.Click
        Dim my_hoehe As Object

        ' fehlerbehandlung
        ' *************************************************************
        ' massdaten korrekt setzen ? 
        Dim mass_korrekt, my_durchmesser, max_laenge, mass_uebergabe, hoehe, akt_typ, max_breit, my_ok, restlaenge, hbox_40, hbox_20, hbox_10 As Object
        Dim meldung_z1, meldung_z3, my_text As String
        Dim my_fehler, meldung_anzeig, meldung_z2 As Object
        Dim rs As OleDb.OleDbDataReader, rs_durchgang As Integer, _
        my_akt_teil As Integer, um_faktor As Object, dach_name As String
        Dim cl_durchmesser As String

        ' Val reads the leading number with "." as the decimal point, which is why KeyPress turns
        ' a comma into a period. "7.5" gives 7500 mm, and an empty box gives 0, which fails the
        ' minimum check.
        mass_korrekt = Val(Trim(hp_s_wert_h1.Text)) * 1000

        max_laenge = 2000
        ' zähler der teile loeschen 
        Dim t As Integer
        ' Counts from a previous calculation are cleared in slots 1 to 100, because every step
        ' below only adds to anzahl.
        For t = 1 To 100
            teile(t).anzahl = 0
        Next t
        ' fehlerkontolle
        my_fehler = False : meldung_anzeig = False
        meldung_z1 = "Berechnnung kann nicht durchgeführt werden." & vbCr
        meldung_z3 = "Bitte wenden Sie sich an Ihren Außendienstmitarbeiter. "
        meldung_z2 = ""

        ' mindes höhe 5 meter ??
        If mass_korrekt < 5000 Then
            meldung_z2 = "Achtung !! " & vbCr & "Die Mindesthöhe der Anlage beträgt 5 m." _
            & vbCr & vbCr & meldung_z1 & vbCr & meldung_z3
            my_fehler = True
        End If
        ' maximal höhe 15 meter ?? 
        If mass_korrekt > 15000 Then
            meldung_z2 = "Achtung !! " & vbCr & "Die Maximalhöhe der Anlage beträgt 15 m." _
            & vbCr & vbCr & meldung_z1 & vbCr & meldung_z3
            my_fehler = True
        End If

        ' dacheingabe korrekt ? 
        If hp_s_l_dach.SelectedIndex = 0 Then
            meldung_z2 = "Achtung !! " & vbCr & "Bitte geben Sie den Winkel der Dachneigung an !!" _
            & vbCr & vbCr & meldung_z1 & vbCr & meldung_z3
            my_fehler = True
        End If

        ' durchmesser eingabe korrekt ?   
        If hp_s_l_du.SelectedIndex = 0 Then
            meldung_z2 = "Achtung !! " & vbCr & "Bitte geben Sie den Durchmesser des Innenrohr an !!" _
            & vbCr & vbCr & meldung_z1 & vbCr & meldung_z3
            my_fehler = True

        End If

        ' jetzt meldung ausgeben , 

        If my_fehler = True Then

            MsgBox(meldung_z2, MsgBoxStyle.Critical, "Fehlerhafte Eingaben")

            Exit Sub
        End If

        If meldung_anzeig = True Then

            MsgBox(meldung_z2, MsgBoxStyle.Exclamation, "Hinweis")
        End If

        ' *************************************************************
        ' Anlage berechnung 

        ' durchmesser aus der auswahl: 130,150,180,200 
        cl_durchmesser = my_Left(hp_s_l_du.Text, 3)

        akt_durchmesser = ""
        akt_system_z1 = "Fennevo Leichtbauschornstein System Fumolux"
        akt_system_z2 = "Innenrohr " & cl_durchmesser & " Ø Außemmantel Schacht"

        ' 130 and 150 share the 310 x 310 mm casing and 180 and 200 the 360 x 360 mm one, the same
        ' sizes the diameter list shows as space needed.
        If cl_durchmesser = "130" Or cl_durchmesser = "150" Then
            akt_system_z2 = akt_system_z2 & " 310 x 310 mm"

        End If
        ' 360 x 360 
        If cl_durchmesser = "180" Or cl_durchmesser = "200" Then
            akt_system_z2 = akt_system_z2 & " 360 x 360 mm"
        End If

        Dim strsql As String
        ' preistabelle abfragen 
        strsql = "SELECT * FROM preise_schacht where du = ?"
        strsql = strsql & " order by sort_nr"

        Dim com As New OleDb.OleDbCommand(strsql, conn)
        com.Parameters.AddWithValue("du", cl_durchmesser)
        Dim da As New OleDb.OleDbDataAdapter(com)
        Dim ds As New DataSet
        ' Fill loads all matching rows into the DataSet, so the loop below works on memory and the
        ' connection is closed after it.
        conn.Open()
        ds.Clear()
        da.Fill(ds, "preise_schacht")
        Dim dt As DataTable = ds.Tables("Preise_schacht")
        Dim dr As DataRow
        Dim tabelle_preis As Object
        Dim rec_id, my_tabelle As Object

        ' tabelle einlesen und nur teile mit preis übernehmen 
        For Each dr In dt.Rows
            If System.DBNull.Value.Equals(dr("preis")) Then
                tabelle_preis = 0
            Else
                tabelle_preis = dr.Item("preis")
            End If

            If tabelle_preis > 0 Then
                my_tabelle = my_tabelle + 1
                ' anzahl alle teile eintragen 
                rec_id = dr.Item("id")
                If System.DBNull.Value.Equals((dr.Item("Art_Nr"))) Then
                    teile(my_tabelle).artikel_nr = ""
                Else
                    teile(my_tabelle).artikel_nr = Trim(dr.Item("Art_Nr"))
                End If

                If System.DBNull.Value.Equals((dr.Item("System"))) Then
                    teile(my_tabelle).system = ""
                Else
                    ' Trimmed and lower-cased so the matches below against codes such as "ew" or
                    ' "schacht" are not upset by padding.
                    teile(my_tabelle).system = LCase(Trim(dr.Item("System")))
                End If

                If System.DBNull.Value.Equals((dr.Item("bezeichnung"))) Then
                    teile(my_tabelle).bezeichung = ""
                Else
                    teile(my_tabelle).bezeichung = Trim(dr.Item("bezeichnung"))
                End If
                ' preise aktual eigen firma 
                teile(my_tabelle).e_preis = tabelle_preis

                If System.DBNull.Value.Equals((dr.Item("my_code"))) Then
                    teile(my_tabelle).my_code = ""
                Else
                    teile(my_tabelle).my_code = LCase(Trim(dr.Item("my_code")))
                End If

                If System.DBNull.Value.Equals((dr.Item("rabatt_code"))) Then
                    teile(my_tabelle).rabatt_code = ""
                Else
                    teile(my_tabelle).rabatt_code = Trim(dr.Item("rabatt_code"))
                End If

                If System.DBNull.Value.Equals((dr.Item("hohe"))) Then
                    teile(my_tabelle).hoch = 0
                Else
                    teile(my_tabelle).hoch = Trim(dr.Item("hohe"))
                End If

                If System.DBNull.Value.Equals((dr.Item("hohe_system"))) Then
                    teile(my_tabelle).hoch_system = 0
                Else
                    teile(my_tabelle).hoch_system = Trim(dr.Item("hohe_system"))
                End If

                If System.DBNull.Value.Equals((dr.Item("gewicht"))) Then
                    teile(my_tabelle).gewicht = 0
                Else
                    teile(my_tabelle).gewicht = Trim(dr.Item("gewicht"))
                End If

                ' grundbauteile is the base quantity every configuration gets; a null leaves
                ' anzahl at 0, so the part only appears if a later step adds to it.
                If System.DBNull.Value.Equals((dr.Item("grundbauteile"))) Then
                    my_akt_teil = 0
                Else
                    my_akt_teil = Trim(dr.Item("grundbauteile"))
                    teile(my_tabelle).anzahl = teile(my_tabelle).anzahl + my_akt_teil
                End If

            Else

            End If

        Next
        conn.Close()

        ' anz_teile is the upper bound of every part loop below.
        anz_teile = my_tabelle

        ' ******************************************************

        ' 2 reinigungen
        ' 1 element, deckel rechteck,Entwässerung
        If hp_s_l_re.SelectedIndex = 1 Then
            For rs_durchgang = 1 To anz_teile Step 1
                If teile(rs_durchgang).system = "ew" And teile(rs_durchgang).my_code = "re" Then
                    teile(rs_durchgang).anzahl = teile(rs_durchgang).anzahl + 1
                End If
            Next rs_durchgang

            For rs_durchgang = 1 To anz_teile Step 1
                If teile(rs_durchgang).system = "schacht" And teile(rs_durchgang).my_code = "l-50" Then
                    teile(rs_durchgang).anzahl = teile(rs_durchgang).anzahl + 1
                End If
            Next rs_durchgang
        End If

        If hp_s_l_t90.SelectedIndex = 1 Then
            For rs_durchgang = 1 To anz_teile Step 1
                If teile(rs_durchgang).system = "schacht" And teile(rs_durchgang).my_code = "t-90" Then
                    teile(rs_durchgang).anzahl = teile(rs_durchgang).anzahl + 1
                End If
            Next rs_durchgang

            For rs_durchgang = 1 To anz_teile Step 1
                If teile(rs_durchgang).system = "schacht" And teile(rs_durchgang).my_code = "l-50" Then
                    teile(rs_durchgang).anzahl = teile(rs_durchgang).anzahl + 1
                End If
            Next rs_durchgang

        End If
        ' dachteil nach dachneigung wählen 
        If hp_s_l_dach.SelectedIndex = 1 Then
            dach_name = "dach-5"
        End If
        If hp_s_l_dach.SelectedIndex = 2 Then
            dach_name = "dach-16"
        End If
        If hp_s_l_dach.SelectedIndex = 3 Then
            dach_name = "dach-26"
        End If
        If hp_s_l_dach.SelectedIndex = 4 Then
            dach_name = "dach-36"
        End If
        If hp_s_l_dach.SelectedIndex = 5 Then
            dach_name = "dach-36"
        End If

        ' dachteil hinzufügen 
        For rs_durchgang = 1 To anz_teile Step 1
            If teile(rs_durchgang).my_code = dach_name Then
                teile(rs_durchgang).anzahl = teile(rs_durchgang).anzahl + 1
            End If
        Next rs_durchgang

        ' ***********************************************************************

        ' hüllen berechnen  

        my_ok = mass_korrekt - 2000

        ' Example for 10 m: 10000 - 2000 = 8000, and 8000 / 1500 = 5.33 rounds up to 6 "dh" parts;
        ' any remainder costs a whole part.
        For rs_durchgang = 1 To anz_teile Step 1
            If teile(rs_durchgang).system = "ew" And teile(rs_durchgang).my_code = "dh" Then
                teile(rs_durchgang).anzahl = teile(rs_durchgang).anzahl + Math.Ceiling(my_ok / 1500)
            End If
        Next rs_durchgang


        ' ***********************************************************************
        ' kleber berechnen
        my_ok = mass_korrekt - 2000 - 1400

        ' Example for 10 m: 10000 - 3400 = 6600, and 6600 / 2500 = 2.64 rounds up to 3 units of
        ' "kleber".
        For rs_durchgang = 1 To anz_teile Step 1
            If teile(rs_durchgang).system = "schacht" And teile(rs_durchgang).my_code = "kleber" Then
                teile(rs_durchgang).anzahl = teile(rs_durchgang).anzahl + Math.Ceiling(my_ok / 2500)
            End If
        Next rs_durchgang

        ' ******************************************************************
        ' leitung feststellen 
        my_ok = 0

        For rs_durchgang = 1 To anz_teile Step 1
            If teile(rs_durchgang).hoch_system = "ew" Then
                my_ok = my_ok + (teile(rs_durchgang).anzahl * teile(rs_durchgang).hoch)
            End If
        Next rs_durchgang

        ' ***************************************************+++++

        ' aussemmantel isolation 
        '*********************************************************************
        my_hoehe = 0
        For rs_durchgang = 1 To anz_teile Step 1
            If teile(rs_durchgang).hoch_system = "ew" Then
                my_hoehe = my_hoehe + (teile(rs_durchgang).anzahl * teile(rs_durchgang).hoch)
            End If
        Next rs_durchgang

        ' differenz ausmessen und leitung verlägern 
        restlaenge = mass_korrekt - 2000
        ' Whole 940 mm "l-100" elements come first, then one shorter element for the rest. Example
        ' for 10 m: 8000 / 940 gives 8 elements (7520 mm) with 480 mm left, which falls in the
        ' under-940 band and adds a ninth "l-100". A rest of 150 mm would add one "l-25", and 300
        ' mm one "l-50".
        If restlaenge > 940 Then

            ' l-100 elemente berechnen 
            For rs_durchgang = 1 To anz_teile Step 1
                If teile(rs_durchgang).system = "ew" Then
                    If teile(rs_durchgang).my_code = "l-100" Then
                        teile(rs_durchgang).anzahl = teile(rs_durchgang).anzahl + Int(restlaenge / 940)
                    End If
                End If
            Next rs_durchgang

            ' restlänge neu ausrechnen einstellen 
            restlaenge = restlaenge - (Int(restlaenge / 940) * 940)

        End If

        hbox_10 = 0
        hbox_20 = 0
        hbox_40 = 0

        If restlaenge > 0 Then

            Select Case restlaenge

                Case Is < 190
                    hbox_10 = 1

                Case Is < 440
                    hbox_20 = 1

                Case Is < 940
                    hbox_40 = 1
            End Select

        End If

        For rs_durchgang = 1 To anz_teile Step 1
            If teile(rs_durchgang).system = "ew" Then

                If teile(rs_durchgang).my_code = "l-100" Then
                    teile(rs_durchgang).anzahl = teile(rs_durchgang).anzahl + hbox_40
                End If

                If teile(rs_durchgang).my_code = "l-50" Then
                    teile(rs_durchgang).anzahl = teile(rs_durchgang).anzahl + hbox_20
                End If

                If teile(rs_durchgang).my_code = "l-25" Then
                    teile(rs_durchgang).anzahl = teile(rs_durchgang).anzahl + hbox_10
                End If
            End If

        Next rs_durchgang


        ' leitungslänge neu berechnen 

        my_ok = 0
        ' Sums anzahl times hoch over every part whose hoch_system is "ew", using the counts just
        ' updated by the element steps above.
        For rs_durchgang = 1 To anz_teile Step 1
            If teile(rs_durchgang).hoch_system = "ew" Then
                If teile(rs_durchgang).anzahl > 0 Then
                    my_ok = my_ok + (teile(rs_durchgang).anzahl * teile(rs_durchgang).hoch)
                End If
            End If
        Next rs_durchgang
        ' ***********************************************************************
        ' isolierungen berechnen 
        For rs_durchgang = 1 To anz_teile Step 1
            If teile(rs_durchgang).system = "ew" Then
                If teile(rs_durchgang).my_code = "iso" Then
                    ' One insulation piece per started 940 mm of that length: 9400 mm gives 10
                    ' pieces, 9500 mm gives 11.
                    teile(rs_durchgang).anzahl = teile(rs_durchgang).anzahl + Math.Ceiling(my_ok / 940)
                End If
            End If
        Next rs_durchgang
        ' ***********************************************************************

        ' schacht berechnen 
        ' differenz ausmessen und schacht verlägern 
        restlaenge = mass_korrekt - 1800

        ' The outer shaft uses the same scheme, starting from height minus 1800 and with no "l-25"
        ' step. Example for 10 m: 8200 / 940 gives 8 "l-100" with 680 mm left, which adds a ninth
        ' "l-100"; 300 mm left would add one "l-50".
        If restlaenge > 940 Then

            ' l-100 elemente berechnen 
            For rs_durchgang = 1 To anz_teile Step 1
                If teile(rs_durchgang).system = "schacht" Then
                    If teile(rs_durchgang).my_code = "l-100" Then
                        teile(rs_durchgang).anzahl = teile(rs_durchgang).anzahl + Int(restlaenge / 940)
                    End If
                End If
            Next rs_durchgang

            ' restlänge neu ausrechnen einstellen 
            restlaenge = restlaenge - (Int(restlaenge / 940) * 940)

        End If

        hbox_20 = 0 : hbox_40 = 0

        If restlaenge > 0 Then

            Select Case restlaenge
                Case Is < 440

                    hbox_20 = 1

                Case Is < 940

                    hbox_40 = 1

            End Select

        End If

        ' länge korrigieren, letztes schachtelement hinzufügen 
        For rs_durchgang = 1 To anz_teile Step 1
            If teile(rs_durchgang).system = "schacht" Then
                If teile(rs_durchgang).my_code = "l-100" Then
                    teile(rs_durchgang).anzahl = teile(rs_durchgang).anzahl + hbox_40
                End If
                If teile(rs_durchgang).my_code = "l-50" Then
                    teile(rs_durchgang).anzahl = teile(rs_durchgang).anzahl + hbox_20
                End If
            End If
        Next rs_durchgang

        ' ***********************************************************************

        ' ui aufbereiten 


        hp_5.hp_5_oben_1.Text = hp_s_oben.Text
        ' Heading text and colour are copied so that hp_5 shows the same header plus the chosen
        ' diameter.
        hp_5.hp_5_oben_1.BackColor = hp_s_oben.BackColor

        hp_5.hp_5_oben_2.Text = "im Durchmesser " & hp_s_l_du.Text
        hp_5.hp_5_oben_2.BackColor = hp_s_oben.BackColor

        ' paar daten eintragen
        hp_5.hp_5_b_auswahl.Text = "Alle Bauteile"
        ' Set before hiding so this form's VisibleChanged does nothing; in_gitter("neu") is called
        ' only after hp_5 is visible.
        form_bewegen = "von_schacht"

        Me.Visible = False
        hp_5.Visible = True

        ' gitter erstellen 
        hp_5.in_gitter("neu")
    End Sub

    ''' <summary>
    ''' Fills a sample input that passes validation (10 m, the second roof and diameter entries,
    ''' both options at index 0) so the calculation can run at once; the button is visible only in
    ''' testmode.
    ''' </summary>
    Private Sub hp_s_test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_s_test.Click
        hp_s_wert_h1.Text = "10"
        hp_s_l_dach.SelectedIndex = 2
        hp_s_l_du.SelectedIndex = 2
        hp_s_l_re.SelectedIndex = 0
        hp_s_l_t90.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Index 0 hides the hint. Indexes 1 and 2 show 310 x 310 mm and 3 and 4 show 360 x 360 mm,
    ''' matching the casing text the calculation writes for 130/150 and 180/200.
    ''' </summary>
    Private Sub hp_s_l_du_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_s_l_du.SelectedIndexChanged
        ' platzbedarf anzeigen 

        If hp_s_l_du.SelectedIndex = 0 Then
            hp_s_text_schachtplatz.Visible = False
        Else
            Dim wert As String
            wert = "min. Platzbedarf des Schachtes : "
            If hp_s_l_du.SelectedIndex = 1 Then
                wert = wert & "310 x 310 mm"
            End If
            If hp_s_l_du.SelectedIndex = 2 Then
                wert = wert & "310 x 310 mm"
            End If
            If hp_s_l_du.SelectedIndex = 3 Then
                wert = wert & "360 x 360 mm"
            End If
            If hp_s_l_du.SelectedIndex = 4 Then
                wert = wert & "360 x 360 mm"
            End If

            hp_s_text_schachtplatz.Text = wert
            hp_s_text_schachtplatz.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Filters typed characters so that Val can read the height. Digits and backspace (Chr(8))
    ''' pass. A comma becomes a period unless the text already holds one. A period is replaced by
    ''' Chr(0) when one exists, as is any other key. Only the current text is checked, so "12.5" can
    ''' be typed but a second period cannot.
    ''' </summary>
    Private Sub hp_s_wert_h1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles hp_s_wert_h1.KeyPress
        ' nur numerische eingabe  und punkt erlauben 
        Dim gas As Object
        Dim wertinhalt As String
        ' wert
        wertinhalt = hp_s_wert_h1.Text
        ' button betätigt buchstabe
        gas = Convert.ToString(e.KeyChar)

        Select Case gas

            Case "0" To "9", Chr(8)
            Case ","
                If InStr(wertinhalt, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                Else
                    e.KeyChar = Convert.ToChar(46)
                End If
            Case "."
                If InStr(wertinhalt, ".") <> 0 Then
                    e.KeyChar = Convert.ToChar(0)
                End If
            Case Else
                e.KeyChar = Convert.ToChar(0)

        End Select

    End Sub

    Private Sub hp_s_wert_h1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_s_wert_h1.TextChanged
    End Sub

    ''' <summary>
    ''' Asks first because starting a new quote discards the entered data. Only on Yes is this form
    ''' hidden and hp_1.neues_angebot called.
    ''' </summary>
    Private Sub NeuesAngebotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuesAngebotToolStripMenuItem.Click
        ' neues angebot anlegen 
        ' *********************************************************

        ' initialwerte wieder herstellen 
        Dim my_text_box As String, my_status As Object

        my_text_box = "Damit verlieren Sie alle eingebenen Daten" & vbCr & vbCr _
            & "Sind sie Sicher ?"

        my_status = MsgBox(my_text_box, MsgBoxStyle.YesNo, "Frage")

        If my_status = MsgBoxResult.Yes Then
            Me.Visible = False
            hp_1.neues_angebot()
        End If
        ' *********************************************************
    End Sub
End Class
