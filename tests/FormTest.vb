'Each test starts the program's main form afresh, with its settings in a new temporary folder,
'and answers the message boxes it shows
Public MustInherit Class FormTest
    Implements IDisposable
    Protected ReadOnly Main As PWord1
    Private ReadOnly Captions As New List(Of String)
    Private ReadOnly Answers As New Queue(Of DialogResult)
    Private WithEvents Ticker As New Timer With {.Interval = 20}

    Protected Sub New()
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", NewFolder())
        Ticker.Start()
        Main = MyProject.Forms.PWord1
        Main.Show()
    End Sub

    Protected Shared Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    'Runs the action, answering its message boxes in turn (OK once the answers run out), and
    'returns their captions
    Protected Function Messages(action As Action, ParamArray results() As DialogResult) As String()
        Captions.Clear()
        For Each result In results
            Answers.Enqueue(result)
        Next
        action()
        Return Captions.ToArray()
    End Function

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each box As Form In Application.OpenForms
            If box.Modal Then
                Captions.Add(box.Text)
                box.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                Return
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Stop()
        MyProject.Forms.ConfigureForm = Nothing
        MyProject.Forms.AboutHexPassGen = Nothing
        MyProject.Forms.PWord1 = Nothing
    End Sub
End Class
