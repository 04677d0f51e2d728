Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As Form1 = StartForm1()

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each open In Application.OpenForms.Cast(Of Form)().ToArray()
            open.Enabled = True
            open.Close()
        Next
    End Sub

    <Fact>
    Public Sub WrongSerialRunsTheTrialWithItsButtonsLocked()
        Assert.Equal({"Trial", "TVONPC1"}, Answered)
        Assert.Equal("Gogglebox TV - TV Channels - Trial Version", form.Text)
        Assert.False(form.ToolStripButton2.Enabled)
        Assert.False(form.ToolStripButton3.Enabled)
        Assert.False(form.ToolStripButton6.Enabled)
        Assert.False(form.ToolStripButton7.Enabled)
        Assert.True(form.ToolStripButton1.Enabled)
        Assert.True(form.ToolStripButton5.Enabled)
        Assert.True(form.Timer2.Enabled)
        Assert.Equal(900000, form.Timer2.Interval)
    End Sub
End Class

Public Class StartTests
    <Fact>
    Public Sub TheProgramStartsAndWaitsAtTheSerialPrompt()
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TVONPC1.exe")
        Using program = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.WorkingDirectory = Folder(), .UseShellExecute = False})
            Dim ended = program.WaitForExit(10000)
            If Not ended Then program.Kill()
            Assert.False(ended)
        End Using
    End Sub
End Class
