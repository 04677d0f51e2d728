' Starts Form1 as the program does, in a folder of the tests' own, and answers its dialogs.
Friend Module Program
    Friend Const WrongSerial As String = "not-a-serial"
    Friend Answered As New List(Of String)
    Private WithEvents Answerer As New Timer With {.Interval = 100}

    ' A TV.ini of the tests' own: two categories with several links each.
    Friend ReadOnly Channels()() As String = {
        New String() {"Films", "Film A", "http://www.mediasite.example/a.asx", "Film B", "http://www.mediasite.example/b.asx", "Film C", "http://www.mediasite.example/c.asx"},
        New String() {"Kids", "Kids A", "http://www.mediasite.example/ka.asx", "Kids B", "http://www.mediasite.example/kb.asx"}}

    Friend Function Folder() As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "tvonpc1-tests")
        IO.Directory.CreateDirectory(path)
        Dim lines As New List(Of String) From {"Test channels"}
        For Each category In Channels
            lines.Add(category(0))
            lines.Add(CStr((category.Length - 1) \ 2))
            lines.AddRange(category.Skip(1))
        Next
        IO.File.WriteAllLines(IO.Path.Combine(path, "TV.ini"), lines)
        Return path
    End Function

    ' Shows My.Forms.Form1, the program's main form; the serial prompt gets a wrong serial.
    Friend Function StartForm1() As Form1
        Environment.CurrentDirectory = Folder()
        Answered.Clear()
        Answerer.Stop()
        Answerer.Start()
        Dim form = Global.TVONPC_1.My.MyProject.Forms.Form1
        form.Show()
        Return form
    End Function

    ' Fills the prompt's box with the wrong serial and closes every dialog with OK.
    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        For Each dialog In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not dialog.Modal Then Continue For
            For Each box In dialog.Controls.OfType(Of TextBox)()
                box.Text = WrongSerial
            Next
            Answered.Add(dialog.Text)
            dialog.DialogResult = DialogResult.OK
        Next
    End Sub

    Friend Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim limit = DateTime.Now.AddSeconds(20)
        While Not done() AndAlso DateTime.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub
End Module
