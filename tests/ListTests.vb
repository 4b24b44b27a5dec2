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
        Click(Form.ExclusiveSaveButton, Press("Yes"))
        Assert.Equal({"units.txt", "readme.cc3"}, Lines("EXCLUSIVE.INI"))
    End Sub

    <Fact>
    Public Sub InstallAddsNameAndFolderRowsThatCanBeEditedAndSaves()
        Tab(Form.TabPage2)
        Click(Form.InstallAddButton, Type(GameFile("Data/Base/units.txt")))
        Click(Form.InstallAddButton, Type(GameFile("Data/Maps/Beach.bgm")))
        Assert.Equal({"units.txt", "Beach.bgm"}, Rows(Form.ExclusiveList))
        ClickRow(Form.InstallList, 0)
        Assert.Equal("/Data/Base/", Form.InstallPathBox.Text)
        Form.InstallPathBox.Text = "/Data/Other/"
        Click(Form.InstallFileUpdateButton)
        Assert.False(Form.InstallPathBox.Enabled)
        Click(Form.InstallSaveButton, Press("Yes"))
        Assert.Equal({"Beach.bgm", "/Data/Maps/", "units.txt", "/Data/Other/"}, Lines("INSTALL.INI"))
    End Sub

    <Fact>
    Public Sub HideAddsNameAndFolderRowsAndSaves()
        Tab(Form.TabPage3)
        Click(Form.Button5, Type(GameFile("Data/Base/units.txt")))
        Click(Form.Button5, Type(GameFile("start.cfg")))
        Click(Form.Button6, Press("Yes"))
        Assert.Equal({"units.txt", "/Data/Base/", "start.cfg", "/"}, Lines("HIDE.INI"))
    End Sub
End Class
