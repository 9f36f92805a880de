''' <summary>
''' Each button click starts a different executable from the application's startup folder, then
''' immediately ends this whole program.
''' </summary>
Public Class OfferMenuForm


    Private Sub hp_b_abgas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_b_abgas.Click
        Dim abgas_file As String
        abgas_file = Application.StartupPath() & "\rennelia-kiss-2010.exe"
        ' Shell returns without waiting for the started program to finish, so End runs right after
        ' the launch.
        Shell(abgas_file, AppWinStyle.NormalFocus)
        End
    End Sub

    Private Sub hp_b_luft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hp_b_luft.Click
        Dim luft_file As String
        luft_file = Application.StartupPath() & "\p-luft.exe"
        Shell(luft_file, AppWinStyle.NormalFocus)
        End
    End Sub
End Class
