' Drives the Build button on the Build tab (TabPage8) and checks what it leaves on disk. The
' constructor creates the Tanks project, saves units.txt into its install list, and writes the
' other list files and a read-me straight into the project folder. Each test then clicks Build and
' answers its question and two message boxes. It checks the MOD.INI sections, the files copied
' into Plugin, the export folder or the zip archive. Viewers and Eventually poll for processes and
' files that the build produces after the click returns.
Imports System.Diagnostics
Imports System.IO
Imports System.IO.Compression

''' <summary>Job 11: the build through the Project group's Build button, and its options.</summary>
Public Class BuildTests
    Inherits FormTest

    ''' <summary>
    ''' Resolves to a folder four levels above the test output directory; GetFullPath removes the
    ''' ".." parts so the path can go on PATH and into File.Copy.
    ''' </summary>
    Private Shared ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))

    Public Sub New()
        CreateProject()
        Tab(Form.TabPage2)
        Click(Form.InstallAddButton, Type(GameFile("Data/Base/units.txt", "tiger tank")))
        Click(Form.InstallSaveButton, Press("Yes"))
        ' Written after the install save, so these lists reach the build from disk and never pass
        ' through the window; HIDE, MAPS and MODS pair each name with a second line.
        File.WriteAllText(Folder & "EXCLUSIVE.INI", "units.txt" & vbCrLf & "start.cfg" & vbCrLf)
        File.WriteAllText(Folder & "HIDE.INI", "start.cfg" & vbCrLf & "/" & vbCrLf)
        File.WriteAllText(Folder & "MAPS.INI", "Beach" & vbCrLf & "<NoURL>" & vbCrLf)
        File.WriteAllText(Folder & "MODS.INI", "Tigers" & vbCrLf & "http://mods.example/tigers" & vbCrLf)
        File.WriteAllText(Folder & "Plugin/ReadMe.txt", "Read me")
        Tab(Form.TabPage8)
    End Sub

    <Fact>
    Public Sub BuildWritesModIniAndCopiesTheInstallFilesThenShowsIt()
        ' Puts the folder first on PATH, using Unix's ":" separator, so a program the build starts
        ' by name is found there before anywhere else.
        Environment.SetEnvironmentVariable("PATH", Stubs & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' Ids taken before the build, so that only viewers opened by this build are waited for and
        ' killed.
        Dim before = Viewers()
        Click(Form.ViewMODCheckBox)
        Click(Form.BuildButton, Press("Yes"), Press("OK"), Press("OK"))
        ' Skip(1) drops the first recorded text, which belongs to the Yes question; no export
        ' folder was chosen, hence the second message.
        Assert.Equal({"Project Plugin Built!", "No Files Exported.  No destination given"}, Messages.Skip(1))
        ' Example: the INSTALL.INI pair units.txt and /Data/Base/ becomes "units.txt=/Data/Base/",
        ' and Beach with <NoURL> becomes "Beach=" with nothing after "=".
        Assert.Equal({"[General]", "Name=Tanks", "Description=Heavy armour", "Game Version Required=1.2", "",
                      "[ExclusiveFiles]", "units.txt", "start.cfg", "",
                      "[InstallFiles]", "units.txt=/Data/Base/", "",
                      "[HideFiles]", "start.cfg=/", "",
                      "[RequiredMaps]", "Beach=", "",
                      "[RequiredMods]", "Tigers=http://mods.example/tigers", ""}, Lines("Plugin/MOD.INI"))
        Assert.Equal("tiger tank", File.ReadAllText(Folder & "Plugin/units.txt"))
        Assert.Equal("Read me", File.ReadAllText(Folder & "Plugin/ReadMe.txt"))
        ' Polls for up to about ten seconds; the new viewers are then killed so they do not
        ' outlive the test.
        Assert.True(Eventually(Function() Viewers().Except(before).Any()))
        For Each viewer In Viewers().Except(before)
            Process.GetProcessById(viewer).Kill()
        Next
    End Sub

    <Fact>
    Public Sub BuildExportsEveryPluginFileToThePickedFolder()
        Dim export = Drive & "/Export"
        Directory.CreateDirectory(export)
        ' The folder button stays disabled until Export Files is checked.
        Assert.False(Form.OtherFolderButton.Enabled)
        Click(Form.ExportFilesCheckBox)
        Click(Form.OtherFolderButton, Browse(export))
        Assert.Equal(export, Form.ExportPathBox.Text)
        ' Cancelling the browser keeps the folder already chosen.
        Click(Form.OtherFolderButton, Press("Cancel"))
        Assert.Equal(export, Form.ExportPathBox.Text)
        Click(Form.BuildButton, Press("Yes"), Press("OK"), Press("OK"))
        ' Ordinal sorting makes the comparison independent of the order in which GetFiles returns
        ' names.
        Assert.Equal({"MOD.INI", "ReadMe.txt", "units.txt"}, Directory.GetFiles(export).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal))
        Assert.Equal(File.ReadAllText(Folder & "Plugin/MOD.INI"), File.ReadAllText(export & "/MOD.INI"))
    End Sub

    <Fact>
    Public Sub BuildArchivesThePluginWhenTheArchiverIsThere()
        Directory.CreateDirectory(Drive & "/C:/Program Files/WinZip")
        File.Copy(Stubs & "/wzzip", Drive & "/C:/Program Files/WinZip/wzzip.exe")
        ' Archiver's backslashes are not separators here, so this copy becomes a single file in
        ' /d; cp -p keeps the copied file's permission bits.
        Process.Start("cp", "-p """ & Stubs & "/wzzip"" """ & Archiver & """").WaitForExit()
        ' A fresh window is shown once both archiver copies exist, and the project is then
        ' reopened from Tanks.ini.
        Form = Open()
        Click(Form.OpenProjectButton, Type(Builder & "Tanks.ini"))
        Tab(Form.TabPage8)
        Click(Form.ExportFilesCheckBox)
        Assert.True(Form.OtherFolderButton.Enabled)
        Click(Form.CreatePluginCheckBox)
        ' Checking Create Plugin clears Export Files and disables its folder button.
        Assert.False(Form.ExportFilesCheckBox.Checked)
        Assert.False(Form.OtherFolderButton.Enabled)
        Click(Form.BuildButton, Press("Yes"), Press("OK"), Press("OK"))
        Assert.Equal("Archive (zip) file created!", Messages.Last())
        Assert.True(Eventually(Function() File.Exists(Folder & "Tanks.zip")))
        Using archive = ZipFile.OpenRead(Folder & "Tanks.zip")
            Assert.Equal({"MOD.INI", "ReadMe.txt", "units.txt"}, archive.Entries.Select(Function(f) f.Name).OrderBy(Function(f) f, StringComparer.Ordinal))
        End Using
    End Sub

    ''' <summary>Ids of the running xmessage processes, which the Notepad stand-in shows files with.</summary>
    Private Shared Function Viewers() As List(Of Integer)
        Dim ids As New List(Of Integer)
        For Each running In Process.GetProcesses()
            Try
                ' A process can end between GetProcesses and reading its name, which throws; that
                ' process is skipped.
                If running.ProcessName.EndsWith("xmessage") Then ids.Add(running.Id)
            Catch ended As InvalidOperationException
            End Try
        Next
        Return ids
    End Function

    ''' <summary>
    ''' Checks before each 100 ms sleep: a condition that is already true returns at once, and 100
    ''' failures give up after about ten seconds.
    ''' </summary>
    Private Shared Function Eventually(condition As Func(Of Boolean)) As Boolean
        For i = 1 To 100
            If condition() Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function
End Class
