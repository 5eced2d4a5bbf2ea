''' <summary>
''' Tests startup with no settings folder, which Ui.Start deletes when given no text. The three
''' settings files are created, MAIN is shown, and its image list holds the keys deleted, folder and
''' error. ToolStripButton5 opens ABOUT as a modal dialog, and its OK button closes it.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FirstStartCreatesTheSettingsFilesAndLoadsMain()
        Ui.Run(Sub()
                   Dim form As MAIN = Ui.Start()
                   Assert.True(File.Exists(SettingsMod.Settings_Ignored_FILEPATH))
                   Assert.True(File.Exists(SettingsMod.Settings_Excluded_FILEPATH))
                   Assert.True(File.Exists(SettingsMod.Settings_ScanLocs_FILEPATH))
                   Assert.True(form.Visible)
                   For Each key As String In {"deleted", "folder", "error"}
                       Assert.True(form.ImageList1.Images.ContainsKey(key), key)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutOpensAndClosesWithItsButton()
        Ui.Run(Sub()
                   Dim form As MAIN = Ui.Start()
                   Ui.Answer("OK")
                   form.ToolStripButton5.PerformClick()
                   Assert.StartsWith("ABOUT:", Ui.Answered.Single())
                   Assert.False(Global.Fast_Empty_Folder_Finder.My.MyProject.Forms.ABOUT.Visible)
               End Sub)
    End Sub

End Class
