''' <summary>
''' Checks the main form's startup settings, About box and Help files, along with password
''' generation, saving, copying, clearing, restoring and exiting. Each test drives the form through
''' its buttons and menu items. Message boxes are answered through Messages from the base class,
''' which returns their captions. Entropy expectations follow length × log2 of the alphabet size.
''' </summary>
Public Class PWord1Tests
    Inherits FormTest

    <Fact>
    Sub StartCreatesSettingsAndShowsThem()
        Dim folder = Main.PathInfo
        ' With no settings yet, the program writes the defaults: a length of 14, its own data
        ' folder and Standard.
        Assert.Equal({"14", folder, "Standard"}, File.ReadAllLines(Path.Combine(folder, "PWData.ini")))
        Assert.Equal("14", Main.NumLength.Text)
        Assert.True(Main.Standard.Checked)
        Assert.Equal("Password Location: " & folder, Main.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Sub AboutShowsTitleAndVersionAndOKCloses()
        Main.AboutToolStripMenuItem.PerformClick()
        Dim about = MyProject.Forms.AboutHexPassGen
        Assert.True(about.Visible)
        Assert.Equal("Hex Password Generator", about.TitleLabel.Text)
        Assert.Equal("Version " & GetType(PWord1).Assembly.GetName().Version.ToString, about.VersionLabel.Text)
        about.OKButton.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Sub HelpMenuFindsLegalStuffAndVersionFiles()
        Main.HelpToolStripMenuItem.PerformClick()
        ' The Help item is clicked, then both files are read from the working directory.
        Assert.Contains("AT YOUR OWN RISK", File.ReadAllText("License.txt"))
        Assert.Contains(GetType(PWord1).Assembly.GetName().Version.ToString, File.ReadAllText("HPG_Versions.rtf"))
    End Sub

    <Fact>
    Sub GenerateStandard()
        Main.NumLength.Text = "20"
        Main.Generate.PerformClick()
        Assert.Matches("^[A-Za-z0-9]{20}$", Main.FinalPassword.Text)
        ' Standard uses 62 letters and digits: 20 × log2(62) ≈ 20 × 5.954 = 119.08, shown as
        ' 119.1.
        Assert.Equal("119.1", Main.EntropyBits.Text)
        Assert.Equal("No", Main.IsItSaved.Text)
    End Sub

    <Fact>
    Sub GenerateEnhancedHoldsASpecialCharacter()
        Main.Enhanced.Checked = True
        Main.NumLength.Text = "8"
        For attempt = 1 To 20
            Messages(AddressOf Main.Generate.PerformClick)
            ' The regex demands at least one of the 10 special characters in every attempt.
            ' Repeating the generation 20 times guards against a lucky pass.
            Assert.Matches("^(?=.*[!@#$%()<>?])[A-Za-z0-9!@#$%()<>?]{8}$", Main.FinalPassword.Text)
        Next
        ' Enhanced adds those 10 specials to the 62 letters and digits: 8 × log2(72) ≈ 8 × 6.17 =
        ' 49.4.
        Assert.Equal("49.4", Main.EntropyBits.Text)
    End Sub

    <Fact>
    Sub GenerateErrors()
        Main.NumLength.Text = "abc"
        Assert.Equal({"No Text Allowed!"}, Messages(AddressOf Main.Generate.PerformClick))
        ' Rejected input puts the length box back to 14 and leaves no password behind.
        Assert.Equal("14", Main.NumLength.Text)

        Main.Enhanced.Checked = True
        Main.NumLength.Text = "128"
        Assert.Equal({"Wrong Numbers!"}, Messages(AddressOf Main.Generate.PerformClick))
        Assert.Equal("14", Main.NumLength.Text)
        Assert.Equal("", Main.FinalPassword.Text)

        Main.Standard.Checked = True
        ' Seven is too short for Standard, and 128 is too long for Enhanced, as the earlier case
        ' shows.
        Main.NumLength.Text = "7"
        Assert.Equal({"Wrong Numbers!"}, Messages(AddressOf Main.Generate.PerformClick))
        Assert.Equal("", Main.FinalPassword.Text)
    End Sub

    <Fact>
    Sub GenerateAsksBeforeReplacingAnUnsavedPassword()
        Main.Generate.PerformClick()
        Dim first = Main.FinalPassword.Text
        ' Yes means go back, so the first password stays; No discards it and generates a new one.
        Assert.Equal({"Go Back and Save The Old Password First?"}, Messages(AddressOf Main.Generate.PerformClick, DialogResult.Yes))
        Assert.Equal(first, Main.FinalPassword.Text)
        Messages(AddressOf Main.Generate.PerformClick, DialogResult.No)
        Assert.NotEqual(first, Main.FinalPassword.Text)
    End Sub

    <Fact>
    Sub SavePasswordAppendsToPasswordFile()
        Dim passwords = Path.Combine(Main.PathInfo, "PWordData.txt")
        Main.PasswordName.Text = "Mail"
        Main.Generate.PerformClick()
        Main.SavePW.PerformClick()
        Dim lines = File.ReadAllLines(passwords)
        Assert.StartsWith("Password Generated on ", lines(0))
        ' Each record is a "Password Generated on" line, then the name, the entropy (14 × 5.954 ≈
        ' 83.4), the password and a blank line.
        Assert.Equal({"FOR: Mail", "Entropy = 83.4 bits", Main.FinalPassword.Text, ""}, lines.Skip(1))
        Assert.Equal("Yes", Main.IsItSaved.Text)
    End Sub

    <Fact>
    Sub SavePasswordErrors()
        Assert.Equal({"Nothing To Save"}, Messages(AddressOf Main.SavePW.PerformClick))
        Main.Generate.PerformClick()
        ' Yes to the missing-name prompt cancels the save, while No saves the password without a
        ' name.
        Assert.Equal({"No Password Name"}, Messages(AddressOf Main.SavePW.PerformClick, DialogResult.Yes))
        Assert.Equal("No", Main.IsItSaved.Text)
        Messages(AddressOf Main.SavePW.PerformClick, DialogResult.No)
        Assert.Equal({"Password Already Saved!"}, Messages(AddressOf Main.SavePW.PerformClick))

        ' The save then follows the folder named in this rewritten ini, which does not exist.
        File.WriteAllText(Path.Combine(Main.PathInfo, "PWData.ini"), "14" & vbCrLf & Path.Combine(Main.PathInfo, "gone") & vbCrLf & "Standard")
        Messages(AddressOf Main.Generate.PerformClick)
        Main.PasswordName.Text = "Mail"
        Assert.Equal({"Directory Not Found"}, Messages(AddressOf Main.SavePW.PerformClick))
        Assert.Equal("No", Main.IsItSaved.Text)
    End Sub

    <Fact>
    Sub CopyPutsPasswordOnClipboard()
        Main.Generate.PerformClick()
        Main.CopyBTN.PerformClick()
        Assert.Equal(Main.FinalPassword.Text, Clipboard.GetText())
    End Sub

    <Fact>
    Sub ClearEmptiesNameAndPasswordUnlessTheUserGoesBackToSave()
        Main.PasswordName.Text = "Mail"
        Main.Generate.PerformClick()
        Messages(AddressOf Main.ClearAllData.PerformClick, DialogResult.Yes)
        Assert.Equal("Mail", Main.PasswordName.Text)
        Assert.Equal({"Go Back and Save The Old Password First?"}, Messages(AddressOf Main.ClearAllData.PerformClick, DialogResult.No))
        ' Clearing resets the saved flag to this marker text rather than to "No".
        Assert.Equal({"", "", "", "(ô¿ô)"}, {Main.PasswordName.Text, Main.FinalPassword.Text, Main.EntropyBits.Text, Main.IsItSaved.Text})
    End Sub

    <Fact>
    Sub RestoreDefaultGoesBackToSavedSettings()
        Main.NumLength.Text = "30"
        Main.Enhanced.Checked = True
        ' Restore reloads the settings held in the ini, so the unsaved changes to length and mode
        ' are lost.
        Main.Restore.PerformClick()
        Assert.Equal("14", Main.NumLength.Text)
        Assert.True(Main.Standard.Checked)
    End Sub

    <Fact>
    Sub HideStatusBarTogglesIt()
        Main.HideStatusBar.PerformClick()
        Assert.False(Main.StatusStrip1.Visible)
        Main.HideStatusBar.PerformClick()
        Assert.True(Main.StatusStrip1.Visible)
    End Sub

    <Fact>
    Sub ExitWarnsOfAnUnsavedPassword()
        Main.Generate.PerformClick()
        ' Yes keeps the form open so the password can be saved, and No closes and disposes it.
        Assert.Equal({"About to lose generated password!"}, Messages(AddressOf Main.ExitToolStripMenuItem.PerformClick, DialogResult.Yes))
        Assert.False(Main.IsDisposed)
        Messages(AddressOf Main.ExitToolStripMenuItem.PerformClick, DialogResult.No)
        Assert.True(Main.IsDisposed)
    End Sub
End Class
