Public Class PWord1
    Dim UsableChars() As String
    Dim RandomClass As New System.Security.Cryptography.RNGCryptoServiceProvider
    Dim CharsList = "A,B,C,D,E,F,G,H,I,J,K,L,M,N,O,P,Q,R,S,T,U,V,W,X,Y,Z,0,1,2,3,4,5,6,7,8,9,a,b,c,d,e,f,g,h,i,j,k,l,m,n,o,p,q,r,s,t,u,v,w,x,y,z"
    Dim ExtendedCharList = "A,B,C,D,E,F,G,H,I,J,K,L,M,N,O,P,Q,R,S,T,U,V,W,X,Y,Z,!,@,#,$,%,(,),<,>,?,0,1,2,3,4,5,6,7,8,9,a,b,c,d,e,f,g,h,i,j,k,l,m,n,o,p,q,r,s,t,u,v,w,x,y,z"
    Dim PasswordFinal As String = ""
    Dim CharIndex As Integer = 0
    Dim SpecialCharsFound As Integer
    Dim Line1, Line2, Line3 As String
    Public PassLoca As String
    Dim AllData As String
    Dim Index As Integer = 0
    Public sArray() As String
    Public PathInfo, nPathInfo As String
    'Small File Operations
    Dim Entropy As Double
    Dim N, L As Integer
    'Numeric Check
    Dim NumericCheck As Boolean
    'Returns a random index from 0 to maxExclusive - 1
    Private Function NextIndex(ByVal maxExclusive As Integer) As Integer
        Dim buffer(3) As Byte
        Dim value As UInteger
        Dim limit As UInteger = UInteger.MaxValue - (UInteger.MaxValue Mod CUInt(maxExclusive))
        Do
            RandomClass.GetBytes(buffer)
            value = BitConverter.ToUInt32(buffer, 0)
        Loop While value >= limit
        Return CInt(value Mod CUInt(maxExclusive))
    End Function
    'Start Program Strings
    Private Sub PWord1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'All code inside this Sub ran when program loads

        'Mark Status As Not Saved (yet)
        IsItSaved.Text = "(ô¿ô)"

        'Fill PassLoca with default used in Restore Data

        'This code is used to create a Directory in User's C:\Users\<USERNAME>\AppData\Local\<APPLICATION DATA>
        'The Shared Directory code did not work as expected, so AppData\Local was used instead (hidden folder)
        'This program was written for Windows 7 or higher operating systems, though it will run on most any windows OS
        PassLoca = "Password Location: "
        PathInfo = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        PathInfo = PathInfo + "\" + "Beldara\PasswordGen"
        If My.Computer.FileSystem.DirectoryExists(PathInfo) Then
        Else
            My.Computer.FileSystem.CreateDirectory(PathInfo)
        End If

        'Set Current Directory
        My.Computer.FileSystem.CurrentDirectory = PathInfo

        'Create Saving Data  if it doesn't exist
        If My.Computer.FileSystem.FileExists("PWData.ini") = True Then
        Else
            Line1 = "14" 'This is the Default Password Length
            Line2 = PathInfo
            Line3 = "Standard"
            AllData = Line1 + vbNewLine + Line2 + vbNewLine + Line3

            My.Computer.FileSystem.CurrentDirectory = PathInfo
            My.Computer.FileSystem.WriteAllText("PWData.ini", AllData, True)
        End If

        'Read Data, then fill the rest of the program with Data given

        'This program needs to READ the data correctly in the Data file
        'This program also needs to KNOW how many items are in the data file
        'This program also needs to WRITE the items correctly, so it can be read later
        'So not only does it have to READ, Validate, and react properly, it needs to
        'be able to change the Data file, and ADD more data to the file
        'Set Current Directory
        My.Computer.FileSystem.CurrentDirectory = PathInfo
        Dim fs As System.IO.FileStream = _
    New System.IO.FileStream("PWData.ini", System.IO.FileMode.Open)
        Dim sr As System.IO.StreamReader = _
            New System.IO.StreamReader(fs)
        '###  BEGIN WHILE LOOP FOR DYNAMIC READING  ###
        Do While sr.Peek >= 0
            'the first time this loop runs, it will resize the array to 0+1,
            'then the next time to 1+1,
            '...etc, and so on
            ReDim Preserve sArray(Index)
            'set the first array index to line#1.,
            'the second time, the second array index to line#2.
            'and so on...
            sArray(Index) = sr.ReadLine()
            'prepare index for next round of while loop
            Index += 1
        Loop
        fs.Close()
        sr.Close()
        '###  END OF WHILE LOOP FOR DYNAMIC READING  ###

        NumLength.Text = sArray(0)

        'Fill in StatusLabel with Data already held in PWData.ini
        ToolStripStatusLabel1.Text = PassLoca & sArray(1)

        If sArray(2) = "Standard" Then
            Standard.Checked = True
        End If

        If sArray(2) = "Enhanced" Then
            Enhanced.Checked = True
        End If

        'Avaliablity check on Custom Choosen Save Location
        If My.Computer.FileSystem.DirectoryExists(sArray(1)) Then
            'Do Nothing Here
        Else
            MessageBox.Show("The Folder you store your passwords in, is not available at this time. If this is an external drive, please make sure it's connected and  available before trying to save any generated passwords!", "Folder Not Available", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        'Set Focus to Password Name box
        PasswordName.Focus()
    End Sub
    'Start Generate Button Code
    Private Sub Generate_Click(sender As System.Object, e As System.EventArgs) Handles Generate.Click
        'Numeric Check Here
        NumericCheck = IsNumeric(NumLength.Text)
        If NumericCheck = False Then
            MessageBox.Show("Only NUMBERS from 8 to 127 can be used in the Password Length box! NO TEXT ALLOWED!", "No Text Allowed!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        If NumericCheck = False Then
            NumLength.Text = sArray(0)
        End If
        If NumericCheck = False Then
            Return
        End If

        'Password was not Saved Notice Message. Do not remove this code

        'If Not Saved, Warn them about it!
        'Variable must be the same here, or it displays a 'Yes/No' message AFTER password generation.
        Dim mbDialogResult As DialogResult
        Dim Message As String = "You did not save the last password." + vbNewLine + "If you used that Password without Saving it, you may forget it!" + vbNewLine + "Would you like to save it first?"
        Dim Caption As String = "Go Back and Save The Old Password First?"
        Dim Buttons As MessageBoxButtons = MessageBoxButtons.YesNo
        Dim Icon As MessageBoxIcon = MessageBoxIcon.Warning
        If IsItSaved.Text = "No" Then
            mbDialogResult = MessageBox.Show(Message, Caption, Buttons, Icon)
        End If
        If mbDialogResult = Windows.Forms.DialogResult.Yes Then
            Return
        Else
            'This empties out the 'Saved' Box for Next Generate Button Press
            IsItSaved.Text = "No"

            'An empty Password Length Box is reported below
            If NumLength.Text = "" Then
                GoTo GenerateEnhanced
            End If


            'IF Standard is Checked, use UsableChars() of HPG_Standard
            'Basically it says IF 'Standard Button is TRUE, then run this block of code'
            If Standard.Checked = True Then

                'This tells the program to SPLIT the string CharsList with commas to UsableChars array
                UsableChars = Split(CharsList, ",")
                PasswordFinal = ""
                CharIndex = 0

                'This code generates VB Random Password of length #
                If NumLength.Text >= 8 And NumLength.Text <= 127 Then
                    Dim PWL As Integer = CInt(NumLength.Text)
                    For position = 1 To PWL
                        'Pick one of the 62 usable characters
                        CharIndex = NextIndex(62)
                        PasswordFinal = PasswordFinal & UsableChars(CharIndex)
                    Next
                    'Display 'FinalPassword' Box with PasswordFinal text
                    FinalPassword.Text = PasswordFinal
                Else
                    MessageBox.Show("Password Length Needs To Be Between" + vbNewLine + "8 and 127. Any numbers outside that range will not work.", "Wrong Numbers!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                'This code is for the EXTENDED Character list PLUS Standard Chars
GenerateEnhanced:
                If NumLength.Text = "" Then
                    MessageBox.Show("You Cannot Leave The Password Length Box Empty!", "Totally Wrong!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else

                    'This tells the program to SPLIT the string ExtendedCharList with commas to UsableChars array
                    UsableChars = Split(ExtendedCharList, ",")
                    PasswordFinal = ""
                    CharIndex = 0

                    'This code generates VB Random Password of length #
                    If NumLength.Text >= 8 And NumLength.Text <= 127 Then
                        Dim PWL As Integer = CInt(NumLength.Text)
                        For position = 1 To PWL
                            'Pick one of the 72 usable characters
                            CharIndex = NextIndex(72)
                            PasswordFinal = PasswordFinal & UsableChars(CharIndex)
                        Next
                        'Display 'FinalPassword' Box with PasswordFinal text
                        FinalPassword.Text = PasswordFinal

                        'Generate again if no special character was used
                        SpecialCharsFound = InStr(1, PasswordFinal, "!") + InStr(1, PasswordFinal, "@") + InStr(1, PasswordFinal, "#") + InStr(1, PasswordFinal, "$") + InStr(1, PasswordFinal, "%") + InStr(1, PasswordFinal, "(") + InStr(1, PasswordFinal, ")") + InStr(1, PasswordFinal, "<") + InStr(1, PasswordFinal, ">") + InStr(1, PasswordFinal, "?")

                        If SpecialCharsFound = 0 Then
                            GoTo GenerateEnhanced
                        End If

                    Else
                        MessageBox.Show("Password Length Needs To Be Between" + vbNewLine + "8 and 127. Any other numbers will not work.", "Wrong Numbers!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        FinalPassword.Text = ""
                        IsItSaved.Text = "(ô¿ô)"
                        EntropyBits.Text = ""
                        NumLength.Text = sArray(0)
                        Return
                    End If
                End If
            End If
            'Clean out EntropyBits Box before doing something with it
            EntropyBits.Text = ""
            'Small Code to find the Entropy of new Passwords
            'N is the number of usable characters
            If Standard.Checked = True Then
                N = 62
            Else
                N = 72
            End If
            L = NumLength.Text
            'Entropy = L * log(N) / log(2)
            Entropy = L * Math.Log(N) / Math.Log(2)
            'Show the Entropy Bits Output under detailed math
            EntropyBits.Text = Math.Round(Entropy, 1)
        End If
    End Sub
    'Start Save Button Code
    Private Sub SavePW_Click(sender As System.Object, e As System.EventArgs) Handles SavePW.Click

        If IsItSaved.Text = "Yes" Then
            MessageBox.Show("You have already saved this password. No need to save it twice!", "Password Already Saved!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        If IsItSaved.Text = "Yes" Then
            Return
        End If
        If FinalPassword.Text = "" Then
            MessageBox.Show("You Didn't Generate Any Password Yet!", "Nothing To Save", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        If FinalPassword.Text = "" Then
            Return
        End If

        'Tie Password to Website Line
        Dim Message As String = "Would You Like To Name This Password?"
        Dim Caption As String = "No Password Name"
        Dim Buttons As MessageBoxButtons = MessageBoxButtons.YesNo
        Dim Icon As MessageBoxIcon = MessageBoxIcon.Question
        Dim mbDialogResult As DialogResult
        If PasswordName.Text = "" Then
            mbDialogResult = MessageBox.Show(Message, Caption, Buttons, Icon)
        End If
        If mbDialogResult = Windows.Forms.DialogResult.Yes Then
            Return
        Else
            'READ Folder Data, then fill the rest of the program with Data given
            'Set Current Directory
            'Empty AllData out before any new data is except string
            AllData = ""
            Dim Index As Integer = 0
            My.Computer.FileSystem.CurrentDirectory = PathInfo
            Dim fs As System.IO.FileStream = _
        New System.IO.FileStream("PWData.ini", System.IO.FileMode.Open)
            Dim sr As System.IO.StreamReader = _
                New System.IO.StreamReader(fs)
            '###  BEGIN WHILE LOOP FOR DYNAMIC READING  ###
            Do While sr.Peek >= 0
                'the first time this loop runs, it will resize the array to 0+1,
                'then the next time to 1+1,
                '...etc, and so on
                ReDim Preserve sArray(Index)
                'set the first array index to line#1.,
                'the second time, the second array index to line#2.
                'and so on...
                sArray(Index) = sr.ReadLine()
                'prepare index for next round of while loop
                Index += 1
            Loop
            fs.Close()
            sr.Close()
            '###  END OF WHILE LOOP FOR DYNAMIC READING  ###

            'Existance Check for Directory
            nPathInfo = sArray(1)

            If My.Computer.FileSystem.DirectoryExists(nPathInfo) = True Then
                AllData = "Password Generated on " & Now & vbNewLine & "FOR: " & PasswordName.Text & vbNewLine & "Entropy = " & EntropyBits.Text & " bits" & vbNewLine & FinalPassword.Text & vbNewLine & vbNewLine
                My.Computer.FileSystem.CurrentDirectory = nPathInfo
                My.Computer.FileSystem.WriteAllText("PWordData.txt", AllData, True)
                IsItSaved.Text = "Yes"
            Else
                MessageBox.Show("The Directory you set is not available. Please make sure" + vbNewLine + "if this is Removable Media, that media is available.", "Directory Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        'Set Focus to Password Name box
        PasswordName.Focus()
    End Sub
    'Start Copy to Clipboard Button Code
    Private Sub CopyBTN_Click(sender As System.Object, e As System.EventArgs) Handles CopyBTN.Click
        My.Computer.Clipboard.SetText(FinalPassword.Text)
    End Sub
    'Start Hide Status Bar Code
    Private Sub HideStatusBarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HideStatusBar.Click
        'This turns the status bar OFF if checked OR ON if not checked
        If HideStatusBar.Checked = True Then
            StatusStrip1.Visible = False
        End If
        If HideStatusBar.Checked = False Then
            StatusStrip1.Visible = True
        End If
    End Sub
    Private Sub ConfigureToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConfigureToolStripMenuItem.Click
        ConfigureForm.Show()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub
    Private Sub ClearAllData_Click(sender As System.Object, e As System.EventArgs) Handles ClearAllData.Click
        'Notice to Save Recently Generated Password Before Clearing the Box

        Dim mbDialogResult As DialogResult
        Dim Message As String = "You did not save the last password." + vbNewLine + "If you used that Password without Saving it, you may forget it!" + vbNewLine + "Would you like to save it first?"
        Dim Caption As String = "Go Back and Save The Old Password First?"
        Dim Buttons As MessageBoxButtons = MessageBoxButtons.YesNo
        Dim Icon As MessageBoxIcon = MessageBoxIcon.Warning
        If IsItSaved.Text = "No" Then
            mbDialogResult = MessageBox.Show(Message, Caption, Buttons, Icon)
        End If
        If mbDialogResult = Windows.Forms.DialogResult.Yes Then
            Return
        Else
            'If not a new Password, Or if not Saved, This will Clear all Data and reset Program to Startup Values
            PasswordName.Text = ""
            FinalPassword.Text = ""
            IsItSaved.Text = "(ô¿ô)"
            EntropyBits.Text = ""
        End If

        'Set Focus to Password Name box
        PasswordName.Focus()
    End Sub
    'Start Open Password File
    Private Sub OpenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim fd As OpenFileDialog = New OpenFileDialog()

        fd.Title = "Open Password File"
        fd.InitialDirectory = sArray(1)
        fd.Filter = "Password File (PWordData*.txt)|PWordData*.txt"
        fd.FilterIndex = 2
        fd.RestoreDirectory = True

        If fd.ShowDialog() = DialogResult.OK Then
            System.Diagnostics.Process.Start(fd.FileName)
        End If
    End Sub
    Private Sub PWord1_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'Warn before closing with an unsaved generated password
        Dim mbDialogResult As DialogResult
        If IsItSaved.Text = "No" Then
            mbDialogResult = MessageBox.Show("Warning! You are about to Exit this program without saving the Generated Password." +
                                 vbNewLine + "There is an unsaved generated password in this program! If you used it as a password, it would be best to save it." +
                                 vbNewLine + "Would you like to go back and save it before Exiting this program?", "About to lose generated password!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        End If
        If mbDialogResult = Windows.Forms.DialogResult.Yes Then
            e.Cancel = True
        End If
        If mbDialogResult = Windows.Forms.DialogResult.No Then
            e.Cancel = False
        End If
    End Sub

    'Start Help Menu Code ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Private Sub HelpToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        System.Diagnostics.Process.Start("http://www.beldara.example/files/PasswordGenerator/HPG_Help.html")
    End Sub
    Private Sub LegalStuffToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LegalStuffToolStripMenuItem.Click
        If My.Computer.FileSystem.FileExists("License.txt") Then
            System.Diagnostics.Process.Start("License.txt")
        Else
            MessageBox.Show("The Legal Stuff text file seems to have gone missing. It would have told you that you use this software ,""AT YOUR OWN RISK"", and that this program is, ""AS IS""!", "Damn, Legal Stuff Is missing!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    Private Sub HelpToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        'Set the current directory to the program folder
        My.Computer.FileSystem.CurrentDirectory = Application.StartupPath
    End Sub
    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutHexPassGen.Show()
    End Sub
    'Notice of Current Version
    Private Sub VersionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VersionToolStripMenuItem.Click
        If My.Computer.FileSystem.FileExists("HPG_Versions.rtf") Then
            System.Diagnostics.Process.Start("HPG_Versions.rtf")
        Else
            MessageBox.Show("Sorry, someone has removed the HPG Versions file from where it should be.", "HPG Versions file not found", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub Restore_Click(sender As System.Object, e As System.EventArgs) Handles Restore.Click
        NumLength.Text = sArray(0)
        If sArray(2) = "Standard" Then
            Standard.Checked = True
        Else
            Enhanced.Checked = True
        End If
    End Sub
End Class
