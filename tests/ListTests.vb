' Tests the exclusive, install, hide, maps and mods lists on their own tabs. Entries are added
' through the file dialog or input boxes with Type. A row is edited by clicking it, changing a box
' and pressing the update button. The list is saved with a Yes reply and then read back from its
' .INI file. Files hold one line per name, or a name line followed by its folder or URL.
Imports System.IO

''' <summary>Jobs 6 to 10: the exclusive, install, hide, maps and mods lists, their edits and saves.</summary>
Public Class ListTests
    Inherits FormTest

    Public Sub New()
        CreateProject()
    End Sub

    <Fact>
    Public Sub ExclusiveAddsPickedNamesAndSaves()
        Tab(Form.TabPage7)
        Click(Form.ExclusiveAddButton, Type(GameFile("Data/Base/units.txt")))
        Click(Form.ExclusiveAddButton, Type(GameFile("readme.cc3")))
        Click(Form.ExclusiveAddButton, Type(Outside("a.txt")))
        ' Messages is cleared on every Click, so this single message belongs to the outside file,
        ' which is refused.
        Assert.Single(Messages)
        Click(Form.ExclusiveSaveButton, Press("Yes"))
        ' Only bare file names are stored, without their folders.
        Assert.Equal({"units.txt", "readme.cc3"}, Lines("EXCLUSIVE.INI"))
    End Sub

    <Fact>
    Public Sub InstallAddsNameAndFolderRowsThatCanBeEditedAndSaves()
        Tab(Form.TabPage2)
        Click(Form.InstallAddButton, Type(GameFile("Data/Base/units.txt")))
        Click(Form.InstallAddButton, Type(GameFile("Data/Maps/Beach.bgm")))
        Click(Form.InstallAddButton, Type(Outside("a.txt")))
        Assert.Equal({"Only files in /d\Program Files\Close Combat\Close Combat III can be added."}, Messages)
        ' This file sits next to the game folder and its name starts with the game folder's name,
        ' yet it is still refused with one message.
        Click(Form.InstallAddButton, Type(Outside("Program Files/Close Combat/Close Combat IIIx.txt")))
        Assert.Single(Messages)
        ' Adding an install file also adds its name to the exclusive list.
        Assert.Equal({"units.txt", "Beach.bgm"}, Rows(Form.ExclusiveList))
        ClickRow(Form.InstallList, 0)
        ' The folder is shown relative to the game folder, with a leading and a trailing slash.
        Assert.Equal("/Data/Base/", Form.InstallPathBox.Text)
        Form.InstallPathBox.Text = "/Data/Other/"
        Click(Form.InstallFileUpdateButton)
        Assert.False(Form.InstallPathBox.Enabled)
        Click(Form.InstallFileUpdateButton)
        Click(Form.InstallSaveButton, Press("Yes"))
        ' The edited row is saved after the untouched one: Beach.bgm first, then units.txt with
        ' its new folder.
        Assert.Equal({"Beach.bgm", "/Data/Maps/", "units.txt", "/Data/Other/"}, Lines("INSTALL.INI"))
    End Sub

    <Fact>
    Public Sub HideAddsNameAndFolderRowsAndSaves()
        Tab(Form.TabPage3)
        Click(Form.Button5, Type(GameFile("Data/Base/units.txt")))
        Click(Form.Button5, Type(GameFile("start.cfg")))
        Click(Form.Button5, Type(Outside("a.txt")))
        Assert.Single(Messages)
        Click(Form.Button6, Press("Yes"))
        ' A file at the game folder's root is stored with the folder "/".
        Assert.Equal({"units.txt", "/Data/Base/", "start.cfg", "/"}, Lines("HIDE.INI"))
    End Sub

    <Fact>
    Public Sub MapsAddPickedMapsWithOrWithoutUrlThatCanBeUpdatedAndSaves()
        Tab(Form.TabPage4)
        GameFile("Maps/Beach.bgm")
        ' Two replies: the file dialog, then the URL input box.
        Click(Form.Button7, Type("Beach.bgm"), Type("http://maps.example/beach"))
        ' An empty URL is shown as <NoURL>, and the map name loses its .bgm extension.
        Click(Form.Button7, Type(GameFile("Maps/Hill.bgm")), Type(""))
        ' A refused file gets no URL question, so the single reply is used up.
        Click(Form.Button7, Type(Outside("b.bgm")))
        Assert.Single(Messages)
        Assert.Equal({"Beach|http://maps.example/beach", "Hill|<NoURL>"}, Rows(Form.MapsList))
        ClickRow(Form.MapsList, 1)
        Assert.Equal("<NoURL>", Form.MapsPathBox.Text)
        Form.MapsPathBox.Text = "http://maps.example/hill"
        Click(Form.Button1)
        ClickRow(Form.MapsList, 0)
        Form.MapsPathBox.Text = ""
        Click(Form.Button1)
        Click(Form.Button1)
        Assert.False(Form.MapsPathBox.Enabled)
        Click(Form.Button8, Press("Yes"))
        ' Hill was updated before Beach and is saved first; Beach's emptied URL becomes <NoURL>.
        Assert.Equal({"Hill", "http://maps.example/hill", "Beach", "<NoURL>"}, Lines("MAPS.INI"))
    End Sub

    <Fact>
    Public Sub ModsAddTypedNamesThatCanBeUpdatedAndSaves()
        Tab(Form.TabPage5)
        Click(Form.Button9, Type("Tigers"), Type("http://mods.example/tigers"))
        Click(Form.Button9, Type("Panthers"), Type(""))
        ' Cancelling the name box adds no row.
        Click(Form.Button9, Press("Cancel"))
        Assert.Equal({"Tigers|http://mods.example/tigers", "Panthers|<NoURL>"}, Rows(Form.ModsList))
        ClickRow(Form.ModsList, 0)
        Assert.Equal("Tigers", Form.ModsFileBox.Text)
        Form.ModsPathBox.Text = ""
        Click(Form.Button11)
        Click(Form.Button11)
        Assert.False(Form.ModsPathBox.Enabled)
        Click(Form.Button10, Press("Yes"))
        ' Tigers, updated with an empty URL, is saved after Panthers with <NoURL>.
        Assert.Equal({"Panthers", "<NoURL>", "Tigers", "<NoURL>"}, Lines("MODS.INI"))
    End Sub

    <Fact>
    Public Sub SavingAnEmptyListAsksAndResetsTheFileToTheTemplate()
        File.WriteAllText(Folder & "HIDE.INI", "start.cfg" & vbCrLf & "/" & vbCrLf)
        Tab(Form.TabPage3)
        ' No keeps the file as it was, even though the list is empty.
        Click(Form.Button6, Press("No"))
        Assert.Equal({"start.cfg", "/"}, Lines("HIDE.INI"))
        Click(Form.Button6, Press("Yes"))
        Assert.Equal({"You are going to save an empty List.  Continue?"}, Messages)
        ' Yes resets HIDE.INI to the exact contents of the builder's mod.txt.
        Assert.Equal(File.ReadAllText(Builder & "mod.txt"), File.ReadAllText(Folder & "HIDE.INI"))
    End Sub

    <Fact>
    Public Sub ListSavesAskBeforeOverwritingAndNeedTheProjectFile()
        Tab(Form.TabPage5)
        Click(Form.Button9, Type("Tigers"), Type(""))
        File.WriteAllText(Folder & "MODS.INI", "Panthers" & vbCrLf & "<NoURL>" & vbCrLf)
        Click(Form.Button10, Press("No"))
        ' The file on disk differs from the list, so Save asks first; No keeps the file.
        Assert.Equal({"Confirm overwrite?"}, Messages)
        File.Delete(Builder & Project & ".ini")
        Click(Form.Button10)
        ' Without Tanks.ini the save stops with this message, and MODS.INI keeps the text written
        ' above.
        Assert.Equal({"This Project is corrupt.  Cannot update Project Folders!"}, Messages)
        Assert.Equal({"Panthers", "<NoURL>"}, Lines("MODS.INI"))
    End Sub
End Class
