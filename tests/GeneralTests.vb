' Covers opening a project, saving its general information and importing its read-me and banner.
' Every test starts from the Tanks project that the constructor creates. Tests write project files
' directly, show a fresh window and open Tanks.ini by typing its path into the file dialog. They
' then check the text boxes, the banner picture and the five lists. Other tests check what
' GENERAL.INI and the Plugin folder hold after saves and imports, and the messages shown when the
' project file or folder is gone.
Imports System.Drawing
Imports System.IO

''' <summary>Jobs 3 to 5: open a project, save its general info, import its read-me and banner.</summary>
Public Class GeneralTests
    Inherits FormTest

    Public Sub New()
        CreateProject()
    End Sub

    <Fact>
    Public Sub OpenFillsTheWindowWithTheOpenedProjectOnly()
        File.WriteAllText(Folder & "Plugin/ReadMe.txt", "Read me")
        ' A 4×4 bitmap, so that a width of 4 later proves this banner was loaded.
        Using banner As New Bitmap(4, 4)
            banner.Save(Folder & "Plugin/banner.bmp", Imaging.ImageFormat.Bmp)
        End Using
        File.WriteAllText(Folder & "EXCLUSIVE.INI", "units.txt" & vbCrLf)
        File.WriteAllText(Folder & "INSTALL.INI", "units.txt" & vbCrLf & "/Data/Base/" & vbCrLf)
        File.WriteAllText(Folder & "HIDE.INI", "start.cfg" & vbCrLf & "/" & vbCrLf)
        File.WriteAllText(Folder & "MAPS.INI", "Beach" & vbCrLf & "<NoURL>" & vbCrLf)
        File.WriteAllText(Folder & "MODS.INI", "Tigers" & vbCrLf & "http://mods.example/tigers" & vbCrLf)
        ' A new window, so every field checked below can only come from opening the project.
        Form = Open()
        Click(Form.OpenProjectButton, Type(Builder & Project & ".ini"))
        ClickRow(Form.InstallList, 0)
        ' Opening again after a row was selected must replace the lists rather than add to them,
        ' which leaves one row per entry below.
        Click(Form.OpenProjectButton, Type(Builder & Project & ".ini"))
        Tab(Form.TabPage2)
        Click(Form.InstallFileUpdateButton)
        ' Name, description and version come from the GENERAL.INI written by CreateProject.
        Assert.Equal({Project, "Heavy armour", "1.2", "Read me"}, {Form.NameBox.Text, Form.DescriptionBox.Text, Form.VersionBox.Text, Form.ReadMeBox.Text})
        Assert.Equal(4, Form.PictureBox2.Image.Width)
        Assert.Equal({"units.txt"}, Rows(Form.ExclusiveList))
        ' Rows joins each item's subitems with "|", so a name and its folder read as
        ' "units.txt|/Data/Base/".
        Assert.Equal({"units.txt|/Data/Base/"}, Rows(Form.InstallList))
        Assert.Equal({"start.cfg|/"}, Rows(Form.HideList))
        Assert.Equal({"Beach|<NoURL>"}, Rows(Form.MapsList))
        Assert.Equal({"Tigers|http://mods.example/tigers"}, Rows(Form.ModsList))
        Assert.True(Form.TabControl1.Enabled)
        Assert.True(Form.BuildButton.Enabled)
        Tab(Form.TabPage2)
        Click(Form.InstallSaveButton, Press("Yes"))
        ' Saving the reopened install list writes back the same name and folder lines.
        Assert.Equal({"units.txt", "/Data/Base/"}, Lines("INSTALL.INI"))

        Click(Form.NewProjectButton)
        Form.ProjectBox.Text = "Other"
        Click(Form.CreateButton)
        Click(Form.OpenProjectButton, Type(Builder & "Other.ini"))
        ' The project Other was just created, so empty lists show that nothing from Tanks carries
        ' over.
        For Each list In {Form.ExclusiveList, Form.InstallList, Form.HideList, Form.MapsList, Form.ModsList}
            Assert.Empty(list.Items)
        Next
    End Sub

    <Fact>
    Public Sub OpenRefusesAFileThatPointsAtNoProject()
        File.WriteAllText(Builder & "Nothing.ini", "Nothing")
        Form = Open()
        Click(Form.OpenProjectButton, Type(Builder & "Nothing.ini"))
        ' The .ini holds only the word Nothing; opening it shows this message, leaves the name
        ' empty and keeps the tabs disabled.
        Assert.Equal({"Invalid Project File.  Cannot Open Project"}, Messages)
        Assert.Equal("", Form.NameBox.Text)
        Assert.False(Form.TabControl1.Enabled)
    End Sub

    <Fact>
    Public Sub SaveRewritesGeneralInfoAfterConfirming()
        Form.DescriptionBox.Text = "Light armour"
        Form.VersionBox.Text = "2.0"
        ' Answering No leaves the three lines of GENERAL.INI (name, description, version) as they
        ' were.
        Click(Form.SaveButton, Press("No"))
        Assert.Equal({Project, "Heavy armour", "1.2"}, Lines("GENERAL.INI"))
        Click(Form.SaveButton, Press("Yes"))
        Assert.Equal({Project, "Light armour", "2.0"}, Lines("GENERAL.INI"))
        File.Delete(Builder & Project & ".ini")
        ' With Tanks.ini gone, Save reports corruption; no reply is queued, so Answer just closes
        ' the message.
        Click(Form.SaveButton)
        Assert.Equal({"This Project is corrupt.  Cannot update Project Folders!"}, Messages)
    End Sub

    <Fact>
    Public Sub ImportShowsTheReadMeAndBannerAndCopiesThemIntoPlugin()
        File.WriteAllText(Drive & "/first.txt", "First")
        File.WriteAllText(Drive & "/second.txt", "Second")
        Using banner As New Bitmap(4, 4)
            banner.Save(Drive & "/banner.bmp", Imaging.ImageFormat.Bmp)
        End Using
        Click(Form.ReadMeImportButton, Type(Drive & "/first.txt"))
        ' A second import replaces the first, both in the box and in Plugin/ReadMe.txt.
        Click(Form.ReadMeImportButton, Type(Drive & "/second.txt"))
        Assert.Equal("Second", Form.ReadMeBox.Text)
        Assert.Equal("Second", File.ReadAllText(Folder & "Plugin/ReadMe.txt"))
        Click(Form.BannerImportButton, Type(Drive & "/banner.bmp"))
        Assert.Equal(4, Form.PictureBox2.Image.Width)
        ' The banner is copied byte for byte.
        Assert.Equal(File.ReadAllBytes(Drive & "/banner.bmp"), File.ReadAllBytes(Folder & "Plugin/banner.bmp"))
    End Sub

    <Fact>
    Public Sub ImportWithoutProjectFolderCopiesNothing()
        File.WriteAllText(Drive & "/first.txt", "First")
        ' Deleting the project folder makes Import report the error and create nothing in Plugin.
        Directory.Delete(Folder, True)
        Click(Form.ReadMeImportButton, Type(Drive & "/first.txt"))
        Assert.Equal({"Error! No Project Folder, cannot Import"}, Messages)
        Assert.False(File.Exists(Folder & "Plugin/ReadMe.txt"))
    End Sub
End Class
