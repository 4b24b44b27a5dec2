' Drives the project window through its buttons and text box, then checks both the files written
' on disk and the state of its controls. The tests share the inherited Form, Builder, Folder and
' Project members; CreateProject sets up an existing project before the checks that need one, and
' Press answers the question raised by a Click.
Imports System.IO

Public Class ProjectTests
    Inherits FormTest

    <Fact>
    Public Sub StartOpensTheWindowAndMakesTheBuilderFolder()
        ' The builder folder is deleted recursively first, so the check below shows that Open
        ' itself recreates it.
        Directory.Delete(Builder, True)
        Form = Open()
        Assert.True(Form.Visible)
        Assert.True(Directory.Exists(Builder))
        Assert.False(Form.CreatePluginCheckBox.Enabled)
    End Sub

    <Fact>
    Public Sub CreateMakesEveryFileOfTheProject()
        CreateProject()
        Assert.Equal(Project, File.ReadAllText(Builder & Project & ".ini"))
        ' Plugin/MOD.INI sits under Folder, not Builder, as the last test also checks.
        For Each name In {"EXCLUSIVE.INI", "INSTALL.INI", "HIDE.INI", "MAPS.INI", "MODS.INI", "Plugin/MOD.INI"}
            Assert.Equal("", File.ReadAllText(Folder & name))
        Next
        Assert.Equal({Project, "Heavy armour", "1.2"}, Lines("GENERAL.INI"))
        Assert.True(Form.TabControl1.Enabled)
        Assert.True(Form.BuildButton.Enabled)
        Assert.Equal(Project, Form.ProjectNameLabel.Text)
    End Sub

    <Fact>
    Public Sub CreateAsksBeforeOverwritingAndAnEmptyNameCreatesNothing()
        CreateProject()
        File.WriteAllText(Folder & "MAPS.INI", "Beach" & vbCrLf & "<NoURL>" & vbCrLf)
        Click(Form.NewProjectButton)
        Form.ProjectBox.Text = ""
        Form.ProjectBox.Text = Project
        ' Answering No must keep the hand-edited MAPS.INI and raise exactly one message.
        Click(Form.CreateButton, Press("No"))
        Assert.Equal({"Beach", "<NoURL>"}, Lines("MAPS.INI"))
        Assert.Single(Messages)

        Click(Form.NewProjectButton)
        Form.ProjectBox.Text = ""
        Click(Form.CreateButton)
        ' An empty name adds nothing, so Builder still holds three entries and the name box stays
        ' open.
        Assert.Equal(3, Directory.GetFileSystemEntries(Builder).Length)
        Assert.True(Form.ProjectBox.Visible)

        Form = Open()
        Click(Form.NewProjectButton)
        Form.ProjectBox.Text = Project
        ' Answering Yes overwrites the project, so MAPS.INI is emptied again.
        Click(Form.CreateButton, Press("Yes"))
        Assert.Equal("", File.ReadAllText(Folder & "MAPS.INI"))
        Assert.True(File.Exists(Folder & "Plugin/MOD.INI"))
        Assert.False(Directory.Exists(Builder & "Plugin"))
    End Sub

    <Fact>
    Public Sub CancelLeavesTheTabsAsNewFoundThem()
        ' Cancel restores whatever tab state New found: disabled with no project, enabled once one
        ' exists.
        Click(Form.NewProjectButton)
        Click(Form.CancelProjectButton)
        Assert.False(Form.TabControl1.Enabled)
        Assert.True(Form.Label10.Visible)
        CreateProject()
        Click(Form.NewProjectButton)
        Assert.False(Form.TabControl1.Enabled)
        Click(Form.CancelProjectButton)
        Assert.True(Form.TabControl1.Enabled)
        Assert.False(Form.ProjectBox.Visible)
        Assert.True(Form.NewProjectButton.Enabled)
    End Sub
End Class
