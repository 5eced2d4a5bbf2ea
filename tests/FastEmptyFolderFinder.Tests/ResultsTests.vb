''' <summary>
''' Tests MAIN's commands on the result list. Open in Explorer is checked with a script named
''' Explorer.exe put first on PATH that records its first argument, so "/r/with space" must arrive
''' as a single argument. The Remove commands and the clear-all item (Cancel keeps the list, Yes
''' empties it) change the list only, leaving four folders on disk. Export writes path|checked
''' lines. Import keeps only folders that are still empty, and an unreadable state such as "yes"
''' shows an error while both toolbars come back enabled. Delete Checked deletes nothing on No. On
''' Yes it marks each checked item "deleted" or "error" and leaves unchecked items unchanged.
''' </summary>
Public Class ResultsTests

    Private Shared Function Checked(ByVal form As MAIN) As String()
        Return form.ListView1.Items.Cast(Of ListViewItem)().Where(Function(i) i.Checked).Select(Function(i) i.Tag.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub OpenInExplorerHandsTheFolderToTheFileManager()
        Ui.Run(Sub()
                   Dim tools As String = Ui.MakeTree()
                   Dim handed As String = Path.Combine(tools, "handed.txt")
                   File.WriteAllText(Path.Combine(tools, "Explorer.exe"), "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > '" & handed & "'" & vbLf)
                   Process.Start("chmod", "+x " & Path.Combine(tools, "Explorer.exe")).WaitForExit()
                   Environment.SetEnvironmentVariable("PATH", tools & ":" & Environment.GetEnvironmentVariable("PATH"))
                   Dim form As MAIN = Ui.Start()
                   Ui.AddResults(form, "/r/with space")
                   Ui.SelectResults(form, 0)
                   form.OpenInExplorerToolStripMenuItem.PerformClick()
                   Ui.WaitFor(Function() File.Exists(handed) AndAlso File.ReadAllText(handed).Length > 0)
                   Assert.Equal("/r/with space", File.ReadAllText(handed))
               End Sub)
    End Sub

    <Fact>
    Public Sub RemoveCommandsTakeResultsOffTheListAndLeaveTheDisk()
        Ui.Run(Sub()
                   Dim root As String = Ui.MakeTree("a/", "b/", "c/", "d/")
                   Dim form As MAIN = Ui.Start()
                   Ui.AddResults(form, {"a", "b", "c", "d"}.Select(Function(n) Path.Combine(root, n)).ToArray())
                   Ui.SelectResults(form, 1)
                   form.RemovefromResultsToolStripMenuItem.PerformClick()
                   Ui.SelectResults(form, 0, 2)
                   form.RemoveSelectedfromResultsToolStripMenuItem.PerformClick()
                   Assert.Equal({Path.Combine(root, "c")}, Ui.Listed(form))
                   Ui.Answer("Cancel")
                   form.ToolStripMenuItem6.PerformClick()
                   Assert.Single(form.ListView1.Items)
                   Ui.Answer("Yes")
                   form.ToolStripMenuItem6.PerformClick()
                   Assert.Empty(form.ListView1.Items)
                   Assert.Equal(4, Directory.GetDirectories(root).Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckAndUncheckCommandsSetTheCheckBoxesTheyName()
        Ui.Run(Sub()
                   Dim form As MAIN = Ui.Start()
                   Ui.AddResults(form, "/r/a", "/r/b", "/r/c")
                   form.AllToolStripMenuItem.PerformClick()
                   Assert.Equal(3, Checked(form).Length)
                   form.AllToolStripMenuItem2.PerformClick()
                   Assert.Empty(Checked(form))
                   Ui.SelectResults(form, 0, 2)
                   form.CheckSelectedToolStripMenuItem.PerformClick()
                   Assert.Equal({"/r/a", "/r/c"}, Checked(form))
                   Ui.SelectResults(form, 0)
                   form.UncheckSelectedToolStripMenuItem.PerformClick()
                   Assert.Equal({"/r/c"}, Checked(form))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportAndImportBringBackTheStillEmptyFoldersWithTheirStates()
        Ui.Run(Sub()
                   Dim root As String = Ui.MakeTree("on/", "off/", "filled/", "removed/")
                   Dim list As String = Path.Combine(root, "results.feff")
                   Dim form As MAIN = Ui.Start()
                   Ui.AddResults(form, {"on", "off", "filled", "removed"}.Select(Function(n) Path.Combine(root, n)).ToArray())
                   form.ListView1.Items(0).Checked = True
                   Ui.Answer("OK")
                   form.SaveListOfResultsToThisFile(list)
                   Assert.Equal(Path.Combine(root, "on") & "|True" & vbCrLf & Path.Combine(root, "off") & "|False" & vbCrLf, File.ReadAllLines(list).Take(2).Aggregate("", Function(text, line) text & line & vbCrLf))
                   File.WriteAllText(Path.Combine(root, "filled/file.txt"), "x")
                   Directory.Delete(Path.Combine(root, "removed"))
                   form.ListView1.Items.Clear()
                   Ui.Answer("OK")
                   form.LoadListOfResultsFromThisFile(list)
                   Assert.Equal({Path.Combine(root, "off"), Path.Combine(root, "on")}, Ui.Listed(form))
                   Assert.Equal({Path.Combine(root, "on")}, Checked(form))
                   Assert.Equal("Finished importing list! 2 items imported!", form.ToolStripStatusLabel1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportAsksToAppendAndNoClearsTheList()
        Ui.Run(Sub()
                   Dim form As MAIN = Ui.Start()
                   Ui.AddResults(form, "/r/a")
                   Ui.Answer("No")
                   Ui.Answer("Cancel")
                   form.ImportToolStripMenuItem.PerformClick()
                   Assert.Contains("append", Ui.Answered(0))
                   Assert.Empty(form.ListView1.Items)
                   Assert.True(form.Button_DeleteChecked.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportOfAListItCannotReadShowsTheErrorAndGivesTheToolbarsBack()
        Ui.Run(Sub()
                   Dim root As String = Ui.MakeTree("a/")
                   Dim list As String = Path.Combine(root, "bad.feff")
                   File.WriteAllText(list, Path.Combine(root, "a") & "|yes" & vbCrLf)
                   Dim form As MAIN = Ui.Start()
                   Ui.Answer("Open", Sub(dialog) dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "").Text = list)
                   Ui.Answer("OK")
                   form.ImportToolStripMenuItem.PerformClick()
                   Assert.Contains("Boolean", Ui.Answered(1))
                   Assert.True(form.ToolStrip1.Enabled)
                   Assert.True(form.ToolStrip2.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteCheckedRemovesOnlyCheckedFoldersAndMarksEachItem()
        Ui.Run(Sub()
                   Dim root As String = Ui.MakeTree("gone/", "kept/")
                   Dim form As MAIN = Ui.Start()
                   Ui.AddResults(form, Path.Combine(root, "gone"), Path.Combine(root, "kept"), Path.Combine(root, "missing"))
                   form.ListView1.Items(0).Checked = True
                   form.ListView1.Items(2).Checked = True
                   Ui.Answer("No")
                   form.Button_DeleteChecked.PerformClick()
                   Assert.True(Directory.Exists(Path.Combine(root, "gone")))
                   Ui.Answer("Yes")
                   form.Button_DeleteChecked.PerformClick()
                   Assert.False(Directory.Exists(Path.Combine(root, "gone")))
                   Assert.True(Directory.Exists(Path.Combine(root, "kept")))
                   Dim items As ListViewItem() = form.ListView1.Items.Cast(Of ListViewItem)().ToArray()
                   Assert.Equal({"deleted", "", "error"}, items.Select(Function(i) i.ImageKey))
                   Assert.Equal({Drawing.Color.DimGray, form.ListView1.ForeColor, Drawing.Color.DeepPink}, items.Select(Function(i) i.ForeColor))
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviewPanelShowsAndHidesAndNamesTheSelectedFolder()
        Ui.Run(Sub()
                   Dim root As String = Ui.MakeTree("a/", "b/")
                   Dim form As MAIN = Ui.Start()
                   Ui.AddResults(form, Path.Combine(root, "a"), Path.Combine(root, "b"))
                   form.ToolStripButton7.PerformClick()
                   Assert.True(form.SplitContainer1.Panel2Collapsed)
                   form.ToolStripButton7.PerformClick()
                   Assert.False(form.SplitContainer1.Panel2Collapsed)
                   Ui.SelectResults(form, 1)
                   Assert.Equal("Previewing : " & Path.Combine(root, "b"), form.Label1.Text)
               End Sub)
    End Sub

End Class
