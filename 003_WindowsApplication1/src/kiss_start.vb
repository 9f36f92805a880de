''' <summary>
''' Start window that places itself near the top-left corner on load, and on a picture click sets
''' form_bewegen to "start", shows hp_1 and hides itself.
''' </summary>
Public Class kiss_start


    Private Sub start_pic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start_pic.Click

        form_bewegen = "start"
        hp_1.Visible = True
        Me.Visible = False

    End Sub

    Private Sub kiss_start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = 1
        Me.Left = 1
    End Sub
End Class
