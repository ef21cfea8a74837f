' Lets the user change the password length, the storage folder and the Standard or Enhanced mode,
' which PWord1.sArray holds at index 0, 1 and 2, and then saves them. Load copies those values
' into the controls, and the folder button only fills the folder box. The save handler checks the
' length, then checks for the old data file. It writes PWData.ini, moves or merges the
' PWordData*.txt files, and copies the values back to sArray and the main form. NotFoundAnswer
' carries the user's choice about a missing old file from the check to the move step and the
' closing message.
Imports Microsoft.VisualBasic.FileIO
Public Class ConfigureForm
    Dim NewPath As String
    Dim AllNewData As String
    Dim StOrEn As String
    Dim OldPathData As String
    Dim NewPathData As String
    Dim Accessable As String = "No"
    Dim OldFolder As String
    Dim NewFolder As String
    ''' <summary>
    ''' It is reset to None on each save and becomes OK or Cancel only when the old data file is
    ''' missing.
    ''' </summary>
    Dim NotFoundAnswer As DialogResult
    Dim NumericCheck As Boolean
    Private Sub ConfigureForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        WhereItsGoing.Text = PWord1.sArray(1)
        HowMany.Text = PWord1.sArray(0)
        ' Any mode text other than these two names leaves both buttons as they are.
        If PWord1.sArray(2) = "Standard" Then StandardPW.Checked = True
        If PWord1.sArray(2) = "Enhanced" Then EnhancedPW.Checked = True

    End Sub

    Private Sub SelectFolderHere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectFolderHere.Click
        Dim FDB As New FolderBrowserDialog
        FDB.Description = "Select The Drive And Folder You Want To Store Your Passwors In.."
        ' Cancelling the dialog leaves the folder box and NewPath unchanged.
        If Not FDB.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then Exit Sub
        NewPath = FDB.SelectedPath
        WhereItsGoing.Text = NewPath
    End Sub

    Private Sub SaveItAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveItAll.Click
        If HowMany.Text = "" Then GoTo WrongLength

        ' For example, "12" passes and "abc" fails, and then the box is cleared and nothing is
        ' saved.
        NumericCheck = IsNumeric(HowMany.Text)
        If NumericCheck = False Then
            MessageBox.Show("Only NUMBERS from 8 to 127 can be used in the Number of Characters box! NO TEXT ALLOWED!", "No Text Allowed!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        If NumericCheck = False Then HowMany.Text = ""
        If NumericCheck = False Then Exit Sub

        Accessable = "No"
        NotFoundAnswer = Windows.Forms.DialogResult.None
        ' The check uses sArray(1), the folder saved last time, not the folder box, so choosing a
        ' new folder does not change its result.
        If My.Computer.FileSystem.FileExists(PWord1.sArray(1) & "/PWordData.txt") Then
            Accessable = "Yes"
        End If

        If Accessable = "No" Then
            NotFoundAnswer = MessageBox.Show("Your Password File is not accessable. It may be on an external drive, or does not exist." & vbNewLine &
            "You can either cancle this operation to make this file available, or OK continue on without moving your old Password File to the new location. If you hit OK, then your old passwords will still be in the location that was not available this time.", "PWordData.txt Not Found!",
            MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
        End If
        ' Cancel stops before anything is written.
        If NotFoundAnswer = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        OldPathData = PWord1.sArray(1) & "\PWordData.txt"
        NewPathData = WhereItsGoing.Text & "\PWordData.txt"
        OldFolder = PWord1.sArray(1) & "\"
        NewFolder = WhereItsGoing.Text & "\"

        If HowMany.Text = "" Then GoTo EmptyBox
        If WhereItsGoing.Text = "" Then GoTo EmptyBox

        ' If neither button is checked, StOrEn keeps whatever it held from an earlier save on this
        ' form.
        If StandardPW.Checked = True Then StOrEn = "Standard"
        If EnhancedPW.Checked = True Then StOrEn = "Enhanced"

        ' The text is converted to a number for both comparisons; anything outside 8 to 127 falls
        ' through to the length message at WrongLength.
        If HowMany.Text >= 8 And HowMany.Text <= 127 Then GoTo SaveSettings

WrongLength:
        MessageBox.Show("Password Length Needs To Be Between" & vbNewLine &
        "8 and 127. Any other numbers will not work.", "Wrong Numbers!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Sub
SaveSettings:
        ' The settings are written and the main form is updated before any file moves, so a
        ' failure while moving still leaves the new settings saved.
        PWord1.nPathInfo = WhereItsGoing.Text
        ' The three lines follow sArray order, so length 12, folder D:\Pw and Standard give "12",
        ' "D:\Pw" and "Standard".
        AllNewData = HowMany.Text & vbNewLine & WhereItsGoing.Text & vbNewLine & StOrEn
        ' WriteAllText with a bare file name puts PWData.ini in the directory set here and
        ' overwrites it, since append is False.
        My.Computer.FileSystem.CurrentDirectory = PWord1.PathInfo
        My.Computer.FileSystem.WriteAllText("PWData.ini", AllNewData, False)
        PWord1.NumLength.Text = HowMany.Text
        PWord1.ToolStripStatusLabel1.Text = PWord1.PassLoca & WhereItsGoing.Text
        GoTo MoveFiles

EmptyBox:
        MessageBox.Show("You Cannot Leave ANY Box Empty" & vbNewLine &
        "When You Save This Data!", "Totally Wrong", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Exit Sub
MoveFiles:
        ' NotFoundAnswer is OK only when the old file was missing and the user chose to go on, so files
        ' are moved only when the old file was found.
        If Not NotFoundAnswer = Windows.Forms.DialogResult.OK Then
            ' When the folder text is unchanged there is nothing to move, so only the main form's
            ' values are refreshed.
            If WhereItsGoing.Text = PWord1.sArray(1) Then GoTo UpdateMainForm
            For Each File As String In My.Computer.FileSystem.GetFiles _
             (OldFolder, FileIO.SearchOption.SearchTopLevelOnly, "PWordData*.txt")
                'moves all PWordData*.txt files
                Dim FileNameOnly As New System.IO.FileInfo(File)
                If My.Computer.FileSystem.FileExists(NewFolder & FileNameOnly.Name) Then
                    ' The new folder has this file already: its passwords are kept and the old ones
                    ' added after them. The old file goes first, so a folder named two ways keeps it.
                    Dim OldPasswords As String = My.Computer.FileSystem.ReadAllText(File)
                    ' The old text is held in memory before the delete so it can still be
                    ' appended.
                    My.Computer.FileSystem.DeleteFile(File)
                    My.Computer.FileSystem.WriteAllText(NewFolder & FileNameOnly.Name, OldPasswords, True)
                Else
                    My.Computer.FileSystem.MoveFile(File, NewFolder & FileNameOnly.Name)
                End If
            Next
        End If
UpdateMainForm:
        ' sArray gets the new values only here, so every check above still saw the previous folder
        ' in sArray(1).
        PWord1.sArray(0) = HowMany.Text
        PWord1.sArray(1) = WhereItsGoing.Text
        PWord1.sArray(2) = StOrEn

        If StOrEn = "Standard" Then
            PWord1.Standard.Checked = True
        End If
        If StOrEn = "Enhanced" Then
            PWord1.Enhanced.Checked = True
        End If
        ' The reminder with the old path appears only when the user chose OK for a missing file.
        If Not NotFoundAnswer = Windows.Forms.DialogResult.OK Then GoTo CloseForm
        MessageBox.Show("You made the choice not move your old Password File to the new folder. All of your old Passwords will not be available when you open the file in the new Folder. They will still be availabel in your old location found Here: " & vbNewLine & OldPathData, "FYI", MessageBoxButtons.OK, MessageBoxIcon.Information)
CloseForm:
        Me.Close()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
End Class
