' Holds the program-wide shared state and the helper routines the forms use. The public fields and
' fixed-size arrays hold parts, exhaust systems, customers and settings that any form can read or
' fill. The helpers cut strings to length, round up, replace substrings, and read or write
' INI-style values through the Win32 profile-string calls. Option Compare Text makes plain string
' comparisons here case-insensitive, which includes the "grund.dat" checks.
Option Compare Text
Imports System.IO
Imports System.IO.File
Imports System.Reflection
Imports System.Resources
Imports System
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Text
Module Module1
    Public form_anzeige_kill As String
    Public anz_teile As Integer
    ''' <summary>
    ''' The bounds are 5 and 3, so the valid indices are 0..5 by 0..3. aufbau reads rows 1-4 with
    ''' columns 1-3, and it reads (5,1) on its own.
    ''' </summary>
    Public b_teile(5, 3) As Integer
    ''' <summary>
    ''' Fixed arrays declared with an upper bound of 200 have 201 slots, numbered 0..200.
    ''' </summary>
    Public teile(200) As l_teile
    Public abgasystem(10) As l_abgassystem
    Public erse As l_erse
    Public v_teile(200) As l_v_teile
    Public anz_v_teile As Integer
    Public anz_kunde As Integer
    Public kunde(100) As l_kunde
    Public form_bewegen As String
    Public farbe_system As Color
    Public Declare Function ReleaseCapture Lib "user32.dll" () As Boolean

    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" _
                                             (ByVal hwnd As IntPtr,
                                              ByVal lpOperation As String,
                                              ByVal lpFile As String,
                                              ByVal lpParameters As String,
                                              ByVal lpDirectory As String,
                                              ByVal nShowCmd As Integer) As Integer

    Public Declare Auto Function WritePrivateProfileString Lib "kernel32" _
        (ByVal lpAppName As String, ByVal lpKeyName As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpString As String, ByVal lpFileName As String) As Boolean

    Public Declare Auto Function GetPrivateProfileString Lib "kernel32" _
        (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    Public testmode As Boolean
    Public gg_edit As String
    Public akt_durchmesser As String
    Public akt_system As String
    Public akt_system_z1 As String
    Public akt_system_z2 As String
    Public akt_system_code As Integer
    Public akt_system_du As String
    Public akt_hoch As String
    Public rabatt_anzeige As String
    Public bauart As String
    Public bodenmontage As String
    Public datenbank_aufruf As String
    Public abspannung As Integer
    Public daten_geladen As String
    Public abschnitt_drucken As Integer
    Public abschnitt_summe As Double
    Public abschnitt_wert As Integer
    Public global_faktor As Double
    Public gitter_faktor As Double
    Public global_form_hoch As Integer
    Public global_form_breit As Integer

    Public Structure l_teile

        Dim artikel_nr As String
        Dim vleitung_nr As String
        Dim system As String
        Dim bezeichung As String
        Dim bezeichung_1 As String
        Dim bezeichung_2 As String
        Dim bezeichung_3 As String
        Dim bezeichung_4 As String
        Dim bezeichung_5 As String
        Dim anzahl As Double
        Dim e_preis As Double
        Dim g_preis As Double
        Dim my_code As String
        Dim sort_nr As Integer
        Dim hoch As Double
        Dim gewicht As Double
        Dim hoch_system As String
        Dim rabatt_code As String
        Dim dichtring As String
        Dim klemmband As String
        Dim bild As String

    End Structure

    Public Structure l_abgassystem
        Dim system_name As String
        Dim system_code As String
        Dim system_art As String
        Dim system_du As String
        Dim uberdruck As String
        Dim v_leitung As String

    End Structure

    Public Structure l_erse
        Dim control As String
        Dim schornstein_du As String
        Dim wand_500 As String
        Dim ew_dw As String
        Dim stutzen As String
        Dim stutzen_text As String
        Dim wahl As String
        Dim wahl_text As String
    End Structure

    Public Structure l_v_teile
        Dim artikel_nr As String
        Dim vleitung_nr As String
        Dim system As String
        Dim bezeichung As String
        Dim bezeichung_1 As String
        Dim bezeichung_2 As String
        Dim bezeichung_3 As String
        Dim bezeichung_4 As String
        Dim bezeichung_5 As String
        Dim anzahl As Double
        Dim e_preis As Double
        Dim g_preis As Double
        Dim my_code As String
        Dim sort_nr As Integer
        Dim hoch As Double
        Dim gewicht As Double
        Dim hoch_system As String
        Dim rabatt_code As String
        Dim dichtring As String
        Dim klemmband As String
        Dim bild As String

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

    ''' <summary>
    ''' The length is clamped, so asking for more characters than exist returns the whole string and
    ''' Substring does not throw. A negative nLen is not clamped and still makes Substring throw.
    ''' </summary>
    Public Function my_Left(ByVal sText As String, ByVal nLen As Integer) As String
        If nLen > sText.Length() Then nLen = sText.Length()
        Return sText.Substring(0, nLen)
    End Function

    ''' <summary>
    ''' The start index is Length - nLen. For example, "abcdef" with 2 starts at 4 and gives "ef",
    ''' and a too-large nLen gives the whole string.
    ''' </summary>
    Public Function my_Right(ByVal sText As String, ByVal nLen As Integer) As String
        If nLen > sText.Length() Then nLen = sText.Length()
        Return sText.Substring(sText.Length() - nLen)
    End Function

    ''' <summary>
    ''' Returns the ceiling of a late-bound numeric value. Int floors toward negative infinity, so
    ''' 2.1 gives 2 then 3, 3 stays 3, and -2.5 gives -3 then -2.
    ''' </summary>
    Public Function my_aufrunden(ByVal wert) As Object

        Dim z, d


        z = Int(wert)
        d = wert - z

        If d > 0 Then z += 1


        my_aufrunden = z

    End Function

    ''' <summary>
    ''' Only the name "grund.dat", in any letter case, is mapped to the startup folder. Any other
    ''' path is passed to the API unchanged. A missing key yields the "" default, values longer than
    ''' the 255-character buffer come back truncated, and the API's return count is ignored.
    ''' </summary>
    Public Function my_ini_lesen(ByVal datei As String, ByVal gruppe As String, ByVal inhalt As String)

        Dim ergebnis As Integer
        Dim rueckgabe As New System.Text.StringBuilder(255)

        If datei = "grund.dat" Then
            datei = Path.Combine(Application.StartupPath, "grund.dat")
        End If

        ergebnis = GetPrivateProfileString(gruppe, inhalt, "", rueckgabe, rueckgabe.Capacity, datei)
        my_ini_lesen = rueckgabe.ToString

    End Function

    ''' <summary>
    ''' The write result is discarded, so a failed write goes unnoticed. The function returns
    ''' Nothing.
    ''' </summary>
    Public Function my_ini_schreiben(ByVal datei As String, ByVal gruppe As String, ByVal inhalt As String, ByVal drine As String)

        If datei = "grund.dat" Then
            datei = Path.Combine(Application.StartupPath, "grund.dat")
        End If

        Dim ergebnis = WritePrivateProfileString(gruppe, inhalt, drine, datei)

    End Function

    ''' <summary>
    ''' Splits the string around the first match and rejoins it with neu, repeating until no match
    ''' is left. For example, alt "a", neu "bb" and wort "xay" give v1 2, left "x", right length
    ''' 3-(2+1-1)=1 "y", and the result "xbby". Each pass searches again from the start, so the loop
    ''' ends only if alt is non-empty and does not occur in neu.
    ''' </summary>
    Public Function my_replace(ByVal alt As String, ByVal neu As String, ByVal wort As String)

        Dim v1, v2, v3, l1, l2
        Dim ergebnis

        ' CompareMethod.Binary overrides Option Compare Text, so the matching here is
        ' case-sensitive.
        Do While InStr(1, wort, alt, CompareMethod.Binary) > 0

            v1 = InStr(1, wort, alt, CompareMethod.Binary)
            v2 = my_Left(wort, v1 - 1)
            l1 = Len(alt)
            l2 = Len(wort)
            v3 = my_Right(wort, l2 - (v1 + l1 - 1))
            wort = v2 & neu & v3
        Loop

        ergebnis = wort.ToString()

        my_replace = ergebnis

    End Function

End Module
