''' <summary>
''' Tests scanning through MAIN. The saved ignored name Thumbs.db lets a folder holding only that
''' file count as empty. Temp, System Volume Information and the excluded folder are not searched.
''' Over two saved locations, four folders are found, and the status text and toolbar change to
''' their post-scan state. With no existing saved location, Scan Now shows a prompt and leaves
''' Timer1 off. SearchModule.StartScan with a given folder lists only that folder's empty
''' subfolders. Answering No to Cancel Scan lets all 50 folders be listed, while Yes lists none. New
''' Scan clears the list. Cancelling at the first count shown while folders are gathered scans none
''' of the later locations.
''' </summary>
Public Class ScanTests

    <Fact>
    Public Sub ScanNowListsExactlyTheEmptyFoldersUnderTheSavedLocations()
        Ui.Run(Sub()
                   Dim one As String = Ui.MakeTree("empty/", "parent/onlychild/", "full/file.txt", "thumbs/Thumbs.db",
                                                   "Temp/inside/", "System Volume Information/inside/", "skipped/inside/", "sub/Temp/")
                   Dim two As String = Ui.MakeTree("empty2/")
                   Dim form As MAIN = Ui.Start("Thumbs.db|", "|" & Path.Combine(one, "skipped"), one & "|" & two & "|")
                   form.Button_ScanNow.PerformClick()
                   Dim found As String() = Ui.Results(form)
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
                   Assert.Equal({Path.Combine(chosen, "a"), Path.Combine(chosen, "b/c")}, Ui.Results(form))
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelScanStopsOnYesOnlyAndNewScanStartsAfresh()
        Ui.Run(Sub()
                   Dim big As String = Ui.MakeTree(Enumerable.Range(0, 50).Select(Function(i) "d" & i & "/").ToArray())
                   Dim small As String = Ui.MakeTree("only/")
                   Dim form As MAIN = Ui.Start("", "", big & "|")
                   ' Scan Now! returns once the folders are gathered; Cancel Scan stays on show
                   ' until Timer1 has checked them.
                   form.Button_ScanNow.PerformClick()
                   Assert.True(form.Button_CancelScan.Visible)
                   ' A click where Cancel Scan is drawn reaches it.
                   Assert.Same(form.Button_CancelScan, form.ToolStrip1.GetItemAt(form.Button_CancelScan.Bounds.Location + New Drawing.Size(5, 5)))
                   Ui.Answer("No")
                   form.Button_CancelScan.PerformClick()
                   Assert.Equal(50, Ui.Results(form).Length)
                   form.Button_NewScan.PerformClick()
                   Assert.Empty(form.ListView1.Items)
                   Assert.True(form.Button_ScanNow.Visible)
                   Assert.False(form.Button_NewScan.Visible)
                   form.Button_ScanNow.PerformClick()
                   Ui.Answer("Yes")
                   form.Button_CancelScan.PerformClick()
                   Assert.Empty(Ui.Results(form))
                   form.Button_NewScan.PerformClick()
                   ' A second scan lists only what lies under its own locations.
                   File.WriteAllText(SettingsMod.Settings_ScanLocs_FILEPATH, small & "|")
                   SettingsMod.LoadSelectedScanLocations()
                   form.Button_ScanNow.PerformClick()
                   Assert.Equal({Path.Combine(small, "only")}, Ui.Results(form))
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelWhileGatheringScansNoLaterLocation()
        Ui.Run(Sub()
                   Dim first As String = Ui.MakeTree("d/e/")
                   Dim second As String = Ui.MakeTree("only/")
                   Dim third As String = Ui.MakeTree("only/")
                   Dim form As MAIN = Ui.Start("", "", first & "|" & second & "|" & third & "|")
                   ' The user cancels at the first "folders found..." count. After a quarter second
                   ' with no count, that comes at the first location's own folder.
                   Dim cancelled As Boolean = False
                   AddHandler form.ToolStripStatusLabel1.TextChanged, Sub()
                                                                          If Not cancelled Then
                                                                              cancelled = True
                                                                              form.Button_CancelScan.PerformClick()
                                                                          End If
                                                                      End Sub
                   Threading.Thread.Sleep(300)
                   Ui.Answer("Yes")
                   form.Button_ScanNow.PerformClick()
                   Assert.Contains("cancel the scan", Ui.Answered.Single())
                   Assert.Empty(Ui.Results(form))
               End Sub)
    End Sub

End Class
