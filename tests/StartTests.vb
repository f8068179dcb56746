' Issue jobs: first run and log in, from the program's start.
Public Class StartTests

    <Fact>
    Public Sub FirstRunRefusesBadInputThenCreatesTheUserAndLogsIn()
        ZenleLiaProgram.Start()
        Assert.True(Forms.FirstRun.Visible)
        For Each bad In {({"", Password, Password}), ({User, "short", "short"}), ({User, Password, "secret2"})}
            Dialogs.Messages.Clear()
            FirstRun(bad(0), bad(1), bad(2))
            Assert.StartsWith("Please fill in all fields", Dialogs.Messages.Single())
            Assert.True(Forms.FirstRun.Visible)
        Next
        FirstRun(User, Password, Password)
        Assert.True(Pump(Function() Forms.login.Visible))
        Assert.Equal(Path.GetFullPath(Path.Combine(DataFolder(), "..", "images")), Path.GetFullPath(ZenleLia.My.Settings.imagesFolder))

        LogIn(User, "wrong!")
        Assert.False(Forms.Form1.Visible)
        Assert.True(Forms.login.Visible)

        Dim main As ZenleLia.Form1 = MainWindow()
        Assert.True(main.Visible)
        Assert.Equal("Start Page", main.TabControl1.SelectedTab.Text)
        Assert.Equal({"Locations", "Trash"}, main.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal(0, main.DataGridView1.Rows.Count)
    End Sub
End Class
