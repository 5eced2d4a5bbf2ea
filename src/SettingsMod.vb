' Keeps three pipe-separated text files of ignored file names, excluded folders and scan locations
' in a folder beside the executable. Each file is mirrored in a shared StringCollection.
' LoadAllSettings has to run first so the folder and files exist. After that the loaders read each
' file into its collection, trimming entries and skipping blanks and repeats. The savers either
' rewrite a whole file from a list box, or append one exclusion and reload it.
Option Compare Text
Imports System.IO
Imports System.Runtime.InteropServices
Module SettingsMod

    Public Enum SettingsFile
        Ignored = 0
        Excluded = 1
        ScanLocs = 2
    End Enum

    ''' <summary>
    ''' The settings folder sits inside the application's own directory, so every settings path
    ''' below is built from it.
    ''' </summary>
    Public Settings_FOLDERPATH As String = FileIO.FileSystem.CombinePath(My.Application.Info.DirectoryPath, "Fast Empty Folder Finder")
    Public Settings_Ignored_FILEPATH As String = FileIO.FileSystem.CombinePath(Settings_FOLDERPATH, "Ignored.ini")
    Public Settings_Excluded_FILEPATH As String = FileIO.FileSystem.CombinePath(Settings_FOLDERPATH, "Excluded.ini")
    Public Settings_ScanLocs_FILEPATH As String = FileIO.FileSystem.CombinePath(Settings_FOLDERPATH, "ScanLocations.ini")


    ''' <summary>
    ''' Filled only by the loaders below; entries are trimmed and Contains matches exact text, so
    ''' SelectedExclusions must hold full folder paths and SelectedIgnored bare file names to be
    ''' found by the scan.
    ''' </summary>
    Public SelectedScanLocations As New Specialized.StringCollection
    Public SelectedExclusions As New Specialized.StringCollection
    Public SelectedIgnored As New Specialized.StringCollection

#Region "SETTINGS - LOADERS"

    ''' <summary>
    ''' Blocks the calling thread, here the UI thread, for the given milliseconds.
    ''' </summary>
    Private Sub Sleep(ByVal dwMilliseconds As Integer)
        Threading.Thread.Sleep(dwMilliseconds)
    End Sub

    ''' <summary>
    ''' None of these loaders creates a missing file, so LoadAllSettings must have run first; an
    ''' exclusions read failure is retried before it is raised, while the other two raise at once.
    ''' </summary>
    Public Sub SettingsLoadDefaultsForAll()

        'LOAD SETTINGS IF THERE ARE ANY
        LoadSelectedExclusions()

        LoadSelectedIgnored()

        LoadSelectedScanLocations()

    End Sub

    ''' <summary>
    ''' Returns True in every path that finishes.
    ''' </summary>
    Public Function LoadAllSettings() As Boolean

        'creates files in settings folder on startup or when files dont exist from somehow being deleted.

        Dim StringsToCheck() As String = {Settings_Ignored_FILEPATH, _
                                         Settings_Excluded_FILEPATH, _
                                          Settings_ScanLocs_FILEPATH}

' Target of the jump taken when a file is still not seen after creation; the folder check is
' repeated too, in case the folder itself went missing.
LOOPAGAIN:

        If Not FileIO.FileSystem.DirectoryExists(Settings_FOLDERPATH) Then

            Directory.CreateDirectory(Settings_FOLDERPATH)
            My.Application.DoEvents()

        End If

        My.Application.DoEvents()

        For Each ThingToCheck As String In StringsToCheck

            If FileIO.FileSystem.FileExists(ThingToCheck) Then
                'existing file, do nothing
            Else

                ' Disposing the stream closes the new empty file at once, so later reads and
                ' writes can open it.
                File.Create(ThingToCheck).Dispose()

            End If

            If File.Exists(ThingToCheck) Then
                My.Application.DoEvents()
            Else
                GoTo LOOPAGAIN

            End If
            My.Application.DoEvents()
        Next
        My.Application.DoEvents()
        Sleep(100)
        Return True
    End Function


    Public Sub LoadSelectedExclusions()
        'load the exclusions
        Dim Tries As Integer = 0

TryAgain:

        ' Cleared inside the retry so a failed partial read leaves no stale entries. A failed read
        ' is tried three times in all and then raised to the caller.
        SelectedExclusions.Clear()

        Try
            'Scan folders to prevent search
            For Each exclusion As String In Split(My.Computer.FileSystem.ReadAllText(Settings_Excluded_FILEPATH), "|")
                ' Entries are trimmed before use, so text such as "C:\a| C:\b||" yields just
                ' "C:\a" and "C:\b".
                If Trim(exclusion).Length > 0 Then
                    If SelectedExclusions.Contains(Trim(exclusion)) Then
                        'do nothing
                    Else
                        SelectedExclusions.Add(Trim(exclusion))
                    End If
                End If
            Next
            My.Application.DoEvents()

        Catch ex As Exception
            Tries += 1
            If Tries < 3 Then GoTo TryAgain
            Throw
        End Try


    End Sub

    Public Sub LoadSelectedIgnored()
        'load the ignorelist        
        SelectedIgnored.Clear()

        For Each ignore As String In Split(My.Computer.FileSystem.ReadAllText(Settings_Ignored_FILEPATH), "|")
            If Trim(ignore).Length > 0 Then
                If SelectedIgnored.Contains(Trim(ignore)) Then
                    'do nothing
                Else
                    SelectedIgnored.Add(Trim(ignore))
                    My.Application.DoEvents()
                End If
            End If

        Next
        My.Application.DoEvents()
    End Sub


    Public Sub LoadSelectedScanLocations()
        'load the scan locations        
        SelectedScanLocations.Clear()

        For Each scanlocation As String In Split(My.Computer.FileSystem.ReadAllText(Settings_ScanLocs_FILEPATH), "|")
            If Trim(scanlocation).Length > 0 Then
                ' Locations no longer on disk are left out of the collection, but the file itself
                ' is not rewritten.
                If My.Computer.FileSystem.DirectoryExists(Trim(scanlocation)) Then
                    If SelectedScanLocations.Contains(Trim(scanlocation)) Then
                        'do nothing
                    Else
                        SelectedScanLocations.Add(Trim(scanlocation))
                    End If
                    My.Application.DoEvents()
                End If
            End If
            My.Application.DoEvents()

        Next
        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns the raw text with its pipes, which StartScan splits and trims itself, so missing
    ''' folders are skipped there instead of here.
    ''' </summary>
    Public Function LoadSelectedScanLocationsSTRING() As String
        'load the scan locations        
        Return My.Computer.FileSystem.ReadAllText(Settings_ScanLocs_FILEPATH)
    End Function

#End Region
#Region "SETTINGS - SAVERS"
    ''' <summary>
    ''' Replaces the whole chosen file with the list box contents and always returns True.
    ''' </summary>
    Public Function SaveListBoxOfItemsAs(ByVal SELFL As SettingsFile, ByVal LBX As ListBox) As Boolean 'ADDLIST ITEM SELECTION TO STG

        'SAVE SETTINGS//SAVE ON EXIT

        Dim OutputString2 As String = ""

        Dim Path2Save As String = ""
        Select Case SELFL
            Case SettingsFile.ScanLocs
                Path2Save = Settings_ScanLocs_FILEPATH
            Case SettingsFile.Ignored
                Path2Save = Settings_Ignored_FILEPATH
            Case SettingsFile.Excluded
                Path2Save = Settings_Excluded_FILEPATH
        End Select

        ' Items are written as C:\a|C:\b| (an empty list as an empty file) and the loaders drop the
        ' empty trailing piece.
        For Each item As String In LBX.Items
            OutputString2 += item & "|"
        Next
        My.Application.DoEvents()
        My.Computer.FileSystem.WriteAllText(Path2Save, OutputString2, False)

        My.Application.DoEvents()
        Return True
    End Function
    ''' <summary>
    ''' The leading pipe keeps the new path apart from the last entry whether or not the file ends
    ''' in one; "C:\a|" becomes "C:\a||C:\b", and the loader drops the empty piece.
    ''' </summary>
    Public Sub AppendExcludedItem(ByVal InputToAppendToExclusion As String)
        My.Computer.FileSystem.WriteAllText(Settings_Excluded_FILEPATH, "|" & InputToAppendToExclusion, True)
        My.Application.DoEvents()
        ' Reloading keeps SelectedExclusions in step with the file, so the next scan skips the new
        ' folder.
        LoadSelectedExclusions()
        My.Application.DoEvents()
    End Sub
#End Region
End Module
