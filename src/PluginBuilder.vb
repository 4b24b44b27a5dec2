Partial Public Class PluginBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works out the builder folder and creates it if missing so later handlers can write into it.
    ''' Example: with current directory D:\Work, Mid keeps "D:", so the folder is D:\Program
    ''' Files\...\ModSwapBuilder\.
    ''' </summary>
    Private Sub PluginBuilder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim filepath1 As String
        Dim filepath As String
        Dim CurrentDrive As String

        CurrentDrive = CurDir()
        CurrentDrive = Mid(CurrentDrive, 1, 2)

        filepath1 = CurrentDrive & "\Program Files\Close Combat"
        filepath = filepath1 & "\ModSwapBuilder\"



        If My.Computer.FileSystem.DirectoryExists(filepath) = True Then

        Else
            My.Computer.FileSystem.CreateDirectory(filepath)
        End If

        ' The plugin option is offered only when the archiver executable exists at this fixed path
        ' on C:, whatever drive was chosen above. Otherwise the checkbox is cleared and disabled
        ' so it cannot be ticked.
        If My.Computer.FileSystem.FileExists("C:\Program Files\WinZip\wzzip.exe") Then
            CreatePluginCheckBox.Visible = True
            WinZipCheckBox.Visible = True
            WinZipInfoBox.Visible = False


            CreatePluginCheckBox.Enabled = True
        Else
            CreatePluginCheckBox.Checked = False
            CreatePluginCheckBox.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' End stops the process at once, so FormClosing and FormClosed handlers are not raised.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    ''' <summary>
    ''' Same immediate shutdown as the menu item.
    ''' </summary>
    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        End
    End Sub

    ''' <summary>
    ''' Rewrites only GENERAL.INI of the open project and leaves the list files and Plugin folder
    ''' untouched. The pointer file NameBox.Text.ini must exist. After confirmation, GENERAL.INI is
    ''' deleted, recreated from the template mod.txt, and the name, description and version are
    ''' appended, the same three lines OpenProjectButton_Click reads back.
    ''' </summary>
    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click

        Dim filepath1 As String
        Dim filepath As String
        Dim CurrentDrive As String

        CurrentDrive = CurDir()
        CurrentDrive = Mid(CurrentDrive, 1, 2)

        filepath1 = CurrentDrive & "\Program Files\Close Combat"
        filepath = filepath1 & "\ModSwapBuilder\"

        Dim replace As MsgBoxResult
        Dim msg As String
        Dim style As MsgBoxStyle
        Dim title As String
        If My.Computer.FileSystem.FileExists(filepath & NameBox.Text & ".ini") = True Then
            msg = "Confirm overwrite?"
            style = MsgBoxStyle.YesNo
            title = "Project " & NameBox.Text
            replace = MsgBox(msg, style, title)

            If replace = MsgBoxResult.Yes Then
                ' The delete comes first because CopyFile without the overwrite argument throws
                ' when the destination exists.
                My.Computer.FileSystem.DeleteFile(filepath & "\" & NameBox.Text & "\" & "GENERAL.INI")
                My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & NameBox.Text & "\" & "GENERAL.INI")

                ' Each WriteAllText call appends (third argument True), so the three lines land in
                ' this order after the template text.
                My.Computer.FileSystem.WriteAllText((filepath & "\" & NameBox.Text & "\" & "GENERAL.INI"), NameBox.Text & vbNewLine, True)
                My.Computer.FileSystem.WriteAllText((filepath & "\" & NameBox.Text & "\" & "GENERAL.INI"), DescriptionBox.Text & vbNewLine, True)
                My.Computer.FileSystem.WriteAllText((filepath & "\" & NameBox.Text & "\" & "GENERAL.INI"), VersionBox.Text & vbNewLine, True)

            Else
            End If
        Else
            MsgBox("This Project is corrupt.  Cannot update Project Folders!")
        End If

    End Sub

    ''' <summary>
    ''' Loads a chosen text file into ReadMeBox and copies it into the project's Plugin folder as
    ''' ReadMe.txt, where OpenProjectButton_Click looks for it.
    ''' </summary>
    Private Sub ReadMeImportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadMeImportButton.Click

        Dim oldcurrentdir As String
        Dim filepath As String
        Dim filename As String
        Dim tempfile As String
        Dim path1 As String
        Dim CurrentDrive1 As String

        ' The current directory is saved here and restored at the end because the file dialog can
        ' change it, and every handler derives the builder drive from CurDir.
        oldcurrentdir = CurDir()


        CurrentDrive1 = CurDir()
        CurrentDrive1 = Mid(CurrentDrive1, 1, 2)

        path1 = CurrentDrive1 & "\Program Files\Close Combat"
        filepath = path1 & "\ModSwapBuilder\"


        OpenFileDialog1.Filter = "TXT files (*.txt)|*.txt"
        OpenFileDialog1.DefaultExt = "txt"
        ' Clearing FileName first makes a cancelled dialog leave it empty, which the test below
        ' treats as no selection.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.ShowDialog()
        filename = OpenFileDialog1.FileName
        If filename = "" Then
        Else
            tempfile = My.Computer.FileSystem.ReadAllText(filename)
            ' The text is shown before the project folder is checked, so the box updates even when
            ' the copy is refused.
            ReadMeBox.Text = tempfile

            If My.Computer.FileSystem.DirectoryExists(filepath & NameBox.Text) = False Then
                MsgBox("Error! No Project Folder, cannot Import")
            Else

                ' An existing ReadMe.txt is deleted before copying because CopyFile without the
                ' overwrite argument throws if the target exists.
                If My.Computer.FileSystem.FileExists(filepath & NameBox.Text & "\Plugin\ReadMe.txt") = True Then

                    My.Computer.FileSystem.DeleteFile(filepath & NameBox.Text & "\Plugin\ReadMe.txt")
                    My.Computer.FileSystem.CopyFile(filename, filepath & NameBox.Text & "\Plugin\ReadMe.txt")


                Else
                    My.Computer.FileSystem.CopyFile(filename, filepath & NameBox.Text & "\Plugin\ReadMe.txt")
                End If
            End If
        End If

        My.Computer.FileSystem.CurrentDirectory = oldcurrentdir
    End Sub

    ''' <summary>
    ''' Same flow as the readme import, for a bitmap: preview in PictureBox2, then copy to
    ''' Plugin\banner.bmp, replacing any old one by delete-then-copy, and restore the current
    ''' directory afterwards. Unlike the readme dialog, this one starts in the builder folder.
    ''' </summary>
    Private Sub BannerImportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BannerImportButton.Click
        Dim oldcurrentdir As String
        Dim filepath As String
        Dim filename As String
        Dim path1 As String
        Dim CurrentDrive1 As String

        oldcurrentdir = CurDir()


        CurrentDrive1 = CurDir()
        CurrentDrive1 = Mid(CurrentDrive1, 1, 2)

        path1 = CurrentDrive1 & "\Program Files\Close Combat"
        filepath = path1 & "\ModSwapBuilder\"


        OpenFileDialog1.Filter = "Bitmap files (*.bmp)|*.bmp"
        OpenFileDialog1.DefaultExt = "bmp"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = filepath
        OpenFileDialog1.ShowDialog()
        filename = OpenFileDialog1.FileName
        If filename = "" Then

        Else
            ' ImageLocation makes the picture box load the image from this path.
            PictureBox2.ImageLocation = filename

            If My.Computer.FileSystem.DirectoryExists(filepath & NameBox.Text) = False Then
                MsgBox("Error! No Project Folder, cannot Import")
            Else


                If My.Computer.FileSystem.FileExists(filepath & NameBox.Text & "\Plugin\banner.bmp") = True Then

                    My.Computer.FileSystem.DeleteFile(filepath & NameBox.Text & "\Plugin\banner.bmp")
                    My.Computer.FileSystem.CopyFile(filename, filepath & NameBox.Text & "\Plugin\banner.bmp")

                Else
                    My.Computer.FileSystem.CopyFile(filename, filepath & NameBox.Text & "\Plugin\banner.bmp")
                End If
            End If
        End If

        My.Computer.FileSystem.CurrentDirectory = oldcurrentdir
    End Sub

    ''' <summary>
    ''' Switches the form into naming mode. The tabs are locked and the open and build buttons
    ''' hidden until CreateButton or CancelProjectButton restores them. CreateButton itself appears
    ''' only once ProjectBox_TextChanged fires.
    ''' </summary>
    Private Sub NewProjectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewProjectButton.Click
        TabControl1.Enabled = False
        ProjectBox.Visible = True
        ProjectLabel.Visible = True
        OpenProjectButton.Visible = False
        BuildProjectButton.Visible = False
        CancelProjectButton.Visible = True
        NewProjectButton.Enabled = False
        Label10.Visible = False

    End Sub

    ''' <summary>
    ''' Creates the project named in ProjectBox. If a pointer file already exists, the user is asked
    ''' to confirm: on Yes the whole project folder is deleted and rebuilt, on No the files stay as
    ''' they are. Either way NameBox takes the new name and the form leaves naming mode. An empty
    ''' name does nothing and leaves the form in naming mode.
    ''' </summary>
    Private Sub CreateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateButton.Click
        Dim filepath1 As String
        Dim filepath As String
        Dim CurrentDrive As String

        CurrentDrive = CurDir()
        CurrentDrive = Mid(CurrentDrive, 1, 2)


        filepath1 = CurrentDrive & "\Program Files\Close Combat"
        filepath = filepath1 & "\ModSwapBuilder\"
        Dim replace As MsgBoxResult
        Dim msg As String
        Dim style As MsgBoxStyle
        Dim title As String


        If ProjectBox.Text <> "" Then

            ' Existence is judged by the pointer file ProjectBox.Text.ini in the builder folder,
            ' not by the project folder itself.
            If My.Computer.FileSystem.FileExists(filepath & ProjectBox.Text & ".ini") = True Then
                msg = "*Everything* will be overwritten (you could lose Module Data!) Do you want to do this?"
                style = MsgBoxStyle.YesNo
                title = "Project [" & ProjectBox.Text & "] Exists!"
                replace = MsgBox(msg, style, title)

                If replace = MsgBoxResult.Yes Then

                    If My.Computer.FileSystem.DirectoryExists(filepath & ProjectBox.Text) = True Then
                        ' DeleteAllContents removes the list files, Plugin folder, readme and
                        ' banner together with the folder.
                        My.Computer.FileSystem.DeleteDirectory(filepath & ProjectBox.Text, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    End If

                    If My.Computer.FileSystem.DirectoryExists(filepath & ProjectBox.Text & "\Plugin") = False Then
                        My.Computer.FileSystem.CreateDirectory(filepath & ProjectBox.Text & "\Plugin")
                    End If

                    My.Computer.FileSystem.CreateDirectory(filepath & ProjectBox.Text)

                    ' Every settings file starts as a copy of the template mod.txt, which must
                    ' exist in the builder folder or CopyFile throws.
                    My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectBox.Text & "\" & "Plugin\MOD.INI")
                    My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectBox.Text & "\" & "GENERAL.INI")
                    My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectBox.Text & "\" & "EXCLUSIVE.INI")
                    My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectBox.Text & "\" & "INSTALL.INI")
                    My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectBox.Text & "\" & "HIDE.INI")
                    My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectBox.Text & "\" & "MAPS.INI")
                    My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectBox.Text & "\" & "MODS.INI")


                    ' Append False makes the pointer file hold exactly the project name with no
                    ' newline, because OpenProjectButton_Click uses its whole text as the folder
                    ' name. Example: project Tanks gives Tanks.ini containing Tanks, beside a
                    ' folder Tanks.
                    My.Computer.FileSystem.WriteAllText((filepath & ProjectBox.Text & ".ini"), ProjectBox.Text, False)

                    ' GENERAL.INI gets the name, description and version appended one per line
                    ' after the template text.
                    My.Computer.FileSystem.WriteAllText((filepath & "\" & ProjectBox.Text & "\" & "GENERAL.INI"), ProjectBox.Text & vbNewLine, True)
                    My.Computer.FileSystem.WriteAllText((filepath & "\" & ProjectBox.Text & "\" & "GENERAL.INI"), DescriptionBox.Text & vbNewLine, True)
                    My.Computer.FileSystem.WriteAllText((filepath & "\" & ProjectBox.Text & "\" & "GENERAL.INI"), VersionBox.Text & vbNewLine, True)


                Else

                End If

                ' Reached after either answer to the prompt. When the user declined, this restores
                ' a missing Plugin\MOD.INI, the file OpenProjectButton_Click requires before it
                ' treats the folder as a project.
                If My.Computer.FileSystem.FileExists(filepath & "\" & ProjectBox.Text & "\Plugin\MOD.INI") = False Then
                    My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectBox.Text & "\" & "Plugin\MOD.INI")
                End If

            Else


                ' New project: same layout as the overwrite branch, with no prompt and no delete.
                My.Computer.FileSystem.CreateDirectory(filepath & ProjectBox.Text)

                My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectBox.Text & "\" & "Plugin\MOD.INI")
                My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectBox.Text & "\" & "GENERAL.INI")
                My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectBox.Text & "\" & "EXCLUSIVE.INI")
                My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectBox.Text & "\" & "INSTALL.INI")
                My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectBox.Text & "\" & "HIDE.INI")
                My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectBox.Text & "\" & "MAPS.INI")
                My.Computer.FileSystem.CopyFile(filepath & "mod.txt", filepath & "\" & ProjectBox.Text & "\" & "MODS.INI")


                My.Computer.FileSystem.WriteAllText((filepath & ProjectBox.Text & ".ini"), ProjectBox.Text, False)

                My.Computer.FileSystem.WriteAllText((filepath & "\" & ProjectBox.Text & "\" & "GENERAL.INI"), ProjectBox.Text & vbNewLine, True)
                My.Computer.FileSystem.WriteAllText((filepath & "\" & ProjectBox.Text & "\" & "GENERAL.INI"), DescriptionBox.Text & vbNewLine, True)
                My.Computer.FileSystem.WriteAllText((filepath & "\" & ProjectBox.Text & "\" & "GENERAL.INI"), VersionBox.Text & vbNewLine, True)

            End If

            ' NameBox now names the project, so save and the import handlers will write into this
            ' folder.
            NameBox.Text = ProjectBox.Text
            ProjectBox.Visible = False
            ProjectLabel.Visible = False
            CreateButton.Visible = False
            OpenProjectButton.Visible = True
            BuildProjectButton.Visible = True
            NewProjectButton.Enabled = True
            CancelProjectButton.Visible = False
            TabControl1.Enabled = True
            ProjectNameLabel.Text = NameBox.Text
            BuildButton.Enabled = True

        Else
        End If
    End Sub

    ''' <summary>
    ''' Any edit, even one that empties the box, shows and enables CreateButton; the empty case is
    ''' filtered out inside CreateButton_Click.
    ''' </summary>
    Private Sub ProjectBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProjectBox.TextChanged
        CreateButton.Visible = True
        CreateButton.Enabled = True

    End Sub

    ''' <summary>
    ''' Leaves naming mode without creating anything. With a project loaded (NameBox not empty)
    ''' the tabs are enabled again and Label10 hidden; with none, the tabs stay disabled until a
    ''' project is created or opened, and Label10 is shown.
    ''' </summary>
    Private Sub CancelProjectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelProjectButton.Click
        ProjectBox.Visible = False
        ProjectLabel.Visible = False
        CreateButton.Visible = False
        OpenProjectButton.Visible = True
        BuildProjectButton.Visible = True
        NewProjectButton.Enabled = True
        CancelProjectButton.Visible = False

        If NameBox.Text <> "" Then
            TabControl1.Enabled = True
            Label10.Visible = False
        Else
            Label10.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Opens a project from its pointer file. The file's text names the project folder, which
    ''' counts as valid only if Plugin\MOD.INI exists. The readme and banner are loaded if present,
    ''' and the first three lines of GENERAL.INI fill the name, description and version boxes. Each
    ''' list view is then cleared and filled from its settings file before the tabs and build
    ''' button are enabled.
    ''' </summary>
    Private Sub OpenProjectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenProjectButton.Click

        Dim filepath As String
        Dim filename As String
        Dim path1 As String
        Dim filename1 As String
        Dim projectFolder As String
        Dim CurrentDrive1 As String

        CurrentDrive1 = CurDir()
        CurrentDrive1 = Mid(CurrentDrive1, 1, 2)

        path1 = CurrentDrive1 & "\Program Files\Close Combat"
        filepath = path1 & "\ModSwapBuilder\"

        OpenFileDialog1.Filter = "INI files (*.ini)|*.ini"
        OpenFileDialog1.DefaultExt = "ini"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = filepath
        OpenFileDialog1.ShowDialog()
        filename = OpenFileDialog1.FileName

        If filename <> "" Then
            ' The whole text is used as the folder name, matching the pointer file
            ' CreateButton_Click writes without a newline. Example: Tanks.ini holding Tanks points
            ' at ModSwapBuilder\Tanks.
            projectFolder = My.Computer.FileSystem.ReadAllText(filename)

            If My.Computer.FileSystem.FileExists(filepath & projectFolder & "\Plugin\MOD.INI") = True Then

                If My.Computer.FileSystem.FileExists(filepath & projectFolder & "\Plugin\ReadMe.txt") = True Then
                    Dim readMeText = My.Computer.FileSystem.ReadAllText(filepath & projectFolder & "\Plugin\ReadMe.txt")
                    ReadMeBox.Text = readMeText

                Else
                    ReadMeBox.Clear()
                End If

                If My.Computer.FileSystem.FileExists(filepath & projectFolder & "\Plugin\banner.bmp") = True Then
                    PictureBox2.ImageLocation = filepath & projectFolder & "\Plugin\banner.bmp"

                Else
                    ' An empty ImageLocation clears the banner left from a previously opened
                    ' project.
                    PictureBox2.ImageLocation = ""

                End If

                filename1 = filepath & projectFolder & "\GENERAL.INI"


                Dim fsGeneralInfo As New System.IO.FileStream(filename1, IO.FileMode.Open, IO.FileAccess.Read)
                Dim srGeneralInfo As New System.IO.StreamReader(fsGeneralInfo)

                ' The first three lines are taken as name, description and version. They line up
                ' with what create and save append only when the template copied before them adds
                ' no lines of its own.
                NameBox.Text = srGeneralInfo.ReadLine()
                DescriptionBox.Text = srGeneralInfo.ReadLine()
                VersionBox.Text = srGeneralInfo.ReadLine()

                ' Closing releases the file so a later save can delete and recreate GENERAL.INI.
                srGeneralInfo.Close()
                fsGeneralInfo.Close()


                ' The lists show the opened project's rows only, even when its settings file is empty.
                InstallList.Items.Clear()
                HideList.Items.Clear()
                ExclusiveList.Items.Clear()
                MapsList.Items.Clear()
                ModsList.Items.Clear()

                filename1 = filepath & projectFolder & "\INSTALL.INI"

                ' A list file whose whole text is empty is skipped; any non-empty file is parsed.
                If My.Computer.FileSystem.ReadAllText(filename1) <> "" Then

                    Dim fsInstall As New System.IO.FileStream(filename1, IO.FileMode.Open, IO.FileAccess.Read)
                    Dim srInstall As New System.IO.StreamReader(fsInstall)
                    With InstallList

                        .Columns(0).Width = 180
                        .Columns(1).Width = 200

                        ' INSTALL.INI holds two lines per row: the first becomes the item text,
                        ' the second its subitem. The first pair is read before the loop, so a
                        ' non-empty file always yields at least one row. Example: lines a.cfg,
                        ' b.cfg, c.cfg, d.cfg give rows (a.cfg, b.cfg) and (c.cfg, d.cfg).
                        Dim lviInstall As ListViewItem = .Items.Add(srInstall.ReadLine())
                        lviInstall.SubItems.Add(srInstall.ReadLine())

                        Do While Not srInstall.EndOfStream
                            lviInstall = .Items.Add(srInstall.ReadLine())
                            lviInstall.SubItems.Add(srInstall.ReadLine())
                        Loop

                        srInstall.Close()
                        fsInstall.Close()
                    End With

                Else
                End If


                filename1 = filepath & projectFolder & "\HIDE.INI"

                If My.Computer.FileSystem.ReadAllText(filename1) <> "" Then

                    Dim fsHide As New System.IO.FileStream(filename1, IO.FileMode.Open, IO.FileAccess.Read)
                    Dim srHide As New System.IO.StreamReader(fsHide)

                    With HideList
                        .Columns(0).Width = 200
                        .Columns(1).Width = 200

                        ' HIDE.INI uses the same two-lines-per-row layout as INSTALL.INI.
                        Dim lviHide As ListViewItem = .Items.Add(srHide.ReadLine())
                        lviHide.SubItems.Add(srHide.ReadLine())


                        Do While Not srHide.EndOfStream
                            lviHide = .Items.Add(srHide.ReadLine())
                            lviHide.SubItems.Add(srHide.ReadLine())
                        Loop
                        srHide.Close()
                        fsHide.Close()
                    End With
                Else
                End If

                filename1 = filepath & projectFolder & "\EXCLUSIVE.INI"

                If My.Computer.FileSystem.ReadAllText(filename1) <> "" Then

                    Dim fsExclusive As New System.IO.FileStream(filename1, IO.FileMode.Open, IO.FileAccess.Read)
                    Dim srExclusive As New System.IO.StreamReader(fsExclusive)

                    With ExclusiveList
                        .Columns(0).Width = 200


                        ' EXCLUSIVE.INI has one line per row with no subitem, matching its single
                        ' sized column.
                        Dim lviExclusive As ListViewItem = .Items.Add(srExclusive.ReadLine())

                        Do While Not srExclusive.EndOfStream
                            lviExclusive = .Items.Add(srExclusive.ReadLine())
                        Loop

                        srExclusive.Close()
                        fsExclusive.Close()
                    End With
                Else
                End If

                filename1 = filepath & projectFolder & "\MAPS.INI"

                If My.Computer.FileSystem.ReadAllText(filename1) <> "" Then

                    Dim fsMaps As New System.IO.FileStream(filename1, IO.FileMode.Open, IO.FileAccess.Read)
                    Dim srMaps As New System.IO.StreamReader(fsMaps)

                    With MapsList
                        .Columns(0).Width = 100

                        ' MAPS.INI is read in line pairs like INSTALL.INI; only the first column
                        ' width is set here.
                        Dim lviMaps As ListViewItem = .Items.Add(srMaps.ReadLine())
                        lviMaps.SubItems.Add(srMaps.ReadLine())

                        Do While Not srMaps.EndOfStream
                            lviMaps = .Items.Add(srMaps.ReadLine())
                            lviMaps.SubItems.Add(srMaps.ReadLine())
                        Loop

                        srMaps.Close()
                        fsMaps.Close()
                    End With
                Else
                End If

                filename1 = filepath & projectFolder & "\MODS.INI"

                If My.Computer.FileSystem.ReadAllText(filename1) <> "" Then

                    Dim fsMods As New System.IO.FileStream(filename1, IO.FileMode.Open, IO.FileAccess.Read)
                    Dim srMods As New System.IO.StreamReader(fsMods)

                    With ModsList
                        .Columns(0).Width = 100

                        ' MODS.INI follows the same line-pair layout as MAPS.INI.
                        Dim lviMods As ListViewItem = .Items.Add(srMods.ReadLine())
                        lviMods.SubItems.Add(srMods.ReadLine())

                        Do While Not srMods.EndOfStream
                            lviMods = .Items.Add(srMods.ReadLine())
                            lviMods.SubItems.Add(srMods.ReadLine())
                        Loop

                        srMods.Close()
                        fsMods.Close()
                    End With
                Else
                End If

                ' Enabling the tabs and BuildButton marks a project as loaded. ProjectNameLabel
                ' shows the name read from GENERAL.INI, not the pointer file text.
                TabControl1.Enabled = True
                Label10.Visible = False
                ProjectNameLabel.Text = NameBox.Text
                BuildButton.Enabled = True

            Else
                MsgBox("Invalid Project File.  Cannot Open Project")
            End If
        Else
            ' Dialog cancelled: Label10 follows the same NameBox rule as in
            ' CancelProjectButton_Click.
            If NameBox.Text <> "" Then
                Label10.Visible = False
            Else
                Label10.Visible = True
            End If
        End If

    End Sub


End Class
