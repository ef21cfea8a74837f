''' <summary>
''' Drives the settings dialog from the main form's Configure menu item, with the new folder already
''' typed in, and checks what its save button does. The constructor puts an "old" password file in
''' the current folder so that a save can find it. Each test then reads PWData.ini back through Ini
''' to see whether the save went through.
''' </summary>
Public Class ConfigureFormTests
    Inherits FormTest
    Private ReadOnly Settings As ConfigureForm
    Private ReadOnly OldFolder, NewFolder As String

    Public Sub New()
        OldFolder = Main.PathInfo
        NewFolder = FormTest.NewFolder()
        ' Without this file, a save first shows the "Not Found" prompt that the last test covers.
        File.WriteAllText(Path.Combine(OldFolder, "PWordData.txt"), "old")
        Main.ConfigureToolStripMenuItem.PerformClick()
        Settings = MyProject.Forms.ConfigureForm
        Settings.WhereItsGoing.Text = NewFolder
    End Sub

    ''' <summary>
    ''' The ini stays in the old folder even after a move, as the last test shows: lines are length,
    ''' folder, then Standard or Enhanced.
    ''' </summary>
    Private Function Ini() As String()
        Return File.ReadAllLines(Path.Combine(OldFolder, "PWData.ini"))
    End Function

    <Fact>
    Sub SaveRewritesSettingsMovesPasswordFilesAndUpdatesMainForm()
        File.WriteAllText(Path.Combine(OldFolder, "PWordData2.txt"), "older")
        ' A file already in the destination is kept: the moved content is appended to it, so the
        ' expected text is "new" followed by "old".
        File.WriteAllText(Path.Combine(NewFolder, "PWordData.txt"), "new")
        Settings.HowMany.Text = "20"
        Settings.EnhancedPW.Checked = True
        Assert.Empty(Messages(AddressOf Settings.SaveItAll.PerformClick))
        Assert.Equal({"20", NewFolder, "Enhanced"}, Ini())
        Assert.Equal({"PWordData.txt", "PWordData2.txt"}, Directory.GetFiles(NewFolder).Select(AddressOf Path.GetFileName).OrderBy(Function(name) name))
        Assert.Equal("newold", File.ReadAllText(Path.Combine(NewFolder, "PWordData.txt")))
        Assert.Empty(Directory.GetFiles(OldFolder, "PWordData*.txt"))
        Assert.Equal("20", Main.NumLength.Text)
        Assert.True(Main.Enhanced.Checked)
        Assert.Equal("Password Location: " & NewFolder, Main.ToolStripStatusLabel1.Text)
        Assert.True(Settings.IsDisposed)
    End Sub

    <Fact>
    Sub SaveRejectsBadBoxes()
        Settings.HowMany.Text = "abc"
        Assert.Equal({"No Text Allowed!"}, Messages(AddressOf Settings.SaveItAll.PerformClick))
        ' After "No Text Allowed!" the box is emptied, so the next click fails on the empty length
        ' with "Wrong Numbers!".
        Assert.Equal("", Settings.HowMany.Text)
        Assert.Equal({"Wrong Numbers!"}, Messages(AddressOf Settings.SaveItAll.PerformClick))
        Settings.HowMany.Text = "128"
        Assert.Equal({"Wrong Numbers!"}, Messages(AddressOf Settings.SaveItAll.PerformClick))
        Settings.WhereItsGoing.Text = ""
        Assert.Equal({"Totally Wrong"}, Messages(AddressOf Settings.SaveItAll.PerformClick))
        ' After every rejected save, the ini still holds the startup defaults.
        Assert.Equal({"14", OldFolder, "Standard"}, Ini())
    End Sub

    <Fact>
    Sub SaveWithoutOldPasswordFileAsksBeforeGoingOn()
        File.Delete(Path.Combine(OldFolder, "PWordData.txt"))
        ' Cancel aborts the save and leaves the dialog open, while OK carries on, shows "FYI" and
        ' writes the new folder.
        Assert.Equal({"PWordData.txt Not Found!"}, Messages(AddressOf Settings.SaveItAll.PerformClick, DialogResult.Cancel))
        Assert.Equal({"14", OldFolder, "Standard"}, Ini())
        Assert.False(Settings.IsDisposed)
        Assert.Equal({"PWordData.txt Not Found!", "FYI"}, Messages(AddressOf Settings.SaveItAll.PerformClick, DialogResult.OK))
        Assert.Equal({"14", NewFolder, "Standard"}, Ini())
        Assert.True(Settings.IsDisposed)
    End Sub
End Class
