Public Class EDITEDDLG

    Private Sub Button_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        ' The OK button's DialogResult closes the dialog after the edited path is stored, so MAIN
        ' then removes the matching results.
        SettingsMod.AppendExcludedItem(TextBox1.Text)
    End Sub

End Class
