Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests: runs the real PluginBuilder in the start folder /d (its drive "D:"), with
''' mod.txt installed in an empty builder folder, and answers the modal forms its clicks open.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Public Const Drive As String = "/d"
    Public Const Builder As String = Drive & "/Program Files/Close Combat/ModSwapBuilder/"
    Public Const Game As String = Drive & "/Program Files/Close Combat/Close Combat III/"
    Public Const Project As String = "Tanks"
    Public Const Folder As String = Builder & Project & "/"
    Public Const Archiver As String = Drive & "/C:\Program Files\WinZip\wzzip.exe"
    Private Const Marker As String = Drive & "/.modswap-tests"

    Protected Form As PluginBuilder
    ''' <summary>Texts of the message boxes shown during the last Click.</summary>
    Protected ReadOnly Messages As New List(Of String)
    Private ReadOnly Replies As New Queue(Of Action(Of Form))
    Private Answered As Form
    Private Waited As Integer

    Protected Sub New()
        If Directory.Exists(Drive) And Not File.Exists(Marker) Then Throw New InvalidOperationException(Drive & " belongs to someone else")
        If Directory.Exists(Drive) Then Directory.Delete(Drive, True)
        Directory.CreateDirectory(Builder)
        Directory.CreateDirectory(Game & "Maps")
        File.WriteAllText(Marker, "")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "mod.txt"), Builder & "mod.txt")
        Directory.SetCurrentDirectory(Drive)
        Form = Open()
    End Sub

    ''' <summary>Shows a fresh window, as the program's start does.</summary>
    Protected Function Open() As PluginBuilder
        Dim started As New PluginBuilder
        started.Show()
        Application.DoEvents()
        Return started
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each shown As Form In Application.OpenForms.Cast(Of Form).ToList()
            shown.Dispose()
        Next
        Directory.SetCurrentDirectory("/")
        Directory.Delete(Drive, True)
    End Sub

    ''' <summary>
    ''' Clicks a control as a user would (nothing happens while it is hidden or disabled) and
    ''' answers the modal forms it opens with the replies, in order; every reply must be used.
    ''' </summary>
    Protected Sub Click(target As Control, ParamArray answers() As Action(Of Form))
        For Each reply In answers
            Replies.Enqueue(reply)
        Next
        Messages.Clear()
        Answered = Nothing
        Using watch As New Timer With {.Interval = 20}
            AddHandler watch.Tick, AddressOf Answer
            watch.Start()
            If target.CanSelect Then Raise(target, "OnClick", EventArgs.Empty)
            Application.DoEvents()
        End Using
        Assert.Empty(Replies)
    End Sub

    ''' <summary>Clicks the row as a user would, so that it is the focused item.</summary>
    Protected Sub ClickRow(list As ListView, row As Integer)
        list.Items(row).Focused = True
        list.Items(row).Selected = True
        Raise(list, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    Protected Sub Tab(page As TabPage)
        Form.TabControl1.SelectedTab = page
        Application.DoEvents()
    End Sub

    Private Shared Sub Raise(target As Control, method As String, args As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        If Answered IsNot Nothing AndAlso Answered.Visible Then
            Waited += 1
            If Waited = 250 Then Answered.Close()
            Return
        End If
        Waited = 0
        Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible And TypeOf f IsNot PluginBuilder)
        Answered = dialog
        If dialog Is Nothing Then Return
        Dim text = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If text IsNot Nothing Then Messages.Add(CStr(text.GetValue(dialog)))
        If Replies.Count = 0 Then dialog.Close() Else Replies.Dequeue()(dialog)
    End Sub

    ''' <summary>Presses the button with this text: Yes, No, OK, Cancel.</summary>
    Protected Shared Function Press(text As String) As Action(Of Form)
        Return Sub(dialog) Controls(dialog).OfType(Of Button).First(Function(b) b.Text = text).PerformClick()
    End Function

    ''' <summary>Types into InputBox's text box, or the file dialog's file name box, then accepts.</summary>
    Protected Shared Function Type(value As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim box = dialog.Controls.Cast(Of Control).First(Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown))
                   box.Text = value
                   Controls(dialog).OfType(Of Button).First(Function(b) b.Text = "OK" Or b.Text = "Open").PerformClick()
               End Sub
    End Function

    ''' <summary>Opens the folder browser's tree down to the folder, selects it, then OK.</summary>
    Protected Shared Function Browse(folder As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim tree = dialog.Controls.OfType(Of TreeView).First()
                   Dim node = tree.Nodes(0)
                   Do Until RealPath(node) = folder
                       node.Expand()
                       node = node.Nodes.Cast(Of TreeNode).First(Function(c) RealPath(c) = "MyComputer://" OrElse (folder & "/").StartsWith(RealPath(c).TrimEnd("/"c) & "/"))
                   Loop
                   tree.SelectedNode = node
                   Press("OK")(dialog)
               End Sub
    End Function

    Private Shared Function RealPath(node As TreeNode) As String
        Return CStr(node.GetType().GetProperty("RealPath").GetValue(node))
    End Function

    Private Shared Function Controls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    ''' <summary>New, the name, Create: the project Tanks with its description and version.</summary>
    Protected Sub CreateProject()
        Form.DescriptionBox.Text = "Heavy armour"
        Form.VersionBox.Text = "1.2"
        Click(Form.NewProjectButton)
        Form.ProjectBox.Text = Project
        Click(Form.CreateButton)
    End Sub

    ''' <summary>Makes a file under the game folder and returns its full path.</summary>
    Protected Shared Function GameFile(name As String, Optional text As String = "data") As String
        Directory.CreateDirectory(Path.GetDirectoryName(Game & name))
        File.WriteAllText(Game & name, text)
        Return Game & name
    End Function

    ''' <summary>Makes a file under the drive but outside the game folder and returns its path.</summary>
    Protected Shared Function Outside(name As String) As String
        File.WriteAllText(Drive & "/" & name, "data")
        Return Drive & "/" & name
    End Function

    Protected Shared Function Lines(file As String) As String()
        Return IO.File.ReadAllLines(Folder & file)
    End Function

    Protected Shared Function Rows(list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray()
    End Function
End Class
