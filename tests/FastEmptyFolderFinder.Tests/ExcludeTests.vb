''' <summary>
''' Tests MAIN's three Exclude commands on results placed directly into the list, with any dialog
''' answered through Ui. Exclude writes the selected path to the Excluded settings file and
''' SelectedExclusions, and removes every result with that path; with /r/a listed twice, only /r/b
''' is left. Exclude Selected stores the paths at indexes 0 and 2, in that order, and drops all of
''' their results. Exclude Edited opens EDITEDDLG already holding the selected path. On OK it stores
''' the edited /r/a, removing both /r/a results but leaving the selected /r/a/deep. On Cancel it
''' stores and removes nothing.
''' </summary>
Public Class ExcludeTests

    Private Shared Function Exclusions() As String()
        Return SettingsMod.SelectedExclusions.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub ExcludeStoresThePathAndDropsEveryResultOfIt()
        Ui.Run(Sub()
                   Dim form As MAIN = Ui.Start()
                   Ui.AddResults(form, "/r/a", "/r/b", "/r/a")
                   Ui.SelectResults(form, 0)
                   form.ExcludeToolStripMenuItem.PerformClick()
                   Assert.Contains("/r/a", File.ReadAllText(SettingsMod.Settings_Excluded_FILEPATH))
                   Assert.Equal({"/r/a"}, Exclusions())
                   Assert.Equal({"/r/b"}, Ui.Listed(form))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExcludeSelectedStoresEachSelectedPath()
        Ui.Run(Sub()
                   Dim form As MAIN = Ui.Start()
                   Ui.AddResults(form, "/r/a", "/r/b", "/r/c", "/r/a")
                   Ui.SelectResults(form, 0, 2)
                   form.ExcludeSelectedToolStripMenuItem.PerformClick()
                   Assert.Equal({"/r/a", "/r/c"}, Exclusions())
                   Assert.Equal({"/r/b"}, Ui.Listed(form))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExcludeEditedStoresTheEditedPathOnOkAndNothingOnCancel()
        Ui.Run(Sub()
                   Dim form As MAIN = Ui.Start()
                   Ui.AddResults(form, "/r/a/deep", "/r/a", "/r/a")
                   Ui.SelectResults(form, 0)
                   Ui.Answer("OK", Sub(dialog)
                                       Dim edited As EDITEDDLG = CType(dialog, EDITEDDLG)
                                       Assert.Equal("/r/a/deep", edited.TextBox1.Text)
                                       edited.TextBox1.Text = "/r/a"
                                   End Sub)
                   form.ExcludeEditedToolStripMenuItem.PerformClick()
                   Assert.Equal({"/r/a"}, Exclusions())
                   Assert.Equal({"/r/a/deep"}, Ui.Listed(form))
                   Ui.SelectResults(form, 0)
                   Ui.Answer("Cancel")
                   form.ExcludeEditedToolStripMenuItem.PerformClick()
                   Assert.Equal({"/r/a"}, Exclusions())
                   Assert.Equal({"/r/a/deep"}, Ui.Listed(form))
               End Sub)
    End Sub

End Class
