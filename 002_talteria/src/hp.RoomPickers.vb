Partial Public Class hp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recounts the whole k group from all four pickers instead of tracking changes, so the result
    ''' does not depend on which picker changed. It keeps two rules: at most one living room per
    ''' floor, and a fan total of 5 blocks picker 4.
    ''' </summary>
    Private Sub hp_l_zimmer_k_3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles hp_l_zimmer_k_3.SelectedIndexChanged
        'Wurde eine Auswahl zwischen 'kein Raum' und 'ja' getätigt, muss das angebot neu gespeichert werden für die Excelmakall
        Me.angebot_gespeichert = False

        ' The counters are typed Object, so += and the comparisons below use late binding and need
        ' Option Strict Off.
        Dim stopover As Object
        Dim raum_counter As Object = 0
        Dim aufzaehler_counter As Object = 0
        ' Example: a living room in picker 1 plus plain rooms in pickers 2 and 3 gives 2 + 1 + 1 =
        ' 4 fans and raum_counter 1.
        If Me.hp_l_zimmer_k_1.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_k_1.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_k_2.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_k_2.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_k_3.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_k_3.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_k_4.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_k_4.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If


        ' Only the picker that fired is cleared, so the living room chosen earlier is kept.
        ' Setting SelectedIndex to 0 raises this handler again, and that nested run recounts with
        ' the cleared value.
        If raum_counter > 1 Then
            stopover = "Es ist nur ein Wohnzimmer pro Etage möglich" & Chr(13) & "Die Eingabe wird gelöscht"
            stopover = MsgBox(stopover, vbExclamation, "Fehler")
            Me.hp_l_zimmer_k_3.SelectedIndex = 0
            Exit Sub
        End If


        ' With one living room, a total of exactly 5 means all four pickers are filled (2 + 1 + 1
        ' + 1). Without a living room the maximum is 4, so four plain rooms stay allowed and
        ' picker 4 is not touched.
        If aufzaehler_counter = 5 Then
            ' Picker 4 is locked whether or not it held a room, so it cannot become the fourth
            ' room while this total stands.
            Me.hp_l_zimmer_k_4.Enabled = False
            'Berechnung der Express Lösung zu teuer wenn die Anzahl der Lüfter über 3 ist (Wohnzimmer Expresstauglich)
            If Me.hp_l_zimmer_k_4.SelectedIndex > 0 Then
                stopover = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " & Chr(13)
                stopover = stopover + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                stopover = MsgBox(stopover, vbExclamation, "Fehler")
            End If
            ' If the value changes, this raises hp_l_zimmer_k_4_SelectedIndexChanged, which
            ' recounts the floor and clears angebot_gespeichert again.
            Me.hp_l_zimmer_k_4.SelectedIndex = 0
        End If

        ' Picker 4 is re-enabled only when no living room remains. Clearing a plain room while the
        ' living room stays leaves it locked.
        If raum_counter = 0 Then
            Me.hp_l_zimmer_k_4.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' The same floor rules as the k_3 handler. Here picker 4 both fires and is checked, so a
    ''' fourth room that completes the total of 5 disables this picker and clears the choice just
    ''' made.
    ''' </summary>
    Private Sub hp_l_zimmer_k_4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles hp_l_zimmer_k_4.SelectedIndexChanged
        'Wurde eine Auswahl zwischen 'kein Raum' und 'ja' getätigt, muss das angebot neu gespeichert werden für die Excelmakall
        Me.angebot_gespeichert = False

        Dim stopover As Object
        Dim raum_counter As Object = 0
        Dim aufzaehler_counter As Object = 0
        If Me.hp_l_zimmer_k_1.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_k_1.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_k_2.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_k_2.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_k_3.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_k_3.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_k_4.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_k_4.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If


        If raum_counter > 1 Then
            stopover = "Es ist nur ein Wohnzimmer pro Etage möglich" & Chr(13) & "Die Eingabe wird gelöscht"
            stopover = MsgBox(stopover, vbExclamation, "Fehler")
            ' Clears this picker itself, which raises this handler again with index 0.
            Me.hp_l_zimmer_k_4.SelectedIndex = 0
            Exit Sub
        End If


        ' Example: a living room in picker 1 and plain rooms in 2, 3 and 4 give 5 fans, so the
        ' room just picked here is removed.
        If aufzaehler_counter = 5 Then
            Me.hp_l_zimmer_k_4.Enabled = False
            'Berechnung der Express Lösung zu teuer wenn die Anzahl der Lüfter über 3 ist (Wohnzimmer Expresstauglich)
            If Me.hp_l_zimmer_k_4.SelectedIndex > 0 Then
                stopover = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " & Chr(13)
                stopover = stopover + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                stopover = MsgBox(stopover, vbExclamation, "Fehler")
            End If
            ' Clearing its own selection re-enters this handler. The nested run counts 4 fans and
            ' leaves the picker disabled because a living room remains.
            Me.hp_l_zimmer_k_4.SelectedIndex = 0
        End If

        If raum_counter = 0 Then
            Me.hp_l_zimmer_k_4.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Applies the k rules to the erd group. A second living room clears erd_1, and erd_4 is the
    ''' picker that gets locked.
    ''' </summary>
    Private Sub hp_l_zimmer_erd_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles hp_l_zimmer_erd_1.SelectedIndexChanged
        'Wurde eine Auswahl zwischen 'kein Raum' und 'ja' getätigt, muss das angebot neu gespeichert werden für die Excelmakall
        Me.angebot_gespeichert = False

        Dim stopover As Object
        Dim raum_counter As Object = 0
        Dim aufzaehler_counter As Object = 0
        If Me.hp_l_zimmer_erd_1.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_1.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_erd_2.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_2.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_erd_3.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_3.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_erd_4.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_4.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If


        If raum_counter > 1 Then
            stopover = "Es ist nur ein Wohnzimmer pro Etage möglich" & Chr(13) & "Die Eingabe wird gelöscht"
            stopover = MsgBox(stopover, vbExclamation, "Fehler")
            ' Setting erd_1 back to 0 raises this handler again, and the nested run recounts the
            ' floor.
            Me.hp_l_zimmer_erd_1.SelectedIndex = 0
            Exit Sub
        End If


        ' Exactly 5 with one living room means all four erd pickers are filled (2 + 1 + 1 + 1).
        If aufzaehler_counter = 5 Then
            Me.hp_l_zimmer_erd_4.Enabled = False
            'Berechnung der Express Lösung zu teuer wenn die Anzahl der Lüfter über 3 ist (Wohnzimmer Expresstauglich)
            If Me.hp_l_zimmer_erd_4.SelectedIndex > 0 Then
                stopover = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " & Chr(13)
                stopover = stopover + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                stopover = MsgBox(stopover, vbExclamation, "Fehler")
            End If
            ' Raises hp_l_zimmer_erd_4_SelectedIndexChanged if erd_4 held a room, so that handler
            ' recounts as well.
            Me.hp_l_zimmer_erd_4.SelectedIndex = 0
        End If

        ' erd_4 stays locked while any living room is selected on this floor.
        If raum_counter = 0 Then
            Me.hp_l_zimmer_erd_4.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Applies the same erd rules as the erd_1 handler. A second living room clears erd_2 instead.
    ''' </summary>
    Private Sub hp_l_zimmer_erd_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles hp_l_zimmer_erd_2.SelectedIndexChanged
        'Wurde eine Auswahl zwischen 'kein Raum' und 'ja' getätigt, muss das angebot neu gespeichert werden für die Excelmakall
        Me.angebot_gespeichert = False

        Dim stopover As Object
        Dim raum_counter As Object = 0
        Dim aufzaehler_counter As Object = 0
        If Me.hp_l_zimmer_erd_1.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_1.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_erd_2.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_2.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_erd_3.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_3.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_erd_4.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_4.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If


        If raum_counter > 1 Then
            stopover = "Es ist nur ein Wohnzimmer pro Etage möglich" & Chr(13) & "Die Eingabe wird gelöscht"
            stopover = MsgBox(stopover, vbExclamation, "Fehler")
            Me.hp_l_zimmer_erd_2.SelectedIndex = 0
            Exit Sub
        End If


        If aufzaehler_counter = 5 Then
            Me.hp_l_zimmer_erd_4.Enabled = False
            'Berechnung der Express Lösung zu teuer wenn die Anzahl der Lüfter über 3 ist (Wohnzimmer Expresstauglich)
            If Me.hp_l_zimmer_erd_4.SelectedIndex > 0 Then
                stopover = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " & Chr(13)
                stopover = stopover + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                stopover = MsgBox(stopover, vbExclamation, "Fehler")
            End If
            ' Clearing erd_4 raises its own handler, which recounts the whole erd group.
            Me.hp_l_zimmer_erd_4.SelectedIndex = 0
        End If

        If raum_counter = 0 Then
            Me.hp_l_zimmer_erd_4.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Applies the same erd rules as the erd_1 handler. A second living room clears erd_3 instead.
    ''' </summary>
    Private Sub hp_l_zimmer_erd_3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles hp_l_zimmer_erd_3.SelectedIndexChanged
        'Wurde eine Auswahl zwischen 'kein Raum' und 'ja' getätigt, muss das angebot neu gespeichert werden für die Excelmakall
        Me.angebot_gespeichert = False

        Dim stopover As Object
        Dim raum_counter As Object = 0
        Dim aufzaehler_counter As Object = 0
        If Me.hp_l_zimmer_erd_1.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_1.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_erd_2.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_2.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_erd_3.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_3.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_erd_4.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_4.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If


        If raum_counter > 1 Then
            stopover = "Es ist nur ein Wohnzimmer pro Etage möglich" & Chr(13) & "Die Eingabe wird gelöscht"
            stopover = MsgBox(stopover, vbExclamation, "Fehler")
            Me.hp_l_zimmer_erd_3.SelectedIndex = 0
            Exit Sub
        End If


        If aufzaehler_counter = 5 Then
            Me.hp_l_zimmer_erd_4.Enabled = False
            'Berechnung der Express Lösung zu teuer wenn die Anzahl der Lüfter über 3 ist (Wohnzimmer Expresstauglich)
            If Me.hp_l_zimmer_erd_4.SelectedIndex > 0 Then
                stopover = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " & Chr(13)
                stopover = stopover + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                stopover = MsgBox(stopover, vbExclamation, "Fehler")
            End If
            ' Clearing erd_4 raises its own handler, which recounts the whole erd group.
            Me.hp_l_zimmer_erd_4.SelectedIndex = 0
        End If

        If raum_counter = 0 Then
            Me.hp_l_zimmer_erd_4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the erd rules with erd_4 as both the sender and the locked picker. A fourth room
    ''' that brings the total to 5 is removed right away.
    ''' </summary>
    Private Sub hp_l_zimmer_erd_4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles hp_l_zimmer_erd_4.SelectedIndexChanged
        'Wurde eine Auswahl zwischen 'kein Raum' und 'ja' getätigt, muss das angebot neu gespeichert werden für die Excelmakall
        Me.angebot_gespeichert = False

        Dim stopover As Object
        Dim raum_counter As Object = 0
        Dim aufzaehler_counter As Object = 0
        If Me.hp_l_zimmer_erd_1.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_1.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_erd_2.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_2.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_erd_3.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_3.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_erd_4.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_erd_4.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If


        If raum_counter > 1 Then
            stopover = "Es ist nur ein Wohnzimmer pro Etage möglich" & Chr(13) & "Die Eingabe wird gelöscht"
            stopover = MsgBox(stopover, vbExclamation, "Fehler")
            ' Clears this picker itself, which raises this handler again with index 0.
            Me.hp_l_zimmer_erd_4.SelectedIndex = 0
            Exit Sub
        End If


        If aufzaehler_counter = 5 Then
            Me.hp_l_zimmer_erd_4.Enabled = False
            'Berechnung der Express Lösung zu teuer wenn die Anzahl der Lüfter über 3 ist (Wohnzimmer Expresstauglich)
            If Me.hp_l_zimmer_erd_4.SelectedIndex > 0 Then
                stopover = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " & Chr(13)
                stopover = stopover + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                stopover = MsgBox(stopover, vbExclamation, "Fehler")
            End If
            ' Re-enters this handler. The nested run counts 4 fans, and erd_4 stays disabled while
            ' the living room remains.
            Me.hp_l_zimmer_erd_4.SelectedIndex = 0
        End If

        If raum_counter = 0 Then
            Me.hp_l_zimmer_erd_4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rules to the og1 group. A second living room clears og1_1, and og1_4 is the
    ''' picker that gets locked.
    ''' </summary>
    Private Sub hp_l_zimmer_og1_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles hp_l_zimmer_og1_1.SelectedIndexChanged
        'Wurde eine Auswahl zwischen 'kein Raum' und 'ja' getätigt, muss das angebot neu gespeichert werden für die Excelmakall
        Me.angebot_gespeichert = False

        Dim stopover As Object
        Dim raum_counter As Object = 0
        Dim aufzaehler_counter As Object = 0
        If Me.hp_l_zimmer_og1_1.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_og1_1.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_og1_2.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_og1_2.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_og1_3.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_og1_3.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If

        If Me.hp_l_zimmer_og1_4.SelectedIndex > 0 Then
            If Me.hp_l_zimmer_og1_4.SelectedIndex = 1 Then
                '2 Lüfter und Raum möglich
                aufzaehler_counter += 2
                raum_counter += 1
            Else
                '1 Lüfter und Raum möglich
                aufzaehler_counter += 1
            End If
        End If


        If raum_counter > 1 Then
            stopover = "Es ist nur ein Wohnzimmer pro Etage möglich" & Chr(13) & "Die Eingabe wird gelöscht"
            stopover = MsgBox(stopover, vbExclamation, "Fehler")
            ' Setting og1_1 back to 0 raises this handler again, and the nested run recounts the
            ' floor.
            Me.hp_l_zimmer_og1_1.SelectedIndex = 0
            Exit Sub
        End If


        ' Exactly 5 with one living room means all four og1 pickers are filled (2 + 1 + 1 + 1).
        If aufzaehler_counter = 5 Then
            Me.hp_l_zimmer_og1_4.Enabled = False
            'Berechnung der Express Lösung zu teuer wenn die Anzahl der Lüfter über 3 ist (Wohnzimmer Expresstauglich)
            If Me.hp_l_zimmer_og1_4.SelectedIndex > 0 Then
                stopover = "Durch den erhöhten Luftbedarf des Wohnzimmer ist die Expressberechnung von mehr als 3 Zimmern pro Etage nicht möglich. " & Chr(13)
                stopover = stopover + "Ihre Eingabe des 4. Zimmers wurde gelöscht. " + Chr(13) + "Bitte wenden Sie sich für die Angebotserstellung ans Werk"
                stopover = MsgBox(stopover, vbExclamation, "Fehler")
            End If
            Me.hp_l_zimmer_og1_4.SelectedIndex = 0
        End If

        ' og1_4 stays locked while any living room is selected in the og1 group.
        If raum_counter = 0 Then
            Me.hp_l_zimmer_og1_4.Enabled = True
        End If

    End Sub

End Class
