' Handles the form's lifetime: it clears form_laden on activation, presets the list selections for
' a new offer, and, on closing with an unsaved offer, asks whether to save before the whole
' application ends.
Imports System.Data.OleDb
Imports System.Drawing.Printing


Partial Public Class hp
    Inherits System.Windows.Forms.Form

    Private Sub hp_1_go_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        form_laden = ""
    End Sub
    ''' <summary>
    ''' End terminates the whole process, not just this form.
    ''' </summary>
    Private Sub hp_1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub
    Sub neues_angebot()
        ' The construction-type list needs at least two entries, since SelectedIndex 1 selects the
        ' second one.
        hp_l_bauart_haus.SelectedIndex = 1
        hp_l_standort_gerat.SelectedIndex = 0
        hp_l_zimmer_k_1.SelectedIndex = 0
        hp_l_zimmer_k_2.SelectedIndex = 0
        hp_l_zimmer_k_3.SelectedIndex = 0
        hp_l_zimmer_k_4.SelectedIndex = 0
        hp_l_zimmer_k_5.SelectedIndex = 0
        hp_l_zimmer_k_6.SelectedIndex = 0

    End Sub
    Private Sub hp_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If angebot_gespeichert = False Then
            Dim antwort_frage As Object = "Das aktuelle Angebot wurde noch nicht gespeichert." & vbLf & _
        "Soll das Angebot gespeichert werden ? "
            ' Cancel keeps the form open, No ends the application without saving, and Yes tries to
            ' save first.
            Dim antwort_funk As Object = MsgBox(antwort_frage, MsgBoxStyle.YesNoCancel, "hinweis")
            If antwort_funk = MsgBoxResult.Cancel Then
                e.Cancel = True
            End If
            If antwort_funk = MsgBoxResult.No Then
                End
            End If

            If antwort_funk = MsgBoxResult.Yes Then
                AngebotSpeichernToolStripMenuItem.PerformClick()
                ' The flag is read again after the save click, so the application ends only if
                ' angebot_gespeichert is now True; otherwise closing is cancelled.
                If angebot_gespeichert = True Then
                    End
                Else
                    e.Cancel = True
                End If
            End If
        End If
    End Sub
    Private Sub hp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave

    End Sub
End Class
