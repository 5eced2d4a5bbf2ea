''' <summary>
''' Tests how settings are saved and reloaded. LOCS writes every entry followed by "|", including a
''' folder that does not exist, but SelectedScanLocations keeps only the two that exist. Cancel
''' discards the dialog's changes, Remove and Restart keep only the remaining entry, and removing
''' the last entry writes an empty file. Exclusions and the trimmed ignored name " Thumbs.db "
''' survive a restart and change the scan: skip is left out, and junk, which holds only Thumbs.db,
''' is listed. The loaders trim entries and drop blanks and repeats. Deleting the Excluded file
''' makes LoadSelectedExclusions throw FileNotFoundException, which Task.Wait wraps in an
''' AggregateException, instead of hanging.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub LocsSavesTheLocationsAndReloadsThoseThatExist()
        Ui.Run(Sub()
                   Dim one As String = Ui.MakeTree()
                   Dim two As String = Ui.MakeTree()
                   Dim form As MAIN = Ui.Start()
                   Ui.Answer("OK", Sub(dialog)
                                       With CType(dialog, LOCS).ListBox1.Items
                                           .Add(one)
                                           .Add(two)
                                           .Add("/no/such/folder")
                                       End With
                                   End Sub)
                   form.Button_ChooseLocations.PerformClick()
                   Assert.Equal(one & "|" & two & "|/no/such/folder|", File.ReadAllText(SettingsMod.Settings_ScanLocs_FILEPATH))
                   Assert.Equal({one, two}, SettingsMod.SelectedScanLocations.Cast(Of String)())
                   ' Cancel keeps nothing of what was done in the dialog.
                   Ui.Answer("Cancel", Sub(dialog) CType(dialog, LOCS).ListBox1.Items.Clear())
                   form.Button_ChooseLocations.PerformClick()
                   ' Remove takes the selected entry off the list that OK saves.
                   Ui.Answer("OK", Sub(dialog)
                                       Dim locations As LOCS = CType(dialog, LOCS)
                                       Assert.Equal({one, two}, locations.ListBox1.Items.Cast(Of String)())
                                       locations.ListBox1.SelectedIndex = 0
                                       locations.Button_Remove.PerformClick()
                                   End Sub)
                   form.Button_ChooseLocations.PerformClick()
                   form = Ui.Restart()
                   Assert.Equal({two}, SettingsMod.SelectedScanLocations.Cast(Of String)())
                   ' Removing the last entry saves the emptied list.
                   Ui.Answer("OK", Sub(dialog)
                                       Dim locations As LOCS = CType(dialog, LOCS)
                                       locations.ListBox1.SelectedIndex = 0
                                       locations.Button_Remove.PerformClick()
                                   End Sub)
                   form.Button_ChooseLocations.PerformClick()
                   Assert.Equal("", File.ReadAllText(SettingsMod.Settings_ScanLocs_FILEPATH))
                   Assert.Empty(SettingsMod.SelectedScanLocations)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExclusionsAndIgnoredNamesSurviveARestartAndChangeTheScan()
        Ui.Run(Sub()
                   Dim root As String = Ui.MakeTree("skip/inner/", "keep/", "junk/Thumbs.db")
                   Dim form As MAIN = Ui.Start("", "", root & "|")
                   Ui.Answer("OK", Sub(dialog) CType(dialog, EXCLUDED).ListBox1.Items.Add(Path.Combine(root, "skip")))
                   form.ExclusionsToolStripMenuItem.PerformClick()
                   Ui.Answer("OK", Sub(dialog)
                                       Dim names As IGNORED = CType(dialog, IGNORED)
                                       names.TextBox1.Text = " Thumbs.db "
                                       names.Button_Add.PerformClick()
                                   End Sub)
                   form.IgnoredItemsToolStripMenuItem.PerformClick()
                   form = Ui.Restart()
                   Assert.Equal({Path.Combine(root, "skip")}, SettingsMod.SelectedExclusions.Cast(Of String)())
                   Assert.Equal({"Thumbs.db"}, SettingsMod.SelectedIgnored.Cast(Of String)())
                   form.Button_ScanNow.PerformClick()
                   Assert.Equal({Path.Combine(root, "junk"), Path.Combine(root, "keep")}, Ui.Results(form))
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadersTrimEntriesAndDropBlanksAndRepeats()
        Ui.Run(Sub()
                   Dim folder As String = Ui.MakeTree()
                   Ui.Start(" a.txt |a.txt|| b.txt", "| /x/y |/x/y|", " " & folder & " |" & folder & "||")
                   Assert.Equal({"a.txt", "b.txt"}, SettingsMod.SelectedIgnored.Cast(Of String)())
                   Assert.Equal({"/x/y"}, SettingsMod.SelectedExclusions.Cast(Of String)())
                   Assert.Equal({folder}, SettingsMod.SelectedScanLocations.Cast(Of String)())
                   ' An exclusions file that cannot be read is raised to the caller, not reread for ever.
                   File.Delete(SettingsMod.Settings_Excluded_FILEPATH)
                   Dim load As Task = Task.Run(Sub() SettingsMod.LoadSelectedExclusions())
                   Assert.IsType(Of FileNotFoundException)(Assert.Throws(Of AggregateException)(Sub() load.Wait(10000)).InnerException)
               End Sub)
    End Sub

End Class
