' Holds the program's shared global state and a few helper routines. Fixed-size arrays of records
' for parts, customers and rooms sit beside matching anz_ counters, along with price totals and
' mode flags any form can read or set. Text helpers give clamped left/right substrings,
' case-insensitive replacement and rounding up. INI values are read and written through the Win32
' private-profile API, and the bare name "grund.dat" is resolved to the application's startup
' folder.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Text

Module Module1
    Public so_edit_nr As Integer
    ''' <summary>
    ''' VB array bounds are upper indices, so this holds 201 entries (0 to 200); teile and kunde
    ''' likewise hold 1001 and 101.
    ''' </summary>
    Public so_teile(200) As ls_so_teile
    Public anz_so_teile As Integer
    Public teile(1000) As l_teile
    Public anz_teile As Integer
    Public kunde(100) As l_kunde
    Public anz_kunde As Integer
    ''' <summary>
    ''' A 6 by 11 grid of room records, indexed 0 to 5 and 0 to 10.
    ''' </summary>
    Public zimmer(5, 10) As l_zimmer
    Public posi(10) As Integer
    Public form_bewegen As String
    Public formweg As String
    Public formweg_schall As String
    Public testmode As Boolean
    Public gg_edit As String
    Public datenbank_aufruf As String
    Public daten_geladen As String
    Public abschnitt_drucken As Integer
    Public abschnitt_summe As Double
    Public abschnitt_wert As Integer
    Public my_mwst As Double
    Public sumi_listenpreis As Double
    Public sumi_zuschlag As Double
    Public sumi_rabatt As Double
    Public sumi_endpreis As Double
    Public sumi_mwst As Double
    Public load_zuschlag As Double
    Public sumi_gesamtpreis As Double
    Public angebot_sperren As Boolean
    Public angebot_datum As String
    Public datenbank_aktuell As Boolean
    Public position_nr As Integer
    Public global_faktor As Double
    Public gitter_faktor As Double
    Public global_form_hoch As Integer
    Public global_form_breit As Integer
    Public preisliste As String
    Public prg_modus As String
    Public alternative As l_alternative
    Public angebots_art As String
    Public Structure ls_so_teile
        Dim artikel_nr As String
        Dim bezeichnung_1 As String
        Dim bezeichnung_2 As String
        Dim bezeichnung_3 As String
        Dim bezeichnung_4 As String
        Dim bezeichnung_5 As String
        Dim anzahl As Double
        Dim e_preis As Double
        Dim g_preis As Double
        Dim my_code As String
    End Structure

    Public Structure l_teile
        Dim artikel_nr As String
        Dim bezeichung As String
        Dim bezeichung_1 As String
        Dim bezeichung_2 As String
        Dim bezeichung_3 As String
        Dim bezeichung_4 As String
        Dim anzahl As Double
        Dim e_preis As Double
        Dim g_preis As Double
        Dim my_code As String
        Dim bild As String
        Dim sort_nr As Integer
        Dim rabatt_code As String
        Dim pos_nr As String
    End Structure

    Public Structure l_kunde
        Dim name_1 As String
        Dim name_2 As String
        Dim strasse As String
        Dim plz As String
        Dim ort As String
        Dim telefon As String
        Dim fax As String
        Dim handy As String
        Dim e_mail As String
    End Structure

    Public Structure l_zimmer
        Dim aktiv As String
        Dim raum_selindex As Integer
        Dim raum_name As String
        Dim abluft_menge As String
        Dim raum_art_sel As Integer
        Dim luft_kubik As Double
        Dim luft_art As String
        Dim anschluss As Integer
    End Structure

    Public Structure l_alternative
        Dim rohr_iso As String
        Dim heizen As String
        Dim schall As String
        Dim ofen As String
    End Structure

    ''' <summary>
    ''' Replaces every case-insensitive match of alt in wort with neu. Each pass searches again from
    ''' the start, so neu must not contain alt. Example: alt "ab", neu "x", wort "cABd" gives b=2,
    ''' rest1 "c", right length 4-(2+2-1)=1 so rest2 "d", result "cxd".
    ''' </summary>
    Public Function my_replace(ByVal alt As String, ByVal neu As String, ByVal wort As String) As Object
        ' --------------------------------------------------------------------------------------------------------
        ' Konventioneller Text-Ersatz
        ' --------------------------------------------------------------------------------------------------------
        Dim rest1 As String
        Dim rest2 As String
        Dim a1 As Object
        Dim a2 As Object
        Dim b As Object
        Do While (InStr(1, wort, alt, CompareMethod.Text) > 0)
            b = InStr(1, wort, alt, CompareMethod.Text)
            rest1 = my_Left(wort, b - 1)
            a1 = Len(alt)
            a2 = Len(wort)
            ' Keeps the characters after the match: total length minus the match's last position
            ' (b-1+Len(alt)).
            rest2 = my_Right(wort, (a2 - (a1 + b - 1)))
            wort = rest1 & neu & rest2
        Loop
        Return wort
    End Function

#Region "Funktionen Abkuerzungen"
    ''' <summary>
    ''' Binds to the ANSI entry point, so string arguments are marshalled as single-byte text.
    ''' </summary>
    Public Declare Function ShellExecute Lib "shell32.dll" Alias _
    "ShellExecuteA" (ByVal hwnd As IntPtr, ByVal lpOperation As String, _
    ByVal lpFile As String, ByVal lpParameters As String, _
    ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

    Public Declare Function ReleaseCapture Lib "user32.dll" Alias _
    "ReleaseCapture" () As Boolean

    ''' <summary>
    ''' Auto picks the Unicode or ANSI variant at runtime; the result is written into the
    ''' StringBuilder up to nSize characters.
    ''' </summary>
    Public Declare Auto Function GetPrivateProfileString Lib "kernel32" Alias _
  "GetPrivateProfileString" ( _
  ByVal lpAppName As String, _
  ByVal lpKeyName As String, _
  ByVal lpDefault As String, _
  ByVal lpReturnedString As StringBuilder, _
  ByVal nSize As Integer, _
  ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' lpString is forced to an ANSI string through MarshalAs, whatever variant Auto selects.
    ''' </summary>
    Declare Auto Function WritePrivateProfileString Lib "kernel32" Alias _
      "WritePrivateProfileString" (ByVal lpAppName As String, _
      ByVal lpKeyName As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpString As String, _
      ByVal lpFileName As String) As Boolean

    ''' <summary>
    ''' Clamps nLen to the text length, so an oversized request returns the whole string; a negative
    ''' nLen still makes Substring throw.
    ''' </summary>
    Public Function my_Left(ByVal sText As String, ByVal nLen As Integer) As String
        If nLen > sText.Length() Then
            nLen = sText.Length()
        End If
        Return (sText.Substring(0, nLen))
    End Function


    ''' <summary>
    ''' Same clamping as my_Left. Example: "hello", 3 starts at index 5-3=2 and returns "llo".
    ''' </summary>
    Public Function my_Right(ByVal sText As String, ByVal nLen As Integer) As String
        If nLen > sText.Length() Then
            nLen = sText.Length()
        End If
        Return (sText.Substring((sText.Length() - nLen)))
    End Function


    ''' <summary>
    ''' Rounds up to the next whole number. Int floors, so any leftover fraction adds one: 2.1
    ''' becomes 3, 4 stays 4, and -2.5 floors to -3, leaves 0.5 and becomes -2.
    ''' </summary>
    Public Function my_aufrunden(ByVal wert) As Object
        Dim a As Object

        a = Int(wert)
        wert = wert - a
        If wert > 0 Then
            a = a + 1
        End If
        Return a
    End Function

    ''' <summary>
    ''' Returns the key's value from the given section, or "" when the key is missing. The
    ''' 255-character buffer caps the length of what comes back.
    ''' </summary>
    Public Function my_ini_lesen(ByVal datei As String, ByVal gruppe As String, ByVal inhalt As String) As Object
        Dim sbuffer As New System.Text.StringBuilder(255)
        Dim returnlaenge As Integer
        Dim DefaultInhalt As String

        ' Only this exact name is anchored to the startup folder; any other path is passed through
        ' unchanged.
        If datei = "grund.dat" Then
            datei = Path.Combine(Application.StartupPath, "grund.dat")
        End If

        DefaultInhalt = ""
        returnlaenge = GetPrivateProfileString(gruppe, inhalt, DefaultInhalt, sbuffer, sbuffer.Capacity, datei)
        Return (sbuffer.ToString())
    End Function
    ''' <summary>
    ''' Writes drine under the key in the section. The API's success flag is kept locally and is not
    ''' returned to the caller.
    ''' </summary>
    Public Function my_ini_schreiben(ByVal datei As String, ByVal gruppe As String, ByVal inhalt As String, ByVal drine As String)
        Dim returnwert As Object

        If datei = "grund.dat" Then
            datei = Path.Combine(Application.StartupPath, "grund.dat")
        End If
        returnwert = WritePrivateProfileString(gruppe, inhalt, drine, datei)
    End Function

#End Region


End Module
