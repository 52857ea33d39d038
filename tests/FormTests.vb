''' <summary>
''' The jobs of frmSync, run through the form as the program shows it: its controls are found by
''' name, filled in and clicked as a user would. Nothing here may end in a MsgBox, which would
''' wait for a click.
''' </summary>
Public Class FormTests
    Implements IDisposable

    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Window As New frmSync

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Root, "des"))
        Window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Window.Close()
        Directory.Delete(Root, True)
    End Sub

    Private Function Find(ByVal Name As String) As Control
        Return Window.Controls.Find(Name, True)(0)
    End Function

    Private Function Write(ByVal Name As String, ByVal Text As String) As String
        Dim FullName As String = Path.Combine(Root, Name)
        Directory.CreateDirectory(Path.GetDirectoryName(FullName))
        File.WriteAllText(FullName, Text)
        Return FullName
    End Function

    ' Puts src, with Ending after it, and des into the two boxes, clicks Start Synchronize and
    ' returns what Activity lists.
    Private Function Synchronize(Optional ByVal Ending As String = "") As String()
        Find("SourceBox").Text = Path.Combine(Root, "src") & Ending
        Find("DesBox").Text = Path.Combine(Root, "des")
        CType(Find("Start"), Button).PerformClick()
        Return CType(Find("CopiedFiles"), ListBox).Items.Cast(Of String).ToArray()
    End Function

    <Fact>
    Public Sub WindowOpensWithBothTabs()
        Dim Tabs = CType(Find("TabControl1"), TabControl).TabPages
        Assert.Equal({"Folder Synchronize", "About"}, Tabs.Cast(Of TabPage).Select(Function(Page) Page.Text))
        Assert.StartsWith("ZenteNia", Find("Label2").Text)
    End Sub

    <Fact>
    Public Sub EachBrowseButtonPutsThePickedFolderIntoItsBox()
        Dim Home As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        For Each Pair In {({"SourceBrowse", "SourceBox"}), ({"DesBrowse", "DesBox"})}
            Find(Pair(1)).Text = ""
            Dim Prompt As String = Nothing
            ' The dialog is modal: this timer ticks inside its loop, picks the home folder and clicks OK.
            Dim Picker As New Timer With {.Interval = 100}
            AddHandler Picker.Tick,
                Sub()
                    Dim Dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(Open) Open IsNot Window)
                    If Dialog Is Nothing Then Exit Sub
                    Picker.Stop()
                    Dim Controls = Dialog.Controls.Cast(Of Control)
                    Prompt = Controls.OfType(Of Label).First().Text
                    Dim Tree = Controls.OfType(Of TreeView).Single()
                    Tree.SelectedNode = Tree.Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(Node) Node.Text = "Personal")
                    Controls.OfType(Of Button).Single(Function(Item) Item.Text = "OK").PerformClick()
                End Sub
            Picker.Start()
            CType(Find(Pair(0)), Button).PerformClick()
            Picker.Dispose()
            Assert.Equal("Choose a folder:", Prompt)
            Assert.Equal(Home, Find(Pair(1)).Text)
        Next
    End Sub

    <Fact>
    Public Sub StartMirrorsTheSourceAndListsEachCopiedFile()
        Dim Top = Write("src/top.txt", "top")
        Dim Nested = Write("src/sub/a.txt", "a")
        Directory.CreateDirectory(Path.Combine(Root, "src/empty"))
        Write("des/stale.txt", "stale")
        Write("des/sub/stale2.txt", "stale")
        Write("des/old/deeper/z.txt", "z")

        Assert.Equal({Nested, Top, "Done!"}, Synchronize())

        Dim Des As String = Path.Combine(Root, "des")
        Assert.Equal({"empty", "sub"}, Directory.GetDirectories(Des).Select(Function(Dir) Path.GetFileName(Dir)).OrderBy(Function(Name) Name))
        Assert.Equal({"sub/a.txt", "top.txt"}, Directory.GetFiles(Des, "*", SearchOption.AllDirectories).Select(Function(Name) Name.Substring(Des.Length + 1)).OrderBy(Function(Name) Name))
        Assert.Equal("a", File.ReadAllText(Path.Combine(Des, "sub/a.txt")))

        ' A source that keeps its trailing separator, as a root such as "/" does, still mirrors into des.
        Write("src/sub/b.txt", "b")
        Assert.Equal("Done!", Synchronize(Path.DirectorySeparatorChar).Last())
        Assert.Equal("b", File.ReadAllText(Path.Combine(Des, "sub/b.txt")))
    End Sub

    <Fact>
    Public Sub NextRunCopiesOnlyAFileWhoseLastWriteTimeChanged()
        Write("src/same.txt", "same")
        Dim Changed = Write("src/changed.txt", "old")
        Synchronize()
        ' An older time differs too, and overwrites the copy.
        File.WriteAllText(Changed, "new")
        File.SetLastWriteTime(Changed, File.GetLastWriteTime(Changed).AddDays(-1))

        Assert.Equal({Changed, "Done!"}, Synchronize())
        Assert.Equal("new", File.ReadAllText(Path.Combine(Root, "des/changed.txt")))
    End Sub
End Class
