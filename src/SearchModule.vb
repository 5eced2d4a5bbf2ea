Module SearchModule
    Private SearchIsRunning As Boolean = False
    ''' <summary>
    ''' Tick deadline shared with CheckFolder. A check at tick 10000 sets it to 10250, so UI
    ''' refreshes come at most about four times a second.
    ''' </summary>
    Private TimerBlast As Long = 0 'run events periodically so the program doesn't seem locked up during a scan
    Public TotalFoldersLookedAt As Long = 0
    Dim TotalFolderCollection As New System.Collections.Specialized.StringCollection
    Private TTLFLDRS As New Queue()

    Private TmpWaitingToList As New Queue()
    Private UniversalTimerJump As Integer = 250
    Public Sub StartScan(ByVal InputtedScanPath As String)

        ' The whole input, separators included, is compared, so this only stops a single-path
        ' input that exactly matches an exclusion.
        If SettingsMod.SelectedExclusions.Contains(InputtedScanPath) Then Exit Sub 'FOLDER TO SCAN IS MARKED AS AN EXCLUDED ITEM, EXIT SEARCHPROCESS

        'reset toolstrip text and values
        MAIN.Visible = True
        MAIN.ToolStripProgressBar1.Style = ProgressBarStyle.Marquee

        ToggleButtonStatus(False)

        My.Application.DoEvents()

        For Each path As String In Split(InputtedScanPath, "|", -1, CompareMethod.Text) 'get each path from input, seperated by |

            If GlobalCancelScan = False Then
                If My.Computer.FileSystem.DirectoryExists(Trim(path)) Then

                    Try
                        Dim di As New System.IO.DirectoryInfo(path)
                        Dim DirectoryList() As System.IO.DirectoryInfo = di.GetDirectories 'get folder objects for each dir in scan location
                        My.Application.DoEvents()
                        WorkWithDirectory(di)
                    Catch ex As Exception
                    End Try
                End If
                My.Application.DoEvents()
            Else 'reset scan
                ' The flag is cleared here, so the folders gathered so far are still checked, and
                ' no later path is scanned.
                GlobalCancelScan = False
                Exit For

            End If

        Next


        My.Application.DoEvents() 'allow other processes to run, like cancel button
    End Sub
    Public Sub WorkWithDirectory(ByVal aDir As System.IO.DirectoryInfo)
        TotalFoldersLookedAt += 1 'add total folders looked at
        MAIN.ToolStripProgressBar1.Enabled = True
        If MAIN.Timer1.Enabled = True Then 'STOP THE UPDATE SCREEN TIMER
            MAIN.Timer1.Enabled = False
        End If
        If TimerBlast < My.Computer.Clock.TickCount Then
            TimerBlast = My.Computer.Clock.TickCount + UniversalTimerJump
            'UPDATE TOTO FOLDERS INFO WHILE WAITING FOR EMPTY FOLDERS TO LOAD
            MAIN.ToolStripStatusLabel1.Text = FormatNumber(TotalFoldersLookedAt, 0, TriState.False, TriState.True) & " folders found..."
            My.Application.DoEvents()
        End If
        My.Application.DoEvents()
        ' Queued before its subfolders are visited, so every parent precedes its children in
        ' TTLFLDRS. Scan roots are queued too and can be listed.
        TTLFLDRS.Enqueue(aDir.FullName) 'put the current folder in the list of all folders, even though its possibly going to be marked empty if the next steps don't show contents
        If GlobalCancelScan = False Then 'rreset scan
            ' If this throws, for example on access denied, the folder is already queued and the
            ' exception goes to the caller's Catch, so later siblings are still scanned.
            For Each folder As System.IO.DirectoryInfo In aDir.GetDirectories
                Try
                    ' Skipped by name at any depth, so no folder with either name, nor anything
                    ' inside it, is counted or checked.
                    If folder.Name = "System Volume Information" OrElse folder.Name = "Temp" Then
                    Else
                        ' Exact full-path match; an excluded folder's whole subtree is skipped.
                        If SettingsMod.SelectedExclusions.Contains(folder.FullName) Then
                            'skip, excluded folder
                        Else
                            WorkWithDirectory(folder)
                            My.Application.DoEvents()
                        End If
                    End If
                Catch ex As Exception
                    'problems, non access etc, folder in folder
                End Try
                My.Application.DoEvents()
            Next
        End If
        My.Application.DoEvents()
        MAIN.Timer1.Enabled = True
        My.Application.DoEvents()
    End Sub
    Public Sub ProcessFolderList()

        ' Painting stays suspended until EndUpdate at the end, so rows added during the check loop
        ' appear only when it finishes.
        MAIN.ListView1.BeginUpdate() 'START PAINT CYCLE OF LV
        MAIN.Label3.Visible = True
        My.Application.DoEvents()

        MAIN.Timer1.Enabled = False

        'PUT ALL NON PROCESSED ITEMS FROM PARTIAL PREVIEW IN LV (IF ANY)
        If TmpWaitingToList.Count <> 0 Then
            Dim LVITEM As ListViewItem
            While TmpWaitingToList.Count <> 0
                Dim stuff As String = TmpWaitingToList.Dequeue.ToString 'STRING OF DATA BEING PROCESSED FROM THE WAITLIST
                LVITEM = New ListViewItem
                LVITEM.Tag = stuff
                LVITEM.Text = stuff 'ADD ITEM TO LV-COLLECTION
                MAIN.ListView1.Items.Add(LVITEM) 'ADD ITEM TO LV
            End While
        End If

        ' This local hides the module-level TimerBlast and starts at 0; CheckFolder keeps using
        ' the module field.
        Dim TimerBlast As Long = 0
        Dim TotalCount As Long = TTLFLDRS.Count
        Dim Count As Long = 0

        Dim InputtedPath As String = ""
        Dim PathProcessTF As Boolean = Nothing

        'VERIFY IF EVERY FOLDER IN THE LIST IS EMPTY
        MAIN.ToolStripProgressBar1.Maximum = TotalCount + 1

        MAIN.ToolStripProgressBar1.Style = ProgressBarStyle.Continuous

        My.Application.DoEvents()

        While TTLFLDRS.Count <> 0 'WHILE THERE ARE TTL FOLDERS LEFT
            If GlobalCancelScan = True Then Exit While 'reset scan
            ' GET NEXT ITEM

            PathProcessTF = False 'SET TO FALSE SO THAT NEXT ITEM WILL BE PROCESSED
            Count += 1
            InputtedPath = TTLFLDRS.Dequeue


            If TimerBlast < My.Computer.Clock.TickCount Then
                'UPDATE TOTO FOLDERS INFO WHILE WAITING FOR EMPTY FOLDERS TO LOAD
                TimerBlast = My.Computer.Clock.TickCount + UniversalTimerJump
                MAIN.ToolStripStatusLabel1.Text = "Processing item " & FormatNumber(Count, 0, TriState.False, TriState.True) & " of " & FormatNumber(TotalCount, 0, TriState.False, TriState.True)
                MAIN.ToolStripProgressBar1.Value = Count
            End If

            If PathProcessTF = True Then
                'DO NOTHING
            Else
                Dim di As New System.IO.DirectoryInfo(InputtedPath)
                CheckFolder(di)

            End If

            'END OF SINGLE FOLDER CHECK

        End While
        TTLFLDRS.Clear() 'A CANCELLED SCAN LEAVES FOLDERS HERE THAT THE NEXT SCAN MUST NOT LIST

        MAIN.ToolStripProgressBar1.Value = MAIN.ToolStripProgressBar1.Maximum

        ToggleButtonStatus(True)

        'CLEAN UP
        With MAIN.ToolStripStatusLabel1
            If MAIN.ListView1.Items.Count > 0 Then
                .Text = "Finished! " & FormatNumber(MAIN.ListView1.Items.Count, 0, TriState.False, TriState.True) & " empty folders found!"
            Else
                .Text = "Finished! No empty folders found!"
            End If
        End With

        MAIN.TogglePreAndPostScan(False)

        My.Application.DoEvents()

        MAIN.Label3.Visible = False

        My.Application.DoEvents()

        MAIN.ListView1.EndUpdate() 'END PAINT CYCLE OF LV
    End Sub
    ''' <summary>
    ''' False sets the scanning state, True restores the idle controls.
    ''' </summary>
    Public Sub ToggleButtonStatus(ByVal ScanOn As Boolean)
        MAIN.ToolStripProgressBar1.Visible = Not ScanOn
        MAIN.Button_CancelScan.Visible = Not ScanOn
        MAIN.ToolStripButton6.Enabled = ScanOn

        MAIN.Button_ScanNow.Visible = ScanOn
        MAIN.Button_DeleteChecked.Enabled = ScanOn
        MAIN.Button_OptionDropdown.Enabled = ScanOn
        MAIN.Button_ChooseLocations.Enabled = ScanOn
        MAIN.ToolStrip1.PerformLayout() 'UNDER MONO A NEWLY SHOWN ITEM IS NOT PLACED UNTIL THE NEXT LAYOUT, SO CANCEL SCAN COULD NOT BE CLICKED


    End Sub

    ''' <summary>
    ''' Always returns True; any error while reading the folder is swallowed and the folder is not
    ''' listed.
    ''' </summary>
    Public Function CheckFolder(ByVal aDir As System.IO.DirectoryInfo, Optional ByVal VLU As Boolean = False, Optional ByVal DisableTimer As Boolean = False) As Boolean

        Try

            Dim currentdirfiles As Long = 0
            Dim currentsubfldrs As Long = 0

            For Each file As System.IO.FileInfo In aDir.GetFiles

                ' Matched on file name only, against the whole ignore list. A folder holding
                ' nothing but ignored files still counts as empty.
                If SettingsMod.SelectedIgnored.Contains(file.Name) Then
                    'empty when all files in this filelist are in the ignore list!
                Else
                    'file is not in the ignored list, so we can't say folder is empty
                    currentdirfiles += 1 'folder not empty
                    Exit For
                End If
            Next

            ' Any subfolder, even an empty or excluded one, keeps this folder off the list.
            ' Example: if A holds only an empty B, only B is listed.
            For Each folder As System.IO.DirectoryInfo In aDir.GetDirectories("*", IO.SearchOption.TopDirectoryOnly)
                currentsubfldrs += 1
                Exit For
            Next
            If currentdirfiles = 0 AndAlso currentsubfldrs = 0 Then
                'only put the folder in here if there are no subfolders or noticed files not ignored
                TmpWaitingToList.Enqueue(aDir.FullName) 'PROCESS IN LV UPON FLUSH
            End If

            ' True whenever a folder is waiting, so each empty folder is listed on the same call;
            ' the tick check only adds a DoEvents.
            Dim FlushWaitingList As Boolean = TmpWaitingToList.Count <> 0
            If TimerBlast < My.Computer.Clock.TickCount Then
                TimerBlast = My.Computer.Clock.TickCount + UniversalTimerJump
                'UPDATE TOTO FOLDERS INFO WHILE WAITING FOR EMPTY FOLDERS TO LOAD
                My.Application.DoEvents()
                FlushWaitingList = True
            End If

            If FlushWaitingList Then
                'PUT IN LISTVIEW the folders that are waiting to be dropped into the lv
                While TmpWaitingToList.Count <> 0
                    'dequeue and drop in lv
                    Dim stuff As String = TmpWaitingToList.Dequeue.ToString 'STRING OF DATA BEING

                    Dim lvitem As New ListViewItem
                    lvitem.Tag = stuff
                    lvitem.Text = stuff 'ADD ITEM TO LV-COLLECTION
                    lvitem.ImageKey = "folder"
                    lvitem.Checked = VLU
                    MAIN.ListView1.Items.Add(lvitem) 'ADD ITEM TO LV
                End While
                MAIN.ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            End If


            My.Application.DoEvents()
        Catch ex As Exception
        End Try
        Return True
    End Function


End Module
