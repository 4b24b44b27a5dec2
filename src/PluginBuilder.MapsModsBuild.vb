Option Explicit On

Imports System.IO


Partial Public Class PluginBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets the user pick a map file under the game's Maps folder on the current drive, asks for an
    ''' optional URL and appends a row of map name and URL to MapsList. Nothing is written to disk
    ''' here; that happens in the maps save handler.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        'Create Maps file
        Dim DriveLetter As String = CurDir()
        Dim MapFile, SavedDir, navDir As String
        ' The working directory is restored from this at the end, because the file dialog can
        ' change it.
        SavedDir = CurDir() 'Save initial directory for return
        ' Keeps the first two characters of the working directory, e.g. "C:" from "C:\Tools", so
        ' game paths are built on whichever drive the tool runs from.
        DriveLetter = Mid(DriveLetter, 1, 2)
        'GamePath
        navDir = DriveLetter & "\Program Files\Close Combat\Close Combat III\Maps\"
        OpenFileDialog1.Filter = "CC Maps (*.bgm)|*.bgm"
        ' Cleared so that a cancelled dialog yields an empty name rather than the previous pick.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = navDir
        ' The result of ShowDialog is not used. A cancelled dialog leaves FileName empty, which
        ' the next check treats as no selection.
        OpenFileDialog1.ShowDialog()
        MapFile = OpenFileDialog1.FileName
        If MapFile <> "" And Not LiesIn(MapFile, navDir) Then
            ' Maps are taken from the game's Maps folder, on which the cut below relies.
            MsgBox("Only maps in " & navDir & " can be added.")
        ElseIf MapFile <> "" Then
            Dim fllength As Integer
            'Find File Length
            Dim orgpath As String = MapFile.Remove(0, 46)
            ' fllength starts at the length, and the loop steps back one character at a time (Mid
            ' is 1-based) until it lands on a backslash. For example, with "x\Beach.bgm" (11
            ' characters) it stops at position 2. The platform's separator ends it too, as in the
            ' install add.
            fllength = orgpath.Length
            Dim newchar As String = ""
            'Find Begining of File Name This Time
            While newchar <> "\" And newchar <> Path.DirectorySeparatorChar
                fllength -= 1
                newchar = Mid(orgpath, fllength, 1)
            End While
            ' Takes the text after that backslash minus its last four characters, the ".bgm"
            ' extension the filter requires. With the example above, Mid(orgpath, 3, 11 - 2 - 4)
            ' gives "Beach".
            Dim nm As String = Mid(orgpath, fllength + 1, orgpath.Length - fllength - 4)
            Dim URLText, Caption, URLQuestion As String
            URLQuestion = "Add a URL for " & nm & " Now?"
            Caption = "Project " & NameBox.Text
            ' InputBox returns an empty string both on cancel and on blank entry, so either case
            ' stores the "<NoURL>" marker.
            URLText = InputBox(URLQuestion, Caption)

            With MapsList
                ' Set the initial column widths.
                MapsList.Columns(0).Width = 50
                MapsList.Columns(1).Width = 100
                Dim lvwtext As ListViewItem = New ListViewItem(nm)
                ' The "<NoURL>" marker keeps column 1 non-empty, which the save handler reads for
                ' every row.
                If URLText <> "" Then
                    lvwtext.SubItems.Add(URLText)
                Else
                    lvwtext.SubItems.Add("<NoURL>")
                End If
                'Add a ListView Item
                .Items.AddRange(New ListViewItem() {lvwtext})
            End With

            'Get File Name and add name to mapslist
        Else
            'Do Nothing
        End If
        'Return to initial dir!
        My.Computer.FileSystem.CurrentDirectory = SavedDir
    End Sub

    ''' <summary>
    ''' Rewrites the project's MAPS.INI from MapsList. The template mod.txt is copied in place of
    ''' the old file, then each row is appended as a name line followed by a URL line, the layout
    ''' the build step reads back in pairs.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        'Open all the files and create a text file for each
        Dim DriveLetter As String = CurDir()
        DriveLetter = Mid(DriveLetter, 1, 2)
        ' Builder directory on the same drive as the working directory. Project settings files sit
        ' directly in it, and each project has a subfolder of the same name.
        Dim CloseCombatPath As String = DriveLetter & "\Program Files\Close Combat"
        Dim filepath As String = CloseCombatPath & "\ModSwapBuilder\"
        'Write in maps to maps file
        If (MapsList.Items.Count <> 0) Then 'count is not equal to 0
            ' The project settings file must exist. Otherwise the save is refused with a message
            ' and MAPS.INI is left as it was.
            If My.Computer.FileSystem.FileExists(filepath & ProjectNameLabel.Text & ".ini") = True Then
                'Overwrite File?
                Dim response As MsgBoxResult
                Dim message, title As String
                message = "Confirm overwrite?"
                Dim buttons As MsgBoxStyle = MsgBoxStyle.YesNo
                title = "Project " & NameBox.Text
                response = MsgBox(message, buttons, title)
                If response = MsgBoxResult.Yes Then    ' User chose Yes.
                    'Yes - save and overwrite file
                    My.Computer.FileSystem.DeleteFile(filepath & "\" & ProjectNameLabel.Text & "\MAPS.INI")
                    ' The order matters: the old file is removed first because CopyFile without
                    ' its overwrite argument fails on an existing target.
                    My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectNameLabel.Text & "\MAPS.INI")
                    Dim lvC As ListView = MapsList
                    Dim ctr, k As Integer
                    ' ctr is read once, and the list is not changed inside the loop.
                    ctr = lvC.Items.Count
                    For k = 0 To ctr - 1
                        Dim lvC2 As ListViewItem = lvC.Items(k)
                        ' WriteAllText with append True adds to the end, so rows land in list
                        ' order. For example, the row ("Beach", "<NoURL>") adds the lines "Beach"
                        ' and "<NoURL>".
                        My.Computer.FileSystem.WriteAllText(filepath & "\" & ProjectNameLabel.Text & "\MAPS.INI", lvC2.SubItems(0).Text & vbCrLf, True)
                        ' Both branches write column 1 as it stands, so the marker is kept in the
                        ' file and only the build step turns it into an empty value.
                        If lvC2.SubItems(1).Text = "<NoURL>" Then
                            My.Computer.FileSystem.WriteAllText(filepath & "\" & ProjectNameLabel.Text & "\MAPS.INI", "<NoURL>" & vbCrLf, True)
                        Else
                            My.Computer.FileSystem.WriteAllText(filepath & "\" & ProjectNameLabel.Text & "\MAPS.INI", lvC2.SubItems(1).Text & vbCrLf, True)
                        End If
                    Next k
                Else
                    'No- Do nothing
                End If
            Else
                MsgBox("This Project is corrupt.  Cannot update Project Folders!")
            End If
        Else
            ' With an empty list, the user may still reset MAPS.INI to the bare template.
            ' Answering No leaves the file untouched.
            Dim response As MsgBoxResult
            Dim message, title As String
            message = "You are going to save an empty List.  Continue?"
            Dim buttons As MsgBoxStyle = MsgBoxStyle.YesNo
            title = "Project " & NameBox.Text
            response = MsgBox(message, buttons, title)
            If response = MsgBoxResult.Yes Then
                ' This is the same reset as the overwrite path, but no rows are appended, so
                ' MAPS.INI holds only what mod.txt holds.
                My.Computer.FileSystem.DeleteFile(filepath & "\" & ProjectNameLabel.Text & "\MAPS.INI")
                My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectNameLabel.Text & "\MAPS.INI")

            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads the focused row into the edit boxes and enables Button1 and MapsPathBox so the entry
    ''' can be changed. FocusedItem is read rather than the click point, so the row shown is the one
    ''' holding focus after the click.
    ''' </summary>
    Private Sub MapsList_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MapsList.MouseClick
        Dim lv As ListView = MapsList
        Dim lvS As ListViewItem
        lvS = lv.FocusedItem
        MapsFileBox.Text = lvS.SubItems(0).Text
        MapsPathBox.Text = lvS.SubItems(1).Text
        Button1.Enabled = True
        MapsPathBox.Enabled = True
    End Sub

    ''' <summary>
    ''' Replaces the focused InstallList row with one built from InstallFileBox and InstallPathBox.
    ''' An empty file box, or no focused row (as after an open refills the list), makes the click
    ''' do nothing.
    ''' </summary>
    Private Sub InstallFileUpdateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallFileUpdateButton.Click
        If InstallFileBox.Text <> "" And InstallList.FocusedItem IsNot Nothing Then
            'Add to List
            Dim lvwtext As ListViewItem = New ListViewItem(InstallFileBox.Text)
            Dim lv As ListView = InstallList
            ' The old row is removed and the new one is added at the end, so an edited row moves
            ' to the bottom of the list.
            lv.FocusedItem.Remove()
            If InstallPathBox.Text <> "" Then
                lvwtext.SubItems.Add(InstallPathBox.Text)
            Else
                ' An empty path box stores the "<NoURL>" marker, matching the map and mod lists.
                lvwtext.SubItems.Add("<NoURL>")
            End If
            'Add a ListView Item
            lv.Items.AddRange(New ListViewItem() {lvwtext})
            ' The path box and this button are disabled after each update, so a row has to be
            ' clicked again before the next edit; else the row that took the focus is replaced.
            InstallPathBox.Enabled = False
            InstallFileUpdateButton.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Replaces the focused MapsList row with one built from MapsFileBox and MapsPathBox, as
    ''' InstallFileUpdateButton does for InstallList. An empty URL box stores the "<NoURL>" marker.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MapsFileBox.Text <> "" And MapsList.FocusedItem IsNot Nothing Then
            Dim lvwtext As ListViewItem = New ListViewItem(MapsFileBox.Text)
            Dim lv As ListView = MapsList
            lv.FocusedItem.Remove()
            If MapsPathBox.Text <> "" Then
                lvwtext.SubItems.Add(MapsPathBox.Text)
            Else
                lvwtext.SubItems.Add("<NoURL>")
            End If
            'Add a ListView Item
            lv.Items.AddRange(New ListViewItem() {lvwtext})
            MapsPathBox.Enabled = False
            Button1.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Adds a mod entry by typed name rather than by file pick. It asks for the name, then for an
    ''' optional URL, and appends the pair to ModsList. Cancelling the name prompt adds nothing and
    ''' skips the URL prompt.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        'This handles Required Mods!

        'Get File's Name from user input
        Dim FileName, Caption, Question As String
        Question = "Add a Mod Name"
        Caption = "Project " & NameBox.Text
        FileName = InputBox(Question, Caption)
        Dim URLQuestion, URLText As String

        If FileName <> "" Then
            URLQuestion = "Add a URL for the Mod?"
            Caption = "Project " & NameBox.Text
            URLText = InputBox(URLQuestion, Caption)
            With ModsList
                ' Set the initial column widths.
                ModsList.Columns(0).Width = 50
                ModsList.Columns(1).Width = 100
                Dim lvwtext As ListViewItem = New ListViewItem(FileName)
                ' A blank or cancelled URL prompt stores "<NoURL>", which the build step later
                ' writes as an empty value.
                If URLText <> "" Then
                    lvwtext.SubItems.Add(URLText)
                Else
                    lvwtext.SubItems.Add("<NoURL>")
                End If
                'Add a ListView Item
                .Items.AddRange(New ListViewItem() {lvwtext})
            End With
            'Get File Name and add name to modlist
        Else
            'Do Nothing
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the maps save handler for ModsList and MODS.INI: the same existence check,
    ''' confirmation, template reset and two-lines-per-row layout.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        'Open all the files and create a text file for each
        Dim DriveLetter As String = CurDir()
        DriveLetter = Mid(DriveLetter, 1, 2)
        Dim CloseCombatPath As String = DriveLetter & "\Program Files\Close Combat"
        Dim filepath As String = CloseCombatPath & "\ModSwapBuilder\"

        'Write in mods to mods file
        If (ModsList.Items.Count <> 0) Then 'count is not equal to 0
            ' The existence check uses the settings file named by ProjectNameLabel, while the rows
            ' go into MODS.INI inside that project's folder.
            If My.Computer.FileSystem.FileExists(filepath & ProjectNameLabel.Text & ".ini") = True Then
                'Overwrite File?
                Dim response As MsgBoxResult
                Dim message, title As String
                message = "Confirm overwrite?"
                Dim buttons As MsgBoxStyle = MsgBoxStyle.YesNo
                title = "Project " & NameBox.Text
                response = MsgBox(message, buttons, title)
                If response = MsgBoxResult.Yes Then    ' User chose Yes.
                    'Yes - save and overwrite file
                    My.Computer.FileSystem.DeleteFile(filepath & "\" & ProjectNameLabel.Text & "\MODS.INI")
                    My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectNameLabel.Text & "\MODS.INI")
                    Dim lvC As ListView = ModsList
                    Dim ctr, k As Integer
                    ctr = lvC.Items.Count
                    For k = 0 To ctr - 1
                        Dim lvC2 As ListViewItem = lvC.Items(k)
                        My.Computer.FileSystem.WriteAllText(filepath & "\" & ProjectNameLabel.Text & "\MODS.INI", lvC2.SubItems(0).Text & vbCrLf, True)
                        If lvC2.SubItems(1).Text = "<NoURL>" Then
                            My.Computer.FileSystem.WriteAllText(filepath & "\" & ProjectNameLabel.Text & "\MODS.INI", "<NoURL>" & vbCrLf, True)
                        Else
                            My.Computer.FileSystem.WriteAllText(filepath & "\" & ProjectNameLabel.Text & "\MODS.INI", lvC2.SubItems(1).Text & vbCrLf, True)
                        End If
                    Next k
                Else
                    'No- Do nothing
                End If
            Else
                MsgBox("This Project is corrupt.  Cannot update Project Folders!")
            End If
        Else
            Dim response As MsgBoxResult
            Dim message, title As String
            message = "You are going to save an empty List.  Continue?"
            Dim buttons As MsgBoxStyle = MsgBoxStyle.YesNo
            title = "Project " & NameBox.Text
            response = MsgBox(message, buttons, title)
            ' Yes resets MODS.INI to a plain copy of the template with no rows appended.
            If response = MsgBoxResult.Yes Then    ' User chose Yes.
                My.Computer.FileSystem.DeleteFile(filepath & "\" & ProjectNameLabel.Text & "\MODS.INI")
                My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectNameLabel.Text & "\MODS.INI")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads the focused row into the mods edit boxes and enables Button11 and ModsPathBox, as
    ''' MapsList_MouseClick does for the maps.
    ''' </summary>
    Private Sub ModsList_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ModsList.MouseClick
        Dim lv As ListView = ModsList
        Dim lvS As ListViewItem
        lvS = lv.FocusedItem
        ModsFileBox.Text = lvS.SubItems(0).Text
        ModsPathBox.Text = lvS.SubItems(1).Text
        Button11.Enabled = True
        ModsPathBox.Enabled = True
    End Sub

    ''' <summary>
    ''' Replaces the focused ModsList row with one built from ModsFileBox and ModsPathBox, as Button1
    ''' does for MapsList.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If ModsFileBox.Text <> "" And ModsList.FocusedItem IsNot Nothing Then
            Dim lvwtext As ListViewItem = New ListViewItem(ModsFileBox.Text)
            Dim lv As ListView = ModsList
            lv.FocusedItem.Remove()
            If ModsPathBox.Text <> "" Then
                lvwtext.SubItems.Add(ModsPathBox.Text)
            Else
                lvwtext.SubItems.Add("<NoURL>")
            End If
            'Add a ListView Item
            lv.Items.AddRange(New ListViewItem() {lvwtext})
            ModsPathBox.Enabled = False
            Button11.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Builds the package. It recreates the project's Plugin folder, writes MOD.INI section by
    ''' section from the project's GENERAL, EXCLUSIVE, INSTALL, HIDE, MAPS and MODS settings files,
    ''' and copies install files in from the game folder. Afterwards it optionally archives, exports
    ''' or opens the result.
    ''' </summary>
    Private Sub BuildProjectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuildProjectButton.Click, BuildButton.Click

        Dim NotepadCommand, ModIniPath As String
        'Create Mod.ini File in Plugin Folder
        'Copy all Files where Needed
        Dim DriveLetter As String = CurDir()
        DriveLetter = Mid(DriveLetter, 1, 2)
        Dim CloseCombatPath As String = DriveLetter & "\Program Files\Close Combat"
        Dim filepath As String = CloseCombatPath & "\ModSwapBuilder\"
        ' Game install folder on the current drive. Install entries name a subfolder of it, and
        ' files are copied from there.
        Dim gfilepath As String = DriveLetter & "\Program Files\Close Combat\Close Combat III\"
        Dim CurrentFileName, CurrentFileType As String
        'Make sure a Project has been loaded...
        If NameBox.Text <> "" Then
            'Make sure that the project files still exist
            If My.Computer.FileSystem.FileExists(filepath & ProjectNameLabel.Text & ".ini") = True Then
                ' Only a Yes runs the build. The archive, export and view options further down run
                ' either way and act on whatever the Plugin folder already holds.
                Dim response As MsgBoxResult
                Dim message, title As String
                message = "This will create your Plugin.  *** Have you Saved all Modules? ***"
                Dim buttons As MsgBoxStyle = MsgBoxStyle.YesNo
                title = "Project " & NameBox.Text
                response = MsgBox(message, buttons, title)
                If response = MsgBoxResult.Yes Then    ' User chose Yes.
                    'If Plugin Directory does not exist then create it
                    If My.Computer.FileSystem.DirectoryExists(filepath & NameBox.Text & "\Plugin") = False Then
                        My.Computer.FileSystem.CreateDirectory(filepath & NameBox.Text & "\Plugin")
                    Else
                        ' An existing Plugin folder is wiped, but ReadMe.txt and banner.bmp are
                        ' first parked in the project folder under a .$$$ extension. This lets
                        ' them survive the delete so they can be moved back afterwards.
                        If My.Computer.FileSystem.FileExists(filepath & NameBox.Text & "\Plugin\ReadMe.txt") = True Then
                            My.Computer.FileSystem.MoveFile(filepath & NameBox.Text & "\Plugin\ReadMe.txt", filepath & NameBox.Text & "\ReadMe.$$$")
                        End If
                        If My.Computer.FileSystem.FileExists(filepath & NameBox.Text & "\Plugin\banner.bmp") = True Then
                            My.Computer.FileSystem.MoveFile(filepath & NameBox.Text & "\Plugin\banner.bmp", filepath & NameBox.Text & "\banner.$$$")
                        End If
                        ' Removes everything else in Plugin, including install files copied by an
                        ' earlier build, so stale files do not carry over.
                        My.Computer.FileSystem.DeleteDirectory(filepath & NameBox.Text & "\Plugin", FileIO.DeleteDirectoryOption.DeleteAllContents)
                        My.Computer.FileSystem.CreateDirectory(filepath & NameBox.Text & "\Plugin")
                    End If
                    ' Provides MOD.INI from the template mod.txt. Its content is replaced by the
                    ' first write below.
                    If My.Computer.FileSystem.FileExists(filepath & NameBox.Text & "\Plugin\MOD.INI") = False Then
                        My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & NameBox.Text & "\Plugin\MOD.INI")
                    Else
                        My.Computer.FileSystem.DeleteFile(filepath & NameBox.Text & "\Plugin\MOD.INI")
                        My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & NameBox.Text & "\Plugin\MOD.INI")
                    End If

                    ' The parked files are restored only after the folder exists again, because
                    ' MoveFile needs the destination folder.
                    If My.Computer.FileSystem.FileExists(filepath & NameBox.Text & "\ReadMe.$$$") = True Then
                        'And Restore readme file
                        My.Computer.FileSystem.MoveFile(filepath & NameBox.Text & "\ReadMe.$$$", filepath & NameBox.Text & "\Plugin\ReadMe.txt")
                    End If
                    If My.Computer.FileSystem.FileExists(filepath & NameBox.Text & "\banner.$$$") = True Then
                        'Restore banner.bmp
                        My.Computer.FileSystem.MoveFile(filepath & NameBox.Text & "\banner.$$$", filepath & NameBox.Text & "\Plugin\banner.bmp")
                    End If
                    Dim fpath As String = filepath & NameBox.Text & "\GENERAL.INI"
                    Dim fs As System.IO.FileStream
                    Dim filep As System.IO.StreamReader
                    ' GENERAL.INI is read as three lines in a fixed order: name, description, then
                    ' required game version.
                    fs = New FileStream(fpath, FileMode.Open, FileAccess.Read)
                    filep = New StreamReader(fs)
                    ' Append False here truncates MOD.INI, so the descriptor always starts with
                    ' the [General] section. Every later write appends.
                    My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", "[General]" & vbCrLf, False)
                    'Get General Info
                    CurrentFileName = filep.ReadLine
                    ' A missing line makes ReadLine return Nothing, which concatenates as an empty
                    ' value, e.g. "Name=".
                    My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", "Name=" & CurrentFileName & vbCrLf, True)
                    CurrentFileName = filep.ReadLine
                    My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", "Description=" & CurrentFileName & vbCrLf, True)
                    CurrentFileName = filep.ReadLine
                    My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", "Game Version Required=" & CurrentFileName & vbCrLf, True)
                    ' A blank line separates each section from the next.
                    My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", vbCrLf, True)
                    filep.Close()
                    fs.Close()
                    Dim filepath2 As String = filepath & NameBox.Text & "\EXCLUSIVE.INI"
                    'GET ALL EXCLUSIVE MODS
                    Dim fs1 As System.IO.FileStream
                    Dim filep1 As System.IO.StreamReader
                    fs1 = New FileStream(filepath2, FileMode.Open, FileAccess.Read)
                    filep1 = New StreamReader(fs1)
                    My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", "[ExclusiveFiles]" & vbCrLf, True)
                    ' Copies each EXCLUSIVE.INI line as is until a blank line or end of file. At
                    ' end of file ReadLine returns Nothing, which compares equal to "" in VB
                    ' string comparison.
                    Do
                        CurrentFileName = filep1.ReadLine
                        If CurrentFileName = "" Then
                            Exit Do
                        End If
                        My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", CurrentFileName & vbCrLf, True)
                    Loop
                    My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", vbCrLf, True)
                    filep1.Close()
                    fs1.Close()

                    Dim filepath3 As String = filepath & NameBox.Text & "\INSTALL.INI"
                    'GET ALL INSTALL MODS
                    Dim fs2 As System.IO.FileStream
                    Dim filep2 As System.IO.StreamReader
                    fs2 = New FileStream(filepath3, FileMode.Open, FileAccess.Read)
                    filep2 = New StreamReader(fs2)
                    My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", "[InstallFiles]" & vbCrLf, True)
                    ' INSTALL.INI holds pairs of lines: a file name, then the game subfolder it
                    ' lives in.
                    Do
                        CurrentFileName = filep2.ReadLine
                        If CurrentFileName = "" Then
                            Exit Do
                        End If
                        CurrentFileType = filep2.ReadLine
                        My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", CurrentFileName & "=" & CurrentFileType & vbCrLf, True)
                        'Copy file
                        'Move file to plugin directory
                        If My.Computer.FileSystem.FileExists(filepath & "\" & NameBox.Text & "\Plugin\" & CurrentFileName) = True Then
                            ' An existing copy is deleted first because CopyFile will not
                            ' overwrite it. The source file must exist in the game folder for the
                            ' copy to succeed.
                            My.Computer.FileSystem.DeleteFile(filepath & "\" & NameBox.Text & "\Plugin\" & CurrentFileName)
                        End If
                        My.Computer.FileSystem.CopyFile(gfilepath & CurrentFileType & "\" & CurrentFileName, filepath & "\" & NameBox.Text & "\Plugin\" & CurrentFileName)
                    Loop
                    My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", vbCrLf, True)
                    filep2.Close()
                    fs2.Close()
                    Dim filepath4 As String = filepath & NameBox.Text & "\HIDE.INI"
                    'GET ALL HIDE MODS
                    Dim fs3 As System.IO.FileStream
                    Dim filep3 As System.IO.StreamReader
                    fs3 = New FileStream(filepath4, FileMode.Open, FileAccess.Read)
                    filep3 = New StreamReader(fs3)
                    My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", "[HideFiles]" & vbCrLf, True)
                    ' HIDE.INI uses the same name/value pairs as INSTALL.INI, but its entries are
                    ' only listed in MOD.INI; no files are copied.
                    Do
                        CurrentFileName = filep3.ReadLine
                        If CurrentFileName = "" Then
                            Exit Do
                        End If
                        CurrentFileType = filep3.ReadLine
                        My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", CurrentFileName & "=" & CurrentFileType & vbCrLf, True)
                    Loop
                    My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", vbCrLf, True)
                    filep3.Close()
                    fs3.Close()

                    Dim filepath5 As String = filepath & NameBox.Text & "\MAPS.INI"
                    'Get Required Maps
                    Dim fs4 As System.IO.FileStream
                    Dim filep4 As System.IO.StreamReader
                    fs4 = New FileStream(filepath5, FileMode.Open, FileAccess.Read)
                    filep4 = New StreamReader(fs4)
                    My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", "[RequiredMaps]" & vbCrLf, True)
                    Do
                        CurrentFileName = filep4.ReadLine
                        If CurrentFileName = "" Then
                            Exit Do
                        End If
                        CurrentFileType = filep4.ReadLine
                        ' The "<NoURL>" marker written by the maps save handler becomes an empty
                        ' value, so a map with no URL is written as "Beach=".
                        If CurrentFileType = "<NoURL>" Then
                            CurrentFileType = ""
                        End If
                        My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", CurrentFileName & "=" & CurrentFileType & vbCrLf, True)
                    Loop
                    My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", vbCrLf, True)
                    filep4.Close()
                    fs4.Close()

                    Dim filepath6 As String = filepath & NameBox.Text & "\MODS.INI"
                    'Get Required Mods
                    Dim fs5 As System.IO.FileStream
                    Dim filep5 As System.IO.StreamReader
                    fs5 = New FileStream(filepath6, FileMode.Open, FileAccess.Read)
                    filep5 = New StreamReader(fs5)
                    My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", "[RequiredMods]" & vbCrLf, True)
                    Do
                        CurrentFileName = filep5.ReadLine
                        If CurrentFileName = "" Then
                            Exit Do
                        End If
                        CurrentFileType = filep5.ReadLine
                        ' Applies the same marker handling to mods as to maps.
                        If CurrentFileType = "<NoURL>" Then
                            CurrentFileType = ""
                        End If
                        My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", CurrentFileName & "=" & CurrentFileType & vbCrLf, True)
                    Loop
                    My.Computer.FileSystem.WriteAllText(filepath & "\" & NameBox.Text & "\Plugin\MOD.INI", vbCrLf, True)
                    filep5.Close()
                    fs5.Close()

                    'All files are copied...  ;-)
                    MsgBox("Project Plugin Built!")
                Else
                    'Do Nothing
                End If
                ' Archive branch: removes any earlier .cc3 and .zip of the project name, then
                ' archives every file in Plugin into <project folder>\<name>. The Exit Sub that
                ' follows ends the handler, so export and viewing are skipped.
                If CreatePluginCheckBox.Checked = True Then
                    If My.Computer.FileSystem.FileExists(filepath & NameBox.Text & "\" & NameBox.Text & ".cc3") = True Then
                        My.Computer.FileSystem.DeleteFile(filepath & NameBox.Text & "\" & NameBox.Text & ".cc3")
                    End If
                    If My.Computer.FileSystem.FileExists(filepath & NameBox.Text & "\" & NameBox.Text & ".zip") = True Then
                        My.Computer.FileSystem.DeleteFile(filepath & NameBox.Text & "\" & NameBox.Text & ".zip")
                    End If
                    'Have winzip to compile shell create the plugin
                    Shell("""C:\Program Files\WinZip\wzzip.exe"" -a -en """ & filepath & NameBox.Text & "\" & NameBox.Text & """ """ & filepath & NameBox.Text & "\Plugin\*.*""", AppWinStyle.Hide)
                    ' Shell returns without waiting for the archiver (its Wait argument defaults
                    ' to False), so this message appears as soon as the process starts.
                    MsgBox("Archive (zip) file created!")
                    Exit Sub
                ElseIf ExportFilesCheckBox.Checked = True And ExportPathBox.Text <> "" Then
                    ' The export branch runs only when archiving is off and a destination is
                    ' given. GetFiles lists only the top level of Plugin.
                    Dim pluginFiles As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(filepath & NameBox.Text & "\Plugin")
                    Dim ntotal As Integer = pluginFiles.Count
                    Dim myfile As String
                    Dim sourcefile As String
                    'Debugging
                    MsgBox(ntotal)
                    ' intCount runs from 1 to ntotal and is shifted down by one for the zero-based
                    ' collection. An empty Plugin folder copies nothing.
                    For intCount As Integer = 1 To ntotal
                        myfile = pluginFiles.Item(intCount - 1)
                        sourcefile = Path.GetFileName(myfile)
                        ' Existing files at the destination are deleted first because CopyFile
                        ' does not overwrite.
                        If My.Computer.FileSystem.FileExists(ExportPathBox.Text & "\" & sourcefile) Then
                            My.Computer.FileSystem.DeleteFile(ExportPathBox.Text & "\" & sourcefile)
                        End If
                        My.Computer.FileSystem.CopyFile(filepath & NameBox.Text & "\Plugin\" & sourcefile, ExportPathBox.Text & "\" & sourcefile)
                    Next
                Else : MsgBox("No Files Exported.  No destination given")
                End If
                ' Opens MOD.INI in a text editor. This runs after the export or the no-export
                ' message, but never after archiving.
                If ViewMODCheckBox.Checked = True Then
                    ModIniPath = filepath & NameBox.Text & "\Plugin\MOD.INI"
                    'Name of Program to Run
                    NotepadCommand = "Notepad " & ModIniPath

                    ' Passing Wait as False lets the form keep running while the editor is open.
                    Shell(NotepadCommand, AppWinStyle.NormalFocus, False)
                End If
            Else
                MsgBox("This Project is corrupt.  Cannot update Project Folders!")
            End If
        Else
            MsgBox("No Project Loaded to Build...")

        End If

    End Sub

    ''' <summary>
    ''' The export folder can be typed or picked only while "Export Files to:" is ticked. A build that
    ''' archives ends before its export, so ticking it unticks "Create Plugin (ZIP)".
    ''' </summary>
    Private Sub ExportFilesCheckBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportFilesCheckBox.Click
        ExportPathBox.Enabled = ExportFilesCheckBox.Checked
        OtherFolderButton.Enabled = ExportFilesCheckBox.Checked
        If ExportFilesCheckBox.Checked = True Then
            CreatePluginCheckBox.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Ticking "Create Plugin (ZIP)" unticks "Export Files to:" and locks its folder box and button.
    ''' </summary>
    Private Sub CreatePluginCheckBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreatePluginCheckBox.Click
        If CreatePluginCheckBox.Checked = True Then
            ExportFilesCheckBox.Checked = False
            ExportPathBox.Enabled = False
            OtherFolderButton.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Puts the folder picked in FolderBrowserDialog1 into ExportPathBox. A cancelled dialog leaves
    ''' the box as it was.
    ''' </summary>
    Private Sub OtherFolderButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherFolderButton.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            ExportPathBox.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

End Class
