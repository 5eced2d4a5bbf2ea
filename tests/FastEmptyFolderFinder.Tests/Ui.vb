Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one thread, as the program runs on its one UI thread: the default form
''' instances in My.Forms belong to the thread that made them. Dialogs are answered by clicking
''' their buttons, as a user would.
''' </summary>
Friend Module Ui

    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly Answers As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    Private ReadOnly Closing As New HashSet(Of Form)
    Private Worker As Thread
    Private FillFailure As Exception
    Private WithEvents AnswerTimer As Windows.Forms.Timer

    ''' <summary>Every dialog answered so far, with the text it showed.</summary>
    Public Answered As New List(Of String)

    Public Sub Run(ByVal steps As Action)
        If Worker Is Nothing Then
            Worker = New Thread(Sub()
                                    For Each item As Action In Work.GetConsumingEnumerable()
                                        item()
                                    Next
                                End Sub)
            Worker.IsBackground = True
            Worker.SetApartmentState(ApartmentState.STA)
            Worker.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Try
                         Answers.Clear()
                         Answered.Clear()
                         FillFailure = Nothing
                         steps()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        Assert.True(done.Wait(120000), "the test did not finish: a dialog was left open; answered: " & String.Join(" / ", Answered) & "; open: " & String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Name & If(f.Modal, " (modal)", ""))))
        If failure Is Nothing Then failure = FillFailure
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Answers the next dialog that opens: fill, if given, acts on it first, then the button
    ''' with this text is clicked.
    ''' </summary>
    Public Sub Answer(ByVal button As String, Optional ByVal fill As Action(Of Form) = Nothing)
        Answers.Enqueue(New KeyValuePair(Of String, Action(Of Form))(button, fill))
        If AnswerTimer Is Nothing Then AnswerTimer = New Windows.Forms.Timer With {.Interval = 100}
        AnswerTimer.Start()
    End Sub

    Private Sub AnswerTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles AnswerTimer.Tick
        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If dialog.Modal AndAlso dialog.Visible AndAlso Not Closing.Contains(dialog) AndAlso Answers.Count > 0 Then
                Dim next_ = Answers.Dequeue()
                If Answers.Count = 0 Then AnswerTimer.Stop()
                ' Mono's message box draws its text itself and keeps it in this field.
                Dim message As Reflection.FieldInfo = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Answered.Add(dialog.Name & ":" & If(message Is Nothing, "", message.GetValue(dialog)) & "|" & String.Join("|", AllControls(dialog).Select(Function(c) c.Text)))
                Try
                    If next_.Value IsNot Nothing Then next_.Value.Invoke(dialog)
                Catch ex As Exception
                    ' Fails the test once the dialog is closed, which it still must be.
                    FillFailure = ex
                End Try
                ' Until it hides, the dialog clicked here is not answered again; shown again, it is.
                Closing.Add(dialog)
                AddHandler dialog.VisibleChanged, Sub() Closing.Remove(dialog)
                AllControls(dialog).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = next_.Key).PerformClick()
                Exit For
            End If
        Next
    End Sub

    Private Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>Lets the program's messages and timers run until done is true.</summary>
    Public Sub WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim deadline As Date = Now.AddSeconds(seconds)
        While Not done() AndAlso Now < deadline
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Assert.True(done(), "timed out")
    End Sub

    ''' <summary>
    ''' Starts the program afresh, as its start does: a new MAIN shown, which loads the settings.
    ''' The settings folder is removed first, or filled with the given Ignored, Excluded and
    ''' ScanLocations text.
    ''' </summary>
    Public Function Start(Optional ByVal ignored As String = Nothing, Optional ByVal excluded As String = "", Optional ByVal scanLocations As String = "") As MAIN
        If Directory.Exists(SettingsMod.Settings_FOLDERPATH) Then Directory.Delete(SettingsMod.Settings_FOLDERPATH, True)
        If ignored IsNot Nothing Then
            Directory.CreateDirectory(SettingsMod.Settings_FOLDERPATH)
            File.WriteAllText(SettingsMod.Settings_Ignored_FILEPATH, ignored)
            File.WriteAllText(SettingsMod.Settings_Excluded_FILEPATH, excluded)
            File.WriteAllText(SettingsMod.Settings_ScanLocs_FILEPATH, scanLocations)
        End If
        Return Restart()
    End Function

    ''' <summary>Starts the program again with the settings it saved.</summary>
    Public Function Restart() As MAIN
        Global.Fast_Empty_Folder_Finder.My.MyProject.Forms.MAIN = Nothing
        Globals.GlobalCancelScan = False
        Global.Fast_Empty_Folder_Finder.My.MyProject.Forms.MAIN.Show()
        Return Global.Fast_Empty_Folder_Finder.My.MyProject.Forms.MAIN
    End Function

    ''' <summary>Puts results in the list as a scan does, each item's Tag and Text its path.</summary>
    Public Sub AddResults(ByVal form As MAIN, ByVal ParamArray paths() As String)
        For Each folder As String In paths
            form.ListView1.Items.Add(New ListViewItem(folder) With {.Tag = folder})
        Next
    End Sub

    ''' <summary>Selects the results at these indexes, as clicks in the list do.</summary>
    Public Sub SelectResults(ByVal form As MAIN, ByVal ParamArray indexes() As Integer)
        form.ListView1.SelectedItems.Clear()
        For Each index As Integer In indexes
            form.ListView1.Items(index).Selected = True
        Next
    End Sub

    ''' <summary>A new temporary folder holding the given relative folders and files.</summary>
    Public Function MakeTree(ByVal ParamArray entries() As String) As String
        Dim root As String = Path.Combine(Path.GetTempPath(), "feff-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(root)
        For Each entry As String In entries
            If entry.EndsWith("/") Then
                Directory.CreateDirectory(Path.Combine(root, entry))
            Else
                Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(root, entry)))
                File.WriteAllText(Path.Combine(root, entry), "x")
            End If
        Next
        Return root
    End Function

    ''' <summary>Waits for Timer1 to check the gathered folders and bring the post-scan toolbar; returns the results.</summary>
    Public Function Results(ByVal form As MAIN) As String()
        WaitFor(Function() form.Button_NewScan.Visible)
        Return Listed(form)
    End Function

    Public Function Listed(ByVal form As MAIN) As String()
        Return form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Tag.ToString()).OrderBy(Function(p) p).ToArray()
    End Function

End Module
