''' <summary>
''' Lets the user edit the list of ignored file names. On load the list box is filled from
''' SettingsMod.SelectedIgnored. Add takes the typed name with its surrounding spaces trimmed, skips
''' it if nothing is left, and clears the text box after adding it. Remove drops the selected entry.
''' OK saves the box's entries to the Ignored settings file and then reloads SelectedIgnored from
''' that file, so nothing is stored on cancel.
''' </summary>
Public Class IGNORED

    Private Sub IGNORED_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        For Each item As String In SettingsMod.SelectedIgnored
            ListBox1.Items.Add(item)
        Next
    End Sub

    Private Sub Button_Add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Add.Click
        ' Ignored items are file names, such as Thumbs.db, typed in rather than browsed for.
        If Trim(TextBox1.Text).Length > 0 Then
            ListBox1.Items.Add(Trim(TextBox1.Text))
            TextBox1.Clear()
        End If
    End Sub

    Private Sub Button_Remove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Remove.Click
        If ListBox1.SelectedIndex >= 0 Then
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        End If
    End Sub

    Private Sub Button_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        SettingsMod.SaveListBoxOfItemsAs(SettingsFile.Ignored, ListBox1)
        SettingsMod.LoadSelectedIgnored()
    End Sub

End Class
