' Fills the grid with four rows taken from b_teile rows 1-4 and columns 1-3. A zero entry is shown
' as "-----". Column 0 holds fixed row labels. The telescopic-support message is shown only when
' b_teile(5,1) is positive.
Imports System
Public Class aufbau

    Private Sub aufbau_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        gg.Rows.Clear()

        For k = 1 To 4

            gg.Rows.Add(1)
            Dim x = gg.Rows.Count - 1

            For l = 1 To 3

                If b_teile(k, l) = 0 Then

                    gg.Rows(x).Cells(l).Value = "-----"

                Else

                    gg.Rows(x).Cells(l).Value = b_teile(k, l)

                End If


            Next l

        Next k

        gg.Rows(0).Cells(0).Value = "Unterhalb des Eintritt in den Schornstein"
        gg.Rows(1).Cells(0).Value = "oberhalb des T-Stück"
        gg.Rows(2).Cells(0).Value = "Längenelemente zwischen den Bögen (bei Versatz)"
        gg.Rows(3).Cells(0).Value = "Längenelemte ab letzter Halterung"

        If b_teile(5, 1) > 0 Then

            ' Str puts a leading space before positive numbers, so the value appears with a double
            ' space after "auf".
            aufbau_a.Text = "Die Teleskopstütze muss auf " & Str(b_teile(5, 1)) & " mm eingestellt werden"
            aufbau_a.Visible = True

        Else

            aufbau_a.Visible = False

        End If

    End Sub
End Class
