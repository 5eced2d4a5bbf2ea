' Shows candidate folders as checkable ListView rows whose Tag holds the full folder path, and
' lets the user scan for them, preview them, check them, exclude them, export or import them, and
' send them to the Recycle Bin. Scans start through SearchModule.StartScan and are cancelled
' through the shared Globals.GlobalCancelScan flag. TogglePreAndPostScan swaps the toolbar between
' its before-scan and after-scan buttons. Long list operations are wrapped in
' ToggleControlAvailability(False) and then ToggleControlAvailability(True), which must stay
' paired so ListView BeginUpdate and EndUpdate balance. Many handlers call My.Application.DoEvents
' so the window keeps responding while loops run on the UI thread.
Imports System.IO

Public Class MAIN

#Region "                                      LIST VIEW MANAGEMENT"

    ''' <summary>
    ''' Each tick calls ProcessFolderList, so list processing runs at the timer's interval rather
    ''' than inside any one button handler.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ProcessFolderList()

    End Sub

#End Region

    Private Sub ListView1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragDrop

    End Sub

    ''' <summary>
    ''' If the right-clicked row is not already selected, the selection is replaced by that row so
    ''' the menu acts on what was clicked. A right-click inside an existing multi-selection keeps it
    ''' and opens the multiple-item menu. Clicking empty space makes GetItemAt return Nothing; the
    ''' exception is swallowed and no menu appears.
    ''' </summary>
    Private Sub ListView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDown
        If e.Button = MouseButtons.Right Then
            Try
                If Not ListView1.GetItemAt(e.X, e.Y).Selected Then
                    ListView1.SelectedItems.Clear()
                    ListView1.GetItemAt(e.X, e.Y).Selected = True
                End If
                If ListView1.SelectedItems.Count > 1 Then
                    RCMenu_Multiple.Show(ListView1, New Point(e.X, e.Y))
                Else
                    RCMenu_Single.Show(ListView1, New Point(e.X, e.Y))
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The preview updates only while the preview panel is open and exactly one row is selected, so
    ''' with zero or several rows selected the pane keeps whatever it last showed. An existing
    ''' folder is loaded into the WebBrowser by its path. Otherwise the browser is cleared and
    ''' hidden and Label2 is shown in its place.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Try
            If Not SplitContainer1.Panel2Collapsed AndAlso ListView1.SelectedItems.Count = 1 Then
                If My.Computer.FileSystem.DirectoryExists(ListView1.SelectedItems(0).Tag.ToString()) Then
                    Label2.Visible = False
                    WebBrowser1.Visible = True
                    WebBrowser1.Navigate(ListView1.SelectedItems(0).Tag.ToString())
                    Label1.Text = "Previewing : " & ListView1.SelectedItems(0).Tag.ToString()
                    My.Application.DoEvents()
                Else
                    WebBrowser1.Url = Nothing
                    WebBrowser1.Visible = False
                    Label2.Visible = True
                    My.Application.DoEvents()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        My.Forms.ABOUT.ShowDialog()
    End Sub

    Private Sub Button_ChooseLocations_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ChooseLocations.Click
        My.Forms.LOCS.ShowDialog()
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Menu entries are enabled according to whether the list has rows, then the menu opens at
        ' the mouse's screen position.
        EnableDisableListMenu(ListView1.Items.Count <> 0)
        ListMenuButton.Show(Cursor.Position)
    End Sub

    ''' <summary>
    ''' ListToolStripMenuItem stays enabled in both cases, while the other seven items follow
    ''' ListPopulated. For example, with an empty list, Select, Deselect, Remove, the filter text
    ''' box and Reverify emptiness are all disabled.
    ''' </summary>
    Public Sub EnableDisableListMenu(ByVal ListPopulated As Boolean)
        If Not ListPopulated Then
            ListToolStripMenuItem.Enabled = True
            SelectToolStripMenuItem.Enabled = False
            DeselectuncheckToolStripMenuItem.Enabled = False
            ToolStripMenuItem5.Enabled = False
            ToolStripMenuItem1.Enabled = False
            RemoveToolStripMenuItem.Enabled = False
            ToolStripTextBox1.Enabled = False
            ReverifyEmptinessToolStripMenuItem.Enabled = False
        End If
        If ListPopulated Then
            ListToolStripMenuItem.Enabled = True
            SelectToolStripMenuItem.Enabled = True
            DeselectuncheckToolStripMenuItem.Enabled = True
            ToolStripMenuItem5.Enabled = True
            ToolStripMenuItem1.Enabled = True
            RemoveToolStripMenuItem.Enabled = True
            ToolStripTextBox1.Enabled = True
            ReverifyEmptinessToolStripMenuItem.Enabled = True
        End If
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' Reopening the panel loads the first selected row's folder. With no selection,
        ' SelectedItems(0) throws, the exception is ignored and nothing is loaded.
        SplitContainer1.Panel2Collapsed = Not SplitContainer1.Panel2Collapsed
        If Not SplitContainer1.Panel2Collapsed Then
            Try
                WebBrowser1.Navigate(ListView1.SelectedItems(0).Tag.ToString())
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub ExclusionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExclusionsToolStripMenuItem.Click
        My.Forms.EXCLUDED.ShowDialog()
    End Sub

    Private Sub IgnoredItemsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IgnoredItemsToolStripMenuItem.Click
        My.Forms.IGNORED.ShowDialog()
    End Sub

    Private Sub ChooseLocationScanNowToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChooseLocationScanNowToolStripMenuItem.Click
        ' Scans the single folder the user picks; cancelling the dialog starts nothing.
        Dim folderDialog As New FolderBrowserDialog
        If folderDialog.ShowDialog() = DialogResult.OK Then
            SearchModule.StartScan(folderDialog.SelectedPath)
        End If
    End Sub

    Private Sub Button_ScanNow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ScanNow.Click
        ' No scan starts until at least one location is stored in
        ' SettingsMod.SelectedScanLocations; the locations are passed in the form
        ' LoadSelectedScanLocationsSTRING returns.
        If SettingsMod.SelectedScanLocations.Count = 0 Then
            MsgBox("Please choose scan location(s).")
        Else
            SearchModule.StartScan(SettingsMod.LoadSelectedScanLocationsSTRING())
        End If
    End Sub

    Private Sub Button_CancelScan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_CancelScan.Click
        ' Only Yes sets the shared cancel flag; both No and Cancel leave the scan running.
        If MsgBox("If you cancel the scan now, only partial results will be displayed." & vbCrLf & "Are you sure you want to cancel the scan?", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
            Globals.GlobalCancelScan = True
            My.Application.DoEvents()
        End If
    End Sub

    Private Sub AllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AllToolStripMenuItem.Click
        Dim item As ListViewItem
        For Each item In ListView1.Items
            item.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' Adds checks without clearing existing ones. The bitwise test isolates one flag: attributes
    ''' Hidden (2) plus System (4) give 6, and 6 And 4 = 4, so the row is checked.
    ''' </summary>
    Private Sub SystemFoldersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SystemFoldersToolStripMenuItem.Click
        Dim folderInfo As DirectoryInfo
        Dim item As ListViewItem
        For Each item In ListView1.Items
            folderInfo = My.Computer.FileSystem.GetDirectoryInfo(item.Tag.ToString())
            If (folderInfo.Attributes And FileAttributes.System) = FileAttributes.System Then
                item.Checked = True
            End If
        Next
        folderInfo = Nothing
    End Sub

    ''' <summary>
    ''' Same as the System selection, but tests the Hidden flag (value 2).
    ''' </summary>
    Private Sub HiddenFoldersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HiddenFoldersToolStripMenuItem.Click
        Dim folderInfo As DirectoryInfo
        Dim item As ListViewItem
        For Each item In ListView1.Items
            folderInfo = My.Computer.FileSystem.GetDirectoryInfo(item.Tag.ToString())
            If (folderInfo.Attributes And FileAttributes.Hidden) = FileAttributes.Hidden Then
                item.Checked = True
            End If
        Next
        folderInfo = Nothing
    End Sub

    Private Sub ExportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        Dim saveDialog As New SaveFileDialog
        saveDialog.Title = "Save the list of results as..."
        saveDialog.Filter = "Fast Empty Folder Finder|*.feff"
        If saveDialog.ShowDialog() = DialogResult.OK Then
            SaveListOfResultsToThisFile(saveDialog.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Writes one line per row as path, "|", checked flag, CRLF; for example, a checked row for
    ''' C:\Temp\A becomes "C:\Temp\A|True". The False argument overwrites any existing file, and an
    ''' empty list produces an empty file.
    ''' </summary>
    Public Sub SaveListOfResultsToThisFile(ByVal InputtedFileName As String)
        Dim contents As String = ""
        Dim item As ListViewItem
        For Each item In ListView1.Items
            ' CStr of a Boolean writes "True" or "False", which CBool reads back on import. Keep
            ' this format in step with LoadListOfResultsFromThisFile.
            contents = contents & item.Tag.ToString() & "|" & CStr(item.Checked) & vbCrLf
        Next
        My.Computer.FileSystem.WriteAllText(InputtedFileName, contents, False)
        My.Application.DoEvents()
        MsgBox("File Saved Successfully!")
    End Sub

    ''' <summary>
    ''' Reads the format written by SaveListOfResultsToThisFile. Blank lines and lines without "|"
    ''' are skipped, and only folders that still exist are passed to SearchModule.CheckFolder along
    ''' with their saved checked state. This method adds no rows itself; the reported count is how
    ''' much the list grew during the CheckFolder calls.
    ''' </summary>
    Public Sub LoadListOfResultsFromThisFile(ByVal InputtedFileName As String)
        Dim folderPath As String
        Dim contents As String = My.Computer.FileSystem.ReadAllText(InputtedFileName)
        ' Captured before importing so the reported count excludes rows kept when appending; for
        ' example, 3 rows before and 8 after reports 5 imported.
        Dim itemsBefore As Integer = ListView1.Items.Count
        My.Application.DoEvents()
        ToolStripStatusLabel1.Text = "Importing list and Verifying emptiness..."
        Dim checkedText As String
        Dim folderInfo As DirectoryInfo
        For Each line As String In Split(contents, vbCrLf, -1, CompareMethod.Text)
            folderPath = ""
            checkedText = ""
            If Trim(line).Length <> 0 Then
                If line.Contains("|") Then
                    ' Only the text before the first "|" is used as the path and the text after it
                    ' as the flag, so "C:\A|True" gives "C:\A" and "True". CBool throws on any
                    ' flag text it cannot convert, and ImportToolStripMenuItem_Click's handler
                    ' shows that error.
                    folderPath = Split(line, "|", -1, CompareMethod.Text)(0)
                    checkedText = Split(line, "|", -1, CompareMethod.Text)(1)
                    My.Application.DoEvents()
                    If My.Computer.FileSystem.DirectoryExists(folderPath) Then
                        folderInfo = New DirectoryInfo(folderPath)
                        SearchModule.CheckFolder(folderInfo, CBool(checkedText), False)
                        My.Application.DoEvents()
                    End If
                    My.Application.DoEvents()
                End If
                My.Application.DoEvents()
            End If
            My.Application.DoEvents()
        Next
        ToolStripStatusLabel1.Text = "Finished importing list! " & CStr(ListView1.Items.Count - itemsBefore) & " items imported!"
        My.Application.DoEvents()
        ' Leaves the window in the after-scan state, so New Scan and Delete Checked are shown.
        TogglePreAndPostScan(False)
        MsgBox("File loaded Successfully!")
    End Sub

    Private Sub ImportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportToolStripMenuItem.Click
        ' Toolbars are disabled and list painting is suspended before any prompt; the matching
        ' True call at the end runs on every path because load errors are caught.
        ToggleControlAvailability(False)
        Dim openDialog As New OpenFileDialog
        openDialog.Title = "Choose list of results to import..."
        openDialog.Filter = "Fast Empty Folder Finder|*.feff"
        ' The append question is asked only when rows exist. Answering No clears the list before
        ' the file dialog opens, so cancelling that dialog still leaves the list empty.
        If ListView1.Items.Count <> 0 AndAlso MsgBox("Do you want to append to the current list?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            ListView1.Items.Clear()
            My.Application.DoEvents()
        End If
        My.Application.DoEvents()
        If openDialog.ShowDialog() = DialogResult.OK Then
            Try
                LoadListOfResultsFromThisFile(openDialog.FileName)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            My.Application.DoEvents()
        End If
        ToggleControlAvailability(True)
        TogglePreAndPostScan(False)
        Button_DeleteChecked.Enabled = True
    End Sub

    ''' <summary>
    ''' Resets the folder counter and sets the cancel flag to the opposite of IsPreScan. In the
    ''' pre-scan state the flag is cleared so a new scan is not stopped at once; in the post-scan
    ''' state it is set. Scan and location buttons show only before a scan, and New Scan and Delete
    ''' Checked show only after one.
    ''' </summary>
    Public Sub TogglePreAndPostScan(ByVal IsPreScan As Boolean)
        SearchModule.TotalFoldersLookedAt = 0
        Globals.GlobalCancelScan = Not IsPreScan
        Button_ScanNow.Visible = IsPreScan
        ToolStripSeparator3.Visible = IsPreScan
        Button_OptionDropdown.Visible = IsPreScan
        Button_ChooseLocations.Visible = IsPreScan
        Button_NewScan.Visible = Not IsPreScan
        Button_NewScan.Enabled = Not IsPreScan
        Button_DeleteChecked.Visible = Not IsPreScan
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        If MsgBox("Remove all items from list? (nothing will be deleted)", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
            ListView1.Items.Clear()
        End If
    End Sub

    Private Sub AllToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AllToolStripMenuItem2.Click
        ' Painting is suspended while the rows are unchecked one by one, then resumed.
        ToggleControlAvailability(False)
        Dim item As ListViewItem
        For Each item In ListView1.Items
            item.Checked = False
            My.Application.DoEvents()
        Next
        ToggleControlAvailability(True)
    End Sub

    ''' <summary>
    ''' False disables both toolbars and suspends ListView painting; True re-enables them and
    ''' resumes painting. Each False call needs a later True call, or painting stays suspended.
    ''' </summary>
    Public Sub ToggleControlAvailability(ByVal IsEnabled As Boolean)
        ToolStrip1.Enabled = IsEnabled
        ToolStrip2.Enabled = IsEnabled
        If Not IsEnabled Then
            ListView1.BeginUpdate()
        Else
            ListView1.EndUpdate()
        End If
        My.Application.DoEvents()
    End Sub

    Private Sub MAIN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Settings are loaded before defaults are applied. The image keys registered here include
        ' "deleted" and "error", which Button_DeleteChecked_Click assigns to rows.
        SettingsMod.LoadAllSettings()
        SettingsMod.SettingsLoadDefaultsForAll()
        ImageList1.Images.Add("deleted", My.Resources.Resources.bin_closed)
        ImageList1.Images.Add("folder", My.Resources.Resources.folder)
        ImageList1.Images.Add("error", My.Resources.Resources._error)
        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Each checked folder is sent to the Recycle Bin, with only error dialogs shown. A success
    ''' turns the row grey with the bin icon. Any exception, including one from a cancelled error
    ''' dialog, marks the row pink with the error icon. Rows stay in the list and stay checked
    ''' either way.
    ''' </summary>
    Private Sub Button_DeleteChecked_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_DeleteChecked.Click
        Dim item As ListViewItem
        If MsgBox("Are you sure you want to recycle the checked folders?", MsgBoxStyle.YesNoCancel, "Recycle Checked Folders?") = MsgBoxResult.Yes Then
            ListView1.BeginUpdate()
            For Each item In ListView1.Items
                If item.Checked Then
                    Try
                        My.Computer.FileSystem.DeleteDirectory(item.Tag.ToString(), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        My.Application.DoEvents()
                        item.ForeColor = Color.DimGray
                        item.ImageKey = "deleted"
                    Catch ex As Exception
                        item.ForeColor = Color.DeepPink
                        item.ImageKey = "error"
                    End Try
                End If
            Next
            ListView1.EndUpdate()
        End If
    End Sub

    Private Sub Button_NewScan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_NewScan.Click
        ' Clearing the list and returning to the pre-scan state also clears the cancel flag, ready
        ' for the next scan.
        ListView1.Items.Clear()
        TogglePreAndPostScan(True)
    End Sub

    Private Sub ListToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListToolStripMenuItem.DropDownOpening
        ' Export is offered only when there are rows to write.
        If ListView1.Items.Count = 0 Then
            ExportToolStripMenuItem.Enabled = False
        Else
            ExportToolStripMenuItem.Enabled = True
        End If
    End Sub

    Private Sub OpenInExplorerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenInExplorerToolStripMenuItem.Click
        Try
            ' The path is wrapped in quotes so Explorer receives a path containing spaces as one
            ' argument. With nothing selected, the exception is ignored.
            Process.Start("Explorer.exe", """" & ListView1.SelectedItems(0).Tag.ToString() & """")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Removes only the first selected row. EndUpdate runs in both branches, so painting resumes
    ''' even when nothing is selected and SelectedItems(0) throws.
    ''' </summary>
    Private Sub RemovefromResultsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemovefromResultsToolStripMenuItem.Click
        Try
            ListView1.BeginUpdate()
            ListView1.SelectedItems(0).Remove()
            ListView1.EndUpdate()
        Catch ex As Exception
            ListView1.EndUpdate()
        End Try
    End Sub

    Private Sub RemoveSelectedfromResultsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveSelectedfromResultsToolStripMenuItem.Click
        ListView1.BeginUpdate()
        ' Always removes index 0 because SelectedItems shrinks after each removal; the loop ends
        ' when no selection remains.
        While ListView1.SelectedItems.Count > 0
            ListView1.Items.Remove(ListView1.SelectedItems(0))
        End While
        ListView1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Only selected rows are unchecked; the catch still calls EndUpdate so painting resumes after
    ''' a failure.
    ''' </summary>
    Private Sub UncheckSelectedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UncheckSelectedToolStripMenuItem.Click
        Dim item As ListViewItem
        Try
            ListView1.BeginUpdate()
            For Each item In ListView1.Items
                If item.Selected Then
                    item.Checked = False
                End If
            Next
            ListView1.EndUpdate()
        Catch ex As Exception
            ListView1.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the uncheck handler, setting Checked on selected rows only.
    ''' </summary>
    Private Sub CheckSelectedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckSelectedToolStripMenuItem.Click
        Dim item As ListViewItem
        Try
            ListView1.BeginUpdate()
            For Each item In ListView1.Items
                If item.Selected Then
                    item.Checked = True
                End If
            Next
            ListView1.EndUpdate()
        Catch ex As Exception
            ListView1.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Sets Checked on each selected row, with the same BeginUpdate and EndUpdate pairing as the
    ''' handlers above.
    ''' </summary>
    Private Sub RecycleSelectedNowToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim item As ListViewItem
        Try
            ListView1.BeginUpdate()
            For Each item In ListView1.Items
                If item.Selected Then
                    item.Checked = True
                End If
            Next
            ListView1.EndUpdate()
        Catch ex As Exception
            ListView1.EndUpdate()
        End Try
    End Sub

    Private Sub ExcludeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExcludeToolStripMenuItem.Click
        ' Stores the first selected path as an exclusion, then sweeps the list so every row with a
        ' path in the exclusions is removed.
        SettingsMod.AppendExcludedItem(ListView1.SelectedItems(0).Tag.ToString())
        My.Application.DoEvents()
        RemoveAllExcludedFolders()
    End Sub

    ''' <summary>
    ''' Painting is suspended when a drag resize begins; the ResizeEnd handler resumes it, so these
    ''' two events must stay paired.
    ''' </summary>
    Private Sub MAIN_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ResizeBegin
        ListView1.BeginUpdate()
    End Sub

    Private Sub MAIN_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd
        ListView1.EndUpdate()
    End Sub

    Private Sub ExcludeEditedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExcludeEditedToolStripMenuItem.Click
        ' The dialog is pre-filled with the selected path; the list is swept only when the dialog
        ' returns OK.
        My.Forms.EDITEDDLG.TextBox1.Text = ListView1.SelectedItems(0).Tag.ToString()
        If My.Forms.EDITEDDLG.ShowDialog() = DialogResult.OK Then
            RemoveAllExcludedFolders()
        End If
    End Sub

    ''' <summary>
    ''' Removing an item ends the For Each, because its enumeration is over ListView1.Items, which
    ''' the removal changes. Each pass therefore restarts from the first row and stops after a full
    ''' pass removes nothing. For example, with three rows of which two are excluded, the loop runs
    ''' three passes.
    ''' </summary>
    Public Sub RemoveAllExcludedFolders()
        Dim removedOne As Boolean = True
        Do While removedOne
            removedOne = False
            For Each item As ListViewItem In ListView1.Items
                If SettingsMod.SelectedExclusions.Contains(item.Tag.ToString()) Then
                    item.Remove()
                    removedOne = True
                    Exit For
                End If
            Next
        Loop
    End Sub

    ''' <summary>
    ''' Every selected path is added to the exclusions first, then a single sweep removes them all.
    ''' </summary>
    Private Sub ExcludeSelectedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExcludeSelectedToolStripMenuItem.Click
        Dim item As ListViewItem
        For Each item In ListView1.Items
            If item.Selected Then
                SettingsMod.AppendExcludedItem(item.Tag.ToString())
                My.Application.DoEvents()
            End If
        Next
        My.Application.DoEvents()
        RemoveAllExcludedFolders()
    End Sub

End Class
