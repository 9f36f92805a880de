''' <summary>
''' Shows a notice in a text box that cannot be edited: Load sets it read-only and each key press is
''' replaced by a null character. OK only hides the form, so it stays loaded for reuse.
''' </summary>
Public Class hp_hinweis


    Private Sub hp_hinweis_b_ok_Click(sender As Object, e As System.EventArgs) Handles hp_hinweis_b_ok.Click
        Me.Visible = False
    End Sub

    Private Sub hp_hinweis_a_text_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles hp_hinweis_a_text.KeyPress
        e.KeyChar = Chr(0)
    End Sub
    Private Sub hp_hinweis_a_text_TextChanged(sender As System.Object, e As System.EventArgs) Handles hp_hinweis_a_text.TextChanged

    End Sub

    Private Sub hp_hinweis_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        hp_hinweis_a_text.ReadOnly = True
    End Sub
End Class
