Public Class ScanTests

    ''' <summary>Scan Now! over two saved locations, then waits for Timer1 to list the results.</summary>
    Private Shared Function ScanNow(ByVal form As MAIN) As String()
        form.Button_ScanNow.PerformClick()
        Ui.WaitFor(Function() form.ToolStripStatusLabel1.Text.StartsWith("Finished!"))
        Return Ui.Listed(form)
    End Function

    <Fact>
    Public Sub ScanNowListsExactlyTheEmptyFoldersUnderTheSavedLocations()
        Ui.Run(Sub()
                   Dim one As String = Ui.MakeTree("empty/", "parent/onlychild/", "full/file.txt", "thumbs/Thumbs.db",
                                                   "Temp/inside/", "System Volume Information/inside/", "skipped/inside/", "sub/Temp/")
                   Dim two As String = Ui.MakeTree("empty2/")
                   Dim form As MAIN = Ui.Start("Thumbs.db|", "|" & Path.Combine(one, "skipped"), one & "|" & two & "|")
                   Dim found As String() = ScanNow(form)
                   ' A folder whose only child is an empty folder is not listed; a folder holding a
                   ' Temp folder is not empty, though Temp itself is skipped.
                   Assert.Equal({Path.Combine(one, "empty"), Path.Combine(one, "parent/onlychild"), Path.Combine(one, "thumbs"), Path.Combine(two, "empty2")}.OrderBy(Function(p) p), found)
                   Assert.Equal("Finished! 4 empty folders found!", form.ToolStripStatusLabel1.Text)
                   Assert.True(form.Button_NewScan.Visible)
                   Assert.True(form.Button_DeleteChecked.Visible)
                   Assert.False(form.Button_ScanNow.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ScanNowWithNoSavedLocationAsksForOne()
        Ui.Run(Sub()
                   Dim form As MAIN = Ui.Start("", "", "/no/such/folder|")
                   Ui.Answer("OK")
                   form.Button_ScanNow.PerformClick()
                   Assert.Contains("Please choose scan location(s).", Ui.Answered.Single())
                   Assert.False(form.Timer1.Enabled)
                   Assert.True(form.Button_ScanNow.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ScanOfOneBrowsedFolderListsOnlyItsEmptyFolders()
        Ui.Run(Sub()
                   Dim saved As String = Ui.MakeTree("elsewhere/")
                   Dim chosen As String = Ui.MakeTree("a/", "b/c/")
                   Dim form As MAIN = Ui.Start("", "", saved & "|")
                   ' What Choose Location + Scan Now! does with the folder chosen in its dialog.
                   SearchModule.StartScan(chosen)
                   Ui.WaitFor(Function() form.ToolStripStatusLabel1.Text.StartsWith("Finished!"))
                   Assert.Equal({Path.Combine(chosen, "a"), Path.Combine(chosen, "b/c")}, Ui.Listed(form))
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelScanStopsOnYesOnlyAndNewScanStartsAfresh()
        Ui.Run(Sub()
                   Dim many As String() = Enumerable.Range(0, 300).Select(Function(i) "d" & i & "/e/").ToArray()
                   Dim big As String = Ui.MakeTree(many)
                   Dim small As String = Ui.MakeTree("only/")
                   Dim form As MAIN = Ui.Start("", "", big & "|")
                   Dim clicker As New Timer With {.Interval = 1}
                   AddHandler clicker.Tick, Sub()
                                                clicker.Stop()
                                                form.Button_CancelScan.PerformClick()
                                            End Sub
                   ' No lets the scan go on to the end.
                   Ui.Answer("No")
                   clicker.Start()
                   Assert.Equal(300, ScanNow(form).Length)
                   Assert.Single(Ui.Answered)
                   form.Button_NewScan.PerformClick()
                   Assert.Empty(form.ListView1.Items)
                   Assert.True(form.Button_ScanNow.Visible)
                   Assert.False(form.Button_NewScan.Visible)
                   ' Yes stops the scan part way.
                   Ui.Answer("Yes")
                   clicker.Start()
                   Assert.InRange(ScanNow(form).Length, 0, 299)
                   form.Button_NewScan.PerformClick()
                   ' A second scan lists only what lies under its own locations.
                   File.WriteAllText(SettingsMod.Settings_ScanLocs_FILEPATH, small & "|")
                   SettingsMod.LoadSelectedScanLocations()
                   Assert.Equal({Path.Combine(small, "only")}, ScanNow(form))
               End Sub)
    End Sub

End Class
