Imports hp

Public Class MainFormTests

    Private Shared Function Main() As MainForm
        Dim f As MainForm = Global.My.MyProject.Forms.MainForm
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub Choosing_system_and_diameter_fills_the_parts_list_from_the_price_database()
        Ui.Run(Sub()
                   Dim f = Main()
                   f.hp_l_system.SelectedIndex = 1
                   f.DiameterComboBox.SelectedIndex = 1
                   Assert.Equal("080 mm", f.DiameterComboBox.Text)
                   Assert.Equal(6, f.ItemGrid.Rows.Count)
                   Assert.Equal("01-L1000-080", f.ItemGrid.Rows(0).Cells(0).Value)
               End Sub)
    End Sub
End Class
