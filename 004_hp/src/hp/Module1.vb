' Shared global state for the program lives here: fixed-size arrays of part, customer and system
' records with counters, flags and running totals. It also declares Win32 calls for profile
' (INI-style) files, mouse capture release and shell launching. my_ini_lesen and my_ini_schreiben
' wrap the profile calls and map the bare name "grund.dat" to the startup folder.
' my_string_trennen word-wraps text into the shared string_teil array, flattening line breaks and
' tabs through my_replace, which itself builds on my_Left and my_Right.
Imports System.Runtime.InteropServices
Imports System.Text
Namespace hp
Module Module1
    Public form_anzeige_kill As String
    Public Structure ls_teile

        Dim artikel_nr As String
        Dim system As String
        Dim bezeichnung As String
        Dim bezeichnung_1 As String
        Dim bezeichnung_2 As String
        Dim anzahl As Double
        Dim e_preis As Double
        Dim g_preis As Double
        Dim my_code As String
        Dim hoch As Double
        Dim gewicht As Double
        Dim bild As String
    End Structure
    Public Structure l_kunde
        Dim Name1 As String
        Dim Name2 As String
        Dim strasse As String
        Dim PostalCode As String
        Dim City As String

        Dim telefon As String
        Dim Fax As String
        Dim handy As String
        Dim e_mail As String
    End Structure
    Public Structure l_systeme
        Dim sys_name As String
        Dim sys_code As String
        Dim all_du As String
        Dim zuschlag As String
        Dim uberdruck As String
    End Structure
    Public teile(300) As ls_teile
    Public teile_v(300) As ls_teile
    Public kunde(100) As l_kunde
    Public sysi(100) As l_systeme
    Public anz_teile As Integer
    Public anz_teile_v As Integer
    Public anz_kunde As Integer
    Public testmode As Boolean
    Public daten_geladen As String
    Public datenbank_aufruf As String
    Public prg_mode As String
    ''' <summary>
    ''' Holds the wrapped lines written by my_string_trennen at indices 1 to 20; index 0 is never
    ''' set by it.
    ''' </summary>
    Public string_teil(20) As String
    Public abschnitt_drucken As Integer
    Public abschnitt_summe As Double
    Public abschnitt_wert As Double
    Public akt_hoch As String
    Public VatRate As Double
    Public angebot_geladen As Boolean
    Public Declare Auto Function WritePrivateProfileString Lib "kernel32" (ByVal lpAppName As String, _
            ByVal lpKeyName As String, _
            <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpString As String, _
            ByVal lpFileName As String) As Boolean
    Public Declare Auto Function GetPrivateProfileString Lib _
        "kernel32" Alias "GetPrivateProfileString" (ByVal _
        lpAppName As String, ByVal lpKeyName As String, ByVal _
        lpDefault As String, ByVal lpReturnedString As _
        StringBuilder, ByVal nSize As Integer, ByVal lpFileName _
        As String) As Integer
    <DllImport("user32.dll", EntryPoint:="ReleaseCapture")> _
    Public Function ReleaseCapture() As Boolean
    End Function
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As IntPtr, ByVal lpOperation As String, ByVal lpFile As String, _
        ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

    ''' <summary>
    ''' Width is measured as character count times l_zeichen and compared against platz, so both
    ''' must use the same unit.
    ''' </summary>
    Public Sub my_string_trennen(txx As String, l_zeichen As Double, platz As Integer)
        Dim neu As String
        Dim zeile As Object
        Dim sz, as_zeichen As String
        Dim x, y, j As Object
        For j = 1 To 20
            string_teil(j) = ""
        Next
        neu = txx
        neu = my_replace(vbCr, " ", neu)
        neu = my_replace(vbLf, " ", neu)
        neu = my_replace(vbTab, " ", neu)
        ' Text that fits as a whole goes untrimmed into string_teil(1), and the sub returns early.
        If ((neu.Length * l_zeichen) <= platz) Then
            string_teil(1) = neu
            Exit Sub
        End If
        zeile = 1
        sz = ""

        For j = 1 To Len(neu)
            as_zeichen = Mid(neu, j, 1)
            ' Breaks happen only at spaces and commas, and each separator stays attached to the
            ' end of the word before it.
            If (as_zeichen = " ") Or (as_zeichen = ",") Then

                x = (string_teil(zeile).Length * l_zeichen)
                y = (sz.Length * l_zeichen)
                ' A word joins the current line only if the combined width stays strictly below
                ' platz minus one character. For example, with l_zeichen 2 and platz 20, a
                ' 5-character line (10) plus a 3-character word (6) gives 16 < 18, so the word is
                ' appended. A 4-character word (8) gives 18, so it starts a new line.
                If ((x + y) < platz - l_zeichen) Then
                    string_teil(zeile) = string_teil(zeile) + sz + as_zeichen
                Else
                    zeile = zeile + 1
                    string_teil(zeile) = (sz) + as_zeichen
                End If
                sz = ""
            Else

                sz = sz + as_zeichen
            End If
        Next
        ' The last word has no trailing separator, so it is placed here after the loop using the
        ' same width rule.
        x = (string_teil(zeile).Length * l_zeichen)
        y = (sz.Length * l_zeichen)
        If ((x + y) < platz - l_zeichen) Then
            string_teil(zeile) = string_teil(zeile) + sz
        Else
            zeile = zeile + 1
            string_teil(zeile) = (sz)
        End If

        ' Trimming removes the trailing separators and any leading spaces left by the line breaks.
        For j = 1 To 20
            string_teil(j) = Trim(string_teil(j))
        Next

    End Sub
    ''' <summary>
    ''' If nLen exceeds the text length, the whole string is returned.
    ''' </summary>
    Public Function my_Left(ByVal sText As String, ByVal nLen As Integer) As String
        If nLen > sText.Length Then nLen = sText.Length
        Return sText.Substring(0, nLen)
    End Function

    Public Function my_Right(ByVal sText As String, ByVal nLen As Integer) As String
        If nLen > sText.Length Then nLen = sText.Length
        Return sText.Substring(sText.Length - nLen)
    End Function
    ''' <summary>
    ''' Rounds up to the next whole number: 2.3 gives 3, 5 stays 5. Because Int floors, -2.3 becomes
    ''' -3 with fraction 0.7, which yields -2.
    ''' </summary>
    Public Function my_aufrunden(ByVal wert) As Object
        Dim fang As Object
        fang = Int(wert)
        wert = wert - fang

        If wert > 0 Then
            fang = fang + 1
        End If
        my_aufrunden = (fang)
    End Function
    ''' <summary>
    ''' The default is an empty string, so a missing key returns "". The 255-character buffer limits
    ''' how long a returned value can be.
    ''' </summary>
    Public Function my_ini_lesen(ByVal datei As String, ByVal gruppe As String, ByVal inhalt As String) As Object
        ' inhalt zurückliefern
        Dim strinhalt As New StringBuilder(255)
        Dim res As Integer
        ' Only the exact bare name is redirected to the startup folder; any other path is used as
        ' given.
        If datei = "grund.dat" Then
            datei = System.IO.Path.Combine(Application.StartupPath, "grund.dat")
        End If
        res = GetPrivateProfileString(gruppe, inhalt, _
            "", strinhalt, strinhalt.Capacity, datei)
        my_ini_lesen = strinhalt.ToString
    End Function
    Public Function my_ini_schreiben(ByVal datei As String, ByVal gruppe As String, ByVal inhalt As String, ByVal drine As String)

        If datei = "grund.dat" Then
            datei = System.IO.Path.Combine(Application.StartupPath, "grund.dat")
        End If
        ' The API result is discarded, and the function returns no value.
        Dim res As Object = WritePrivateProfileString(gruppe, inhalt, drine, datei)

    End Function
    ''' <summary>
    ''' Replaces every occurrence of alt, ignoring case because of vbTextCompare. Each pass searches
    ''' again from the start of the string.
    ''' </summary>
    Public Function my_replace(ByVal alt As String, ByVal neu As String, ByVal wort As String)
        Dim a, b, c As Object
        Dim w_links, w_rechts As String

        While (InStr(1, wort, alt, vbTextCompare) > 0)
            a = InStr(1, wort, alt, vbTextCompare)
            w_links = my_Left(wort, (a - 1))
            b = Len(alt)
            c = Len(wort)
            ' For wort "abXcd" and alt "X": a=3, b=1, c=5, so the right part has length
            ' 5-(1+3-1)=2, giving "cd".
            w_rechts = my_Right(wort, c - (b + a - 1))
            wort = w_links + neu + w_rechts
        End While
        my_replace = wort
    End Function
End Module
End Namespace
