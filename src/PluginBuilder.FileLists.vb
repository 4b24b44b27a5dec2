Partial Public Class PluginBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles SaveProjectButton by writing six files in a fixed order: GENERAL, EXCLUSIVE,
    ''' INSTALL, HIDE, MAPS, MODS. Each block does its own existence check and asks its own
    ''' confirmation. Answering No, or having an empty list, skips only that file, and the later
    ''' blocks still run. One click can therefore raise up to six prompts or notices in a row.
    ''' </summary>
    Private Sub SaveProjectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveProjectButton.Click

        ' CurDir gives the full current folder. Only its drive part is used for the game paths
        ' below.
        Dim MainPath As String = CurDir()
        ' Keeps the first two characters, the drive letter and colon. For example "D:\Games\Tools"
        ' becomes "D:", so every path below is rooted on the same drive the program runs from.
        MainPath = Mid(MainPath, 1, 2)

        Dim pathName As String = MainPath + "\Program Files\Close Combat"
        ' Project marker files sit directly in this folder as Name.ini. Each project's list files
        ' sit in a subfolder with the project's name, which is why later joins add "\" plus the
        ' name.
        Dim savepath As String = pathName + "\ModSwapBuilder\"

        ' One row variable per list block. Each one only holds the current row inside its own
        ' loop.
        Dim oFileItem2 As ListViewItem
        Dim oFileItem3 As ListViewItem
        Dim oFileItem4 As ListViewItem
        Dim oFileItem5 As ListViewItem
        Dim oFileItem6 As ListViewItem

        ' This GENERAL.INI block tests for NameBox.Text & ".ini". The list blocks below test
        ' ProjectNameLabel.Text instead, so when the two texts differ these blocks can reach
        ' different outcomes.
        If My.Computer.FileSystem.FileExists(savepath & NameBox.Text & ".ini") Then
            Dim Message As String = "Confirm overwrite?"
            Dim Style As MsgBoxStyle = vbYesNo
            Dim Title As String = "Project " & NameBox.Text
            ' The message box is modal, so the save waits here until the user answers. The title
            ' shows the name typed in NameBox.
            Dim Response As MsgBoxResult = MsgBox(Message, Style, Title)

            If Response = MsgBoxResult.Yes Then

                ' The old file is deleted before the copy because CopyFile without its overwrite
                ' flag throws when the target exists. DeleteFile itself throws when GENERAL.INI is
                ' missing, so the project subfolder must already hold this file.
                My.Computer.FileSystem.DeleteFile(savepath & "\" & NameBox.Text & "\GENERAL.INI")

                ' Every saved INI starts as a copy of mod.txt from the builder folder. The appends
                ' that follow go beneath that template text.
                My.Computer.FileSystem.CopyFile(savepath & "mod.txt", savepath & "\" & NameBox.Text & "\GENERAL.INI")

                ' The True argument appends rather than replaces. Each call opens, writes and
                ' closes the file, giving three lines in order: name, description, version.
                My.Computer.FileSystem.WriteAllText(savepath & "\" & NameBox.Text & "\GENERAL.INI", NameBox.Text & vbNewLine, True)
                My.Computer.FileSystem.WriteAllText(savepath & "\" & NameBox.Text & "\GENERAL.INI", DescriptionBox.Text & vbNewLine, True)
                My.Computer.FileSystem.WriteAllText(savepath & "\" & NameBox.Text & "\GENERAL.INI", VersionBox.Text & vbNewLine, True)
            Else
                ' nevermind, waste of time
            End If
        Else
            ' Reached when the marker file is missing. GENERAL.INI is left as it was, and the
            ' method still goes on to the list blocks.
            MsgBox("This Project is corrupt.  Cannot update Project Folders!")
        End If


        ' These recomputed values equal the ones set at the top, since nothing in between changes
        ' them.
        pathName = MainPath + "\Program Files\Close Combat"
        savepath = pathName + "\ModSwapBuilder\"

        ' An empty list only shows a notice and leaves EXCLUSIVE.INI as it was. The single-list
        ' save buttons instead offer to reset the file to the template.
        If Not (ExclusiveList.Items.Count = 0) Then

            ' The list blocks check the marker file named after ProjectNameLabel. A missing marker
            ' blocks that file's save.
            If My.Computer.FileSystem.FileExists(savepath & ProjectNameLabel.Text & ".ini") Then
                Dim Message As String = "Confirm overwrite?"
                Dim Style As MsgBoxStyle = vbYesNo
                Dim Title As String = "Project " & NameBox.Text
                Dim Response As MsgBoxResult = MsgBox(Message, Style, Title)

                If Response = MsgBoxResult.Yes Then

                    ' Same delete-then-copy order as GENERAL.INI, so EXCLUSIVE.INI must already
                    ' exist in the project subfolder.
                    My.Computer.FileSystem.DeleteFile(savepath & "\" & ProjectNameLabel.Text & "\EXCLUSIVE.INI")

                    My.Computer.FileSystem.CopyFile(savepath & "mod.txt", savepath & "\" & ProjectNameLabel.Text & "\EXCLUSIVE.INI")

                    Dim targetLV As ListView = ExclusiveList
                    Dim lvCount As Integer = targetLV.Items.Count
                    ' Rows are written in the list's display order, top to bottom.
                    For h = 0 To lvCount - 1
                        oFileItem2 = targetLV.Items(h)
                        ' EXCLUSIVE.INI gets one line per row, the first column only. Three rows
                        ' give three lines under the template.
                        My.Computer.FileSystem.WriteAllText(savepath & "\" & ProjectNameLabel.Text & "\EXCLUSIVE.INI", oFileItem2.SubItems(0).Text & vbNewLine, True)
                    Next
                Else
                    ' nevermind, waste of time
                End If
            Else
                MsgBox("This Project is corrupt.  Cannot update Project Folders!")
            End If
        Else
            MsgBox("Nothing in the List to save...")
        End If

        ' save function ends
        ' save function begin

        pathName = MainPath + "\Program Files\Close Combat"
        savepath = pathName + "\ModSwapBuilder\"

        ' Same empty-list rule as EXCLUSIVE: a notice only, and INSTALL.INI is left unchanged.
        If Not (InstallList.Items.Count = 0) Then


            If My.Computer.FileSystem.FileExists(savepath & ProjectNameLabel.Text & ".ini") Then
                Dim Message As String = "Confirm overwrite?"
                Dim Style As MsgBoxStyle = vbYesNo
                Dim Title As String = "Project " & NameBox.Text
                Dim Response As MsgBoxResult = MsgBox(Message, Style, Title)

                If Response = MsgBoxResult.Yes Then

                    ' INSTALL.INI must already exist here, or DeleteFile throws before anything is
                    ' written.
                    My.Computer.FileSystem.DeleteFile(savepath & "\" & ProjectNameLabel.Text & "\INSTALL.INI")

                    My.Computer.FileSystem.CopyFile(savepath & "mod.txt", savepath & "\" & ProjectNameLabel.Text & "\INSTALL.INI")

                    Dim targetLV As ListView = InstallList
                    Dim lvCount As Integer = targetLV.Items.Count
                    For j = 0 To lvCount - 1
                        oFileItem3 = targetLV.Items(j)
                        ' INSTALL.INI takes two lines per row: the file name, then on the next
                        ' line the folder part stored in the second column. Three rows give six
                        ' lines, so a reader must take them in pairs.
                        My.Computer.FileSystem.WriteAllText(savepath & "\" & ProjectNameLabel.Text & "\INSTALL.INI", oFileItem3.SubItems(0).Text & vbNewLine, True)
                        My.Computer.FileSystem.WriteAllText(savepath & "\" & ProjectNameLabel.Text & "\INSTALL.INI", oFileItem3.SubItems(1).Text & vbNewLine, True)
                    Next
                Else
                    ' nevermind, waste of time
                End If
            Else
                MsgBox("This Project is corrupt.  Cannot update Project Folders!")
            End If
        Else
            MsgBox("Nothing in the List to save...")
        End If

        pathName = MainPath + "\Program Files\Close Combat"
        savepath = pathName + "\ModSwapBuilder\"
        ' save HIDE.INI
        If Not (HideList.Items.Count = 0) Then

            ' The HIDE block follows the same marker check and confirmation as the blocks above,
            ' each with its own prompt.
            If My.Computer.FileSystem.FileExists(savepath & ProjectNameLabel.Text & ".ini") Then
                Dim Message As String = "Confirm overwrite?"
                Dim Style As MsgBoxStyle = vbYesNo
                Dim Title As String = "Project " & NameBox.Text
                Dim Response As MsgBoxResult = MsgBox(Message, Style, Title)

                If Response = MsgBoxResult.Yes Then

                    My.Computer.FileSystem.DeleteFile(savepath & "\" & ProjectNameLabel.Text & "\HIDE.INI")

                    My.Computer.FileSystem.CopyFile(savepath & "mod.txt", savepath & "\" & ProjectNameLabel.Text & "\HIDE.INI")

                    Dim targetLV As ListView = HideList
                    Dim lvCount As Integer = targetLV.Items.Count
                    For k = 0 To lvCount - 1
                        oFileItem4 = targetLV.Items(k)
                        ' HIDE.INI uses the same pair layout as INSTALL.INI: file name line, then
                        ' folder line.
                        My.Computer.FileSystem.WriteAllText(savepath & "\" & ProjectNameLabel.Text & "\HIDE.INI", oFileItem4.SubItems(0).Text & vbNewLine, True)
                        My.Computer.FileSystem.WriteAllText(savepath & "\" & ProjectNameLabel.Text & "\HIDE.INI", oFileItem4.SubItems(1).Text & vbNewLine, True)
                    Next
                Else
                    ' nevermind, waste of time
                End If
            Else
                MsgBox("This Project is corrupt.  Cannot update Project Folders!")
            End If
        Else
            MsgBox("Nothing in the List to save...")
        End If
        ' save HIDE.INI END
        ' save MAPS.INI BEGIN

        pathName = MainPath + "\Program Files\Close Combat"
        savepath = pathName + "\ModSwapBuilder\"


        ' Maps are saved only when MapsList has rows. An empty list leaves MAPS.INI untouched.
        If Not (MapsList.Items.Count = 0) Then


            If My.Computer.FileSystem.FileExists(savepath & ProjectNameLabel.Text & ".ini") Then
                Dim Message As String = "Confirm overwrite?"

                Dim Style As MsgBoxStyle = vbYesNo
                Dim Title As String = "Project " & NameBox.Text
                Dim Response As MsgBoxResult = MsgBox(Message, Style, Title)

                If Response = MsgBoxResult.Yes Then

                    ' MAPS.INI must already be in the project subfolder, since it is deleted
                    ' before the template copy.
                    My.Computer.FileSystem.DeleteFile(savepath & "\" & ProjectNameLabel.Text & "\MAPS.INI")

                    My.Computer.FileSystem.CopyFile(savepath & "mod.txt", savepath & "\" & ProjectNameLabel.Text & "\MAPS.INI")

                    Dim targetLV As ListView = MapsList
                    Dim lvCount As Integer = targetLV.Items.Count
                    For k = 0 To lvCount - 1
                        oFileItem5 = targetLV.Items(k)
                        ' First line of each pair is the map's name from column 0.
                        My.Computer.FileSystem.WriteAllText(savepath & "\" & ProjectNameLabel.Text & "\MAPS.INI", oFileItem5.SubItems(0).Text & vbNewLine, True)
                        ' When the second column holds the <NoURL> marker, that literal is
                        ' written. Otherwise the column text is written. Either way each row
                        ' yields exactly two lines, name then URL.
                        If oFileItem5.SubItems(1).Text = "<NoURL>" Then
                            My.Computer.FileSystem.WriteAllText(savepath & "\" & ProjectNameLabel.Text & "\MAPS.INI", "<NoURL>" & vbNewLine, True)
                        Else
                            My.Computer.FileSystem.WriteAllText(savepath & "\" & ProjectNameLabel.Text & "\MAPS.INI", oFileItem5.SubItems(1).Text & vbNewLine, True)
                        End If
                    Next
                Else
                    ' nevermind, waste of time
                End If
            Else
                MsgBox("This Project is corrupt.  Cannot update Project Folders!")
            End If
        Else
            MsgBox("Nothing in the List to save...")
        End If

        ' save MODS.INI 
        pathName = MainPath + "\Program Files\Close Combat"
        savepath = pathName + "\ModSwapBuilder\"

        ' MODS.INI is the last file in the sequence and has the same empty-list rule as the
        ' others.
        If Not (ModsList.Items.Count = 0) Then


            If My.Computer.FileSystem.FileExists(savepath & ProjectNameLabel.Text & ".ini") Then
                Dim Message As String = "Confirm overwrite?"
                Dim Style As MsgBoxStyle = vbYesNo
                Dim Title As String = "Project " & NameBox.Text
                Dim Response As MsgBoxResult = MsgBox(Message, Style, Title)

                If Response = MsgBoxResult.Yes Then

                    ' Same precondition as the other files: MODS.INI must exist so the delete
                    ' succeeds before the copy.
                    My.Computer.FileSystem.DeleteFile(savepath & "\" & ProjectNameLabel.Text & "\MODS.INI")

                    My.Computer.FileSystem.CopyFile(savepath & "mod.txt", savepath & "\" & ProjectNameLabel.Text & "\MODS.INI")

                    Dim targetLV As ListView = ModsList
                    Dim lvCount As Integer = targetLV.Items.Count
                    For k = 0 To lvCount - 1
                        oFileItem6 = targetLV.Items(k)
                        My.Computer.FileSystem.WriteAllText(savepath & "\" & ProjectNameLabel.Text & "\MODS.INI", oFileItem6.SubItems(0).Text & vbNewLine, True)
                        ' MODS.INI repeats the MAPS.INI layout, two lines per row, with the
                        ' <NoURL> marker written as its own line.
                        If oFileItem6.SubItems(1).Text = "<NoURL>" Then
                            My.Computer.FileSystem.WriteAllText(savepath & "\" & ProjectNameLabel.Text & "\MODS.INI", "<NoURL>" & vbNewLine, True)
                        Else
                            My.Computer.FileSystem.WriteAllText(savepath & "\" & ProjectNameLabel.Text & "\MODS.INI", oFileItem6.SubItems(1).Text & vbNewLine, True)
                        End If
                    Next
                Else
                    ' nevermind, waste of time
                End If
            Else
                MsgBox("This Project is corrupt.  Cannot update Project Folders!")
            End If
        Else
            MsgBox("Nothing in the List to save...")
        End If
    End Sub

    ''' <summary>
    ''' Handles InstallAddButton. The picked file goes into InstallList as a name-plus-folder row,
    ''' and its name alone is also appended to ExclusiveList. Every install entry thus becomes an
    ''' exclusive entry too, but removing it from one list does not touch the other.
    ''' </summary>
    Private Sub InstallAddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallAddButton.Click
        Dim MainPath1 As String = CurDir()
        MainPath1 = Mid(MainPath1, 1, 2)
        ' This game folder on the current drive is the dialog's start folder only while
        ' RememberPath still reads "Default".
        Dim pathName As String = MainPath1 + "\Program Files\Close Combat\Close Combat III"
        Dim fname As String
        If RememberPath.Text = "Default" Then
            OpenFileDialog1.InitialDirectory = pathName
        Else
            ' After the first pick, the dialog starts from the last picked file's folder as held
            ' in RememberPath.
            OpenFileDialog1.InitialDirectory = RememberPath.Text
        End If

        OpenFileDialog1.Filter = "All files (*.*)|*.*"
        ' Clearing FileName before showing the dialog means a cancelled dialog leaves it empty.
        ' The check below treats an empty name as nothing picked.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        fname = OpenFileDialog1.FileName
        ' RememberPath now holds the folder of the last file picked, which the next add reads as
        ' its start location. A cancelled dialog leaves it as it was.
        If Not fname = "" Then RememberPath.Text = IO.Path.GetDirectoryName(fname)
        If Not fname = "" And Not LiesIn(fname, pathName & "\") Then
            MsgBox("Only files in " & pathName & " can be added.")
        ElseIf Not fname = "" Then
            Dim sfilename As String

            ' Drops the game folder the file lies in from the start of the full path.
            ' The parsing below works only on the remainder.
            sfilename = fname.Remove(0, pathName.Length)

            ' The scan for the last backslash starts from the remainder's length.
            Dim i = sfilename.Length()

            Dim szLetter As String = ""
            ' Walks backwards until a backslash is read. Mid$ is 1-based and i is decremented
            ' before the first read, so the last character is never tested. For "Data\Maps\a.txt"
            ' (length 15), i stops at 10, where the second backslash sits. The platform's separator
            ' ends the scan too, since under Mono the dialog gives "/" in the folders it went through.
            Do While Not (szLetter = "\" Or szLetter = IO.Path.DirectorySeparatorChar)
                i = i - 1
                szLetter = Mid$(sfilename, i, 1)
            Loop

            ' Takes everything after that backslash. In the example, Mid$(s, 11, 5) gives "a.txt",
            ' the bare file name.
            Dim strDName As String = Mid$(sfilename, i + 1, sfilename.Length - i)

            ' Keeps the folder part including its trailing backslash. In the example, 15 - 5 = 10
            ' characters give "Data\Maps\".
            sfilename = Mid$(sfilename, 1, sfilename.Length - strDName.Length)


            Dim targetLV As ListView = InstallList

            Dim RLV As ListView = ExclusiveList


            Dim rootdname As ListViewItem
            ' Column 0 of the new row is the bare file name.
            rootdname = New ListViewItem(strDName)



            ' Column 1 holds the folder part. InstallList_MouseClick and the INSTALL.INI writers
            ' read columns 0 and 1 in this order.
            rootdname.SubItems.Add(sfilename)
            targetLV.Items.AddRange(New ListViewItem() {rootdname})

            ' writes a listitem to the exclusive list and names the item
            Dim itm1 As ListViewItem
            itm1 = New ListViewItem(strDName)

            ' Inserting at index Count places the new exclusive entry at the end of ExclusiveList.
            i = RLV.Items.Count
            ' inserts item in the list
            RLV.Items.Insert(i, itm1)
            ' ends insert item in list


        Else
            ' nevermind, waste of time
        End If
    End Sub

    ''' <summary>
    ''' True when the picked file lies in the folder (given with its closing backslash) or below
    ''' it, as the add handlers' cut of the game folder needs. Under Mono the dialog may give "/"
    ''' where the folder has "\".
    ''' </summary>
    Private Function LiesIn(ByVal fname As String, ByVal folder As String) As Boolean
        Dim separator As Char = IO.Path.DirectorySeparatorChar
        Return fname.Replace(separator, "\"c).StartsWith(folder.Replace(separator, "\"c), StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Handles InstallList.MouseClick. It copies the focused row's two columns into the edit boxes,
    ''' then enables the update button and the path box so that row can be edited.
    ''' </summary>
    Private Sub InstallList_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles InstallList.MouseClick

        Dim targetLV As ListView = InstallList



        Dim oListItem As ListViewItem

        ' On a mouse click over a row, FocusedItem is the row just clicked.
        oListItem = targetLV.FocusedItem
        ' Column 0 is the file name and column 1 the folder, as laid out by InstallAddButton.
        InstallFileBox.Text = oListItem.SubItems(0).Text
        InstallPathBox.Text = oListItem.SubItems(1).Text
        InstallFileUpdateButton.Enabled = True
        InstallPathBox.Enabled = True
    End Sub

    ''' <summary>
    ''' Handles Button5, adding the picked file to HideList. Parsing is the same as for install
    ''' adds, but no exclusive entry is made, and the last path is kept in RememberHidePath.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim MainPath1 As String = CurDir()
        MainPath1 = Mid(MainPath1, 1, 2)
        Dim pathName As String = MainPath1 + "\Program Files\Close Combat\Close Combat III"
        Dim fname As String
        If RememberHidePath.Text = "Default" Then
            OpenFileDialog1.InitialDirectory = pathName
        Else
            OpenFileDialog1.InitialDirectory = RememberHidePath.Text
        End If

        OpenFileDialog1.Filter = "All files (*.*)|*.*"
        OpenFileDialog1.FileName = ""
        ' ShowDialog's result is not read. Cancel is detected only through the cleared FileName.
        OpenFileDialog1.ShowDialog()
        fname = OpenFileDialog1.FileName
        If Not fname = "" Then RememberHidePath.Text = IO.Path.GetDirectoryName(fname)
        If Not fname = "" And Not LiesIn(fname, pathName & "\") Then
            MsgBox("Only files in " & pathName & " can be added.")
        ElseIf Not fname = "" Then
            Dim sfilename As String

            sfilename = fname.Remove(0, pathName.Length)

            Dim i = sfilename.Length()
            Dim szLetter As String = ""
            ' Same backward scan for the last backslash as the install add. The bare name and
            ' folder part come out the same way.
            Do While Not (szLetter = "\" Or szLetter = IO.Path.DirectorySeparatorChar)
                i = i - 1
                szLetter = Mid$(sfilename, i, 1)
            Loop

            Dim strDName As String = Mid$(sfilename, i + 1, sfilename.Length - i)

            sfilename = Mid$(sfilename, 1, sfilename.Length - strDName.Length)


            Dim targetLV As ListView = HideList

            ' Both HideList columns are reset to 50 pixels on every add, overriding any width the
            ' user dragged.
            targetLV.Columns(0).Width = 50
            targetLV.Columns(1).Width = 50

            Dim rootdname As ListViewItem
            rootdname = New ListViewItem(strDName)


            ' HideList rows hold name then folder, matching the pair layout written to HIDE.INI.
            rootdname.SubItems.Add(sfilename)
            targetLV.Items.AddRange(New ListViewItem() {rootdname})

        Else
            ' nevermind, waste of time
        End If
    End Sub

    ''' <summary>
    ''' Handles InstallSaveButton and saves INSTALL.INI alone. With rows, it follows the same marker
    ''' check, confirmation and pair layout as the combined save. With an empty list, it asks
    ''' separately and can reset the file to the bare template.
    ''' </summary>
    Private Sub InstallSaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallSaveButton.Click
        ' save INSTALL.INI function begin

        Dim MainPath3 As String = CurDir()

        ' Same drive-only trimming as the other handlers, e.g. "C:\Tools" becomes "C:".
        MainPath3 = Mid(MainPath3, 1, 2)
        Dim pathName3 As String = MainPath3 + "\Program Files\Close Combat"
        Dim savepath3 As String = pathName3 + "\ModSwapBuilder\"
        Dim oFileItem3 As ListViewItem

        If Not (InstallList.Items.Count = 0) Then


            ' Rows are saved only when the project's marker file is in the builder folder.
            If My.Computer.FileSystem.FileExists(savepath3 & ProjectNameLabel.Text & ".ini") Then
                Dim Message As String = "Confirm overwrite?"
                Dim Style As MsgBoxStyle = vbYesNo
                Dim Title As String = "Project " & NameBox.Text
                Dim Response As MsgBoxResult = MsgBox(Message, Style, Title)

                If Response = MsgBoxResult.Yes Then

                    My.Computer.FileSystem.DeleteFile(savepath3 & "\" & ProjectNameLabel.Text & "\INSTALL.INI")

                    My.Computer.FileSystem.CopyFile(savepath3 & "mod.txt", savepath3 & "\" & ProjectNameLabel.Text & "\INSTALL.INI")

                    Dim targetLV As ListView = InstallList
                    Dim lvCount As Integer = targetLV.Items.Count
                    ' Each row adds a file-name line and a folder line below the template.
                    For h = 0 To lvCount - 1
                        oFileItem3 = targetLV.Items(h)
                        My.Computer.FileSystem.WriteAllText(savepath3 & "\" & ProjectNameLabel.Text & "\INSTALL.INI", oFileItem3.SubItems(0).Text & vbNewLine, True)
                        My.Computer.FileSystem.WriteAllText(savepath3 & "\" & ProjectNameLabel.Text & "\INSTALL.INI", oFileItem3.SubItems(1).Text & vbNewLine, True)
                    Next
                Else
                    ' nevermind, waste of time
                End If
            Else
                MsgBox("This Project is corrupt.  Cannot update Project Folders!")
            End If
        Else
            ' The empty-list branch skips the marker check and goes straight to confirmation.
            Dim Message As String = "You are going to save an empty List.  Continue?"
            Dim Style As MsgBoxStyle = vbYesNo
            Dim Title As String = "Project " & NameBox.Text
            Dim Response As MsgBoxResult = MsgBox(Message, Style, Title)

            If Response = MsgBoxResult.Yes Then

                ' After a Yes, the delete and copy leave INSTALL.INI holding only the template
                ' text, which clears all install entries. The file must still exist for the delete
                ' to succeed.
                My.Computer.FileSystem.DeleteFile(savepath3 & "\" & ProjectNameLabel.Text & "\INSTALL.INI")

                My.Computer.FileSystem.CopyFile(savepath3 & "mod.txt", savepath3 & "\" & ProjectNameLabel.Text & "\INSTALL.INI")

            Else
                ' nevermind, waste of time
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles ExclusiveSaveButton and saves EXCLUSIVE.INI alone. It follows the same branches as
    ''' InstallSaveButton, but writes one line per row.
    ''' </summary>
    Private Sub ExclusiveSaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExclusiveSaveButton.Click
        ' save EXCLUSIVE.INI
        Dim MainPath1 As String = CurDir()
        MainPath1 = Mid(MainPath1, 1, 2)
        Dim pathName As String = MainPath1 + "\Program Files\Close Combat"
        Dim savepath As String = pathName + "\ModSwapBuilder\"


        Dim oFileItem2 As ListViewItem

        If Not (ExclusiveList.Items.Count = 0) Then

            ' When the marker file is missing, a notice is shown and EXCLUSIVE.INI is left as it
            ' was.
            If My.Computer.FileSystem.FileExists(savepath & ProjectNameLabel.Text & ".ini") Then
                Dim Message As String = "Confirm overwrite?"
                Dim Style As MsgBoxStyle = vbYesNo
                Dim Title As String = "Project " & NameBox.Text
                Dim Response As MsgBoxResult = MsgBox(Message, Style, Title)

                If Response = MsgBoxResult.Yes Then

                    My.Computer.FileSystem.DeleteFile(savepath & "\" & ProjectNameLabel.Text & "\EXCLUSIVE.INI")

                    My.Computer.FileSystem.CopyFile(savepath & "mod.txt", savepath & "\" & ProjectNameLabel.Text & "\EXCLUSIVE.INI")


                    Dim targetLV As ListView = ExclusiveList
                    Dim lvCount As Integer = targetLV.Items.Count
                    For k = 0 To lvCount - 1
                        oFileItem2 = targetLV.Items(k)
                        ' Only column 0 is written, since exclusive rows carry no folder column.
                        My.Computer.FileSystem.WriteAllText(savepath & "\" & ProjectNameLabel.Text & "\EXCLUSIVE.INI", oFileItem2.SubItems(0).Text & vbNewLine, True)
                    Next

                Else
                    ' nevermind, waste of time
                End If
            Else
                MsgBox("This Project is corrupt.  Cannot update Project Folders!")
            End If
        Else
            ' An empty ExclusiveList can be saved as a template-only file after this confirmation.
            Dim Message As String = "You are going to save an empty List.  Continue?"
            Dim Style As MsgBoxStyle = vbYesNo
            Dim Title As String = "Project " & NameBox.Text
            Dim Response As MsgBoxResult = MsgBox(Message, Style, Title)

            If Response = MsgBoxResult.Yes Then

                ' DeleteFile throws if EXCLUSIVE.INI is absent, so resetting also requires the
                ' file to exist.
                My.Computer.FileSystem.DeleteFile(savepath & "\" & ProjectNameLabel.Text & "\EXCLUSIVE.INI")

                My.Computer.FileSystem.CopyFile(savepath & "mod.txt", savepath & "\" & ProjectNameLabel.Text & "\EXCLUSIVE.INI")

            Else
                ' nevermind, waste of time
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles ExclusiveAddButton. It appends only the bare file name of the picked file to
    ''' ExclusiveList and keeps the last pick's folder in RememberExclPath.
    ''' </summary>
    Private Sub ExclusiveAddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExclusiveAddButton.Click
        Dim MainPath1 As String = CurDir()
        MainPath1 = Mid(MainPath1, 1, 2)
        Dim pathName As String = MainPath1 + "\Program Files\Close Combat\Close Combat III"
        Dim fname As String
        ' "Default" in RememberExclPath selects the game folder as the start location. Otherwise
        ' the last pick's folder is used.
        If RememberExclPath.Text = "Default" Then
            OpenFileDialog1.InitialDirectory = pathName
        Else
            OpenFileDialog1.InitialDirectory = RememberExclPath.Text
        End If

        OpenFileDialog1.Filter = "All files (*.*)|*.*"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        fname = OpenFileDialog1.FileName
        If Not fname = "" Then RememberExclPath.Text = IO.Path.GetDirectoryName(fname)
        If Not fname = "" And Not LiesIn(fname, pathName & "\") Then
            MsgBox("Only files in " & pathName & " can be added.")
        ElseIf Not fname = "" Then
            Dim sfilename As String

            sfilename = fname.Remove(0, pathName.Length)

            Dim i = sfilename.Length()
            Dim szLetter As String = ""
            ' Same backward backslash scan as the other add handlers. In the example it yields
            ' "a.txt" as the entry.
            Do While Not (szLetter = "\" Or szLetter = IO.Path.DirectorySeparatorChar)
                i = i - 1
                szLetter = Mid$(sfilename, i, 1)
            Loop

            Dim strDName As String = Mid$(sfilename, i + 1, sfilename.Length - i)

            sfilename = Mid$(sfilename, 1, sfilename.Length - strDName.Length)


            Dim targetLV As ListView = ExclusiveList
            ' Only the first column's width is set, since exclusive rows carry a single column.
            targetLV.Columns(0).Width = 50

            ' writes a listitem to the exclusive list and names the item
            Dim itm1 As ListViewItem
            itm1 = New ListViewItem(strDName)

            ' Using the current Count as the index appends the entry at the end.
            i = targetLV.Items.Count
            ' inserts item in the list
            targetLV.Items.Insert(i, itm1)
            ' ends insert item in list

        Else
            ' nevermind, waste of time
        End If
    End Sub

    ' Button to save changes in the hide.ini file
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Handles Button6 and saves HIDE.INI alone, with the same marker check, overwrite
        ' confirmation and empty-list reset as the other single-list saves.
        Dim MainPath1 As String = CurDir()
        MainPath1 = Mid(MainPath1, 1, 2)
        Dim pathName As String = MainPath1 + "\Program Files\Close Combat"
        Dim savepath As String = pathName + "\ModSwapBuilder\"


        ' save WARNING function begin

        If Not (HideList.Items.Count = 0) Then

            ' The marker file is looked up by ProjectNameLabel, the same name that selects the
            ' project subfolder below.
            If My.Computer.FileSystem.FileExists(savepath & ProjectNameLabel.Text & ".ini") Then
                Dim Message As String = "Confirm overwrite?"
                Dim Style As MsgBoxStyle = vbYesNo
                Dim Title As String = "Project " & NameBox.Text
                Dim Response As MsgBoxResult = MsgBox(Message, Style, Title)

                If Response = MsgBoxResult.Yes Then

                    My.Computer.FileSystem.DeleteFile(savepath & "\" & ProjectNameLabel.Text & "\HIDE.INI")

                    My.Computer.FileSystem.CopyFile(savepath & "mod.txt", savepath & "\" & ProjectNameLabel.Text & "\HIDE.INI")

                    ' Declared inside the confirmed branch, since only the loop below uses it.
                    Dim oFileItem2 As ListViewItem

                    Dim targetLV As ListView = HideList
                    Dim lvCount As Integer = targetLV.Items.Count
                    For k = 0 To lvCount - 1
                        oFileItem2 = targetLV.Items(k)
                        ' Two lines per HideList row, file name then folder, the same layout as
                        ' the combined save.
                        My.Computer.FileSystem.WriteAllText(savepath & "\" & ProjectNameLabel.Text & "\HIDE.INI", oFileItem2.SubItems(0).Text & vbNewLine, True)
                        My.Computer.FileSystem.WriteAllText(savepath & "\" & ProjectNameLabel.Text & "\HIDE.INI", oFileItem2.SubItems(1).Text & vbNewLine, True)
                    Next
                Else
                    ' nevermind, waste of time
                End If
            Else
                MsgBox("This Project is corrupt.  Cannot update Project Folders!")
            End If
        Else
            ' An empty HideList leads to this prompt rather than a notice, so HIDE.INI can be
            ' reset to the template.
            Dim Message As String = "You are going to save an empty List.  Continue?"
            Dim Style As MsgBoxStyle = vbYesNo
            Dim Title As String = "Project " & NameBox.Text
            Dim Response As MsgBoxResult = MsgBox(Message, Style, Title)

            If Response = MsgBoxResult.Yes Then
                ' The delete must succeed before the template copy, so HIDE.INI must be present
                ' even when resetting.
                My.Computer.FileSystem.DeleteFile(savepath & "\" & ProjectNameLabel.Text & "\HIDE.INI")

                My.Computer.FileSystem.CopyFile(savepath & "mod.txt", savepath & "\" & ProjectNameLabel.Text & "\HIDE.INI")

            Else
                ' nevermind, waste of time
            End If
        End If
    End Sub

End Class
