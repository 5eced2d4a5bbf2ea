''' <summary>
''' Lets the user edit the list of excluded folders. On load the list box is filled from
''' SettingsMod.SelectedExclusions. Add appends a folder picked in a folder browser, and Remove
''' drops the selected entry or does nothing when none is selected. OK writes the box's entries to
''' the Excluded settings file and only then reloads SelectedExclusions, because the reload reads
''' that file. Edits stay in the list box until OK, so cancelling the dialog stores nothing.
''' </summary>
Public Class EXCLUDED

    Private Sub EXCLUDED_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        For Each item As String In SettingsMod.SelectedExclusions
            ListBox1.Items.Add(item)
        Next
    End Sub

    Private Sub Button_Add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Add.Click
        Dim folderDialog As New FolderBrowserDialog
        If folderDialog.ShowDialog() = DialogResult.OK Then
            ListBox1.Items.Add(folderDialog.SelectedPath)
        End If
    End Sub

    Private Sub Button_Remove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Remove.Click
        If ListBox1.SelectedIndex >= 0 Then
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        End If
    End Sub

    Private Sub Button_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        SettingsMod.SaveListBoxOfItemsAs(SettingsFile.Excluded, ListBox1)
        SettingsMod.LoadSelectedExclusions()
    End Sub

End Class
