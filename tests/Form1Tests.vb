''' <summary>
''' Tests that drive the program's main form through its own controls. Each Form1Tests case gets a
''' fresh form from StartForm1, and its timer answers the serial prompt with a wrong serial, so
''' every case runs in trial mode. Dispose closes every open form so the next case starts from a
''' clean application. Effects that arrive later, such as the timed close or the launch of an
''' external program, are polled with WaitFor. StartTests instead runs the built executable under
''' mono and expects it to still be running.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As Form1 = StartForm1()

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray takes a copy first, because closing a form removes it from OpenForms while the
        ' loop is running.
        For Each open In Application.OpenForms.Cast(Of Form)().ToArray()
            open.Enabled = True
            open.Close()
        Next
    End Sub

    <Fact>
    Public Sub WrongSerialRunsTheTrialWithItsButtonsLocked()
        ' Answered holds the titles of the dialogs the answerer closed, in order: the trial notice
        ' first, then the prompt.
        Assert.Equal({"Trial", "TVONPC1"}, Answered)
        Assert.Equal("Gogglebox TV - TV Channels - Trial Version", form.Text)
        Assert.False(form.ToolStripButton2.Enabled)
        Assert.False(form.ToolStripButton3.Enabled)
        Assert.False(form.ToolStripButton6.Enabled)
        Assert.False(form.ToolStripButton7.Enabled)
        Assert.True(form.ToolStripButton1.Enabled)
        Assert.True(form.ToolStripButton5.Enabled)
        Assert.True(form.Timer2.Enabled)
        ' 900000 ms is fifteen minutes.
        Assert.Equal(900000, form.Timer2.Interval)
    End Sub

    <Fact>
    Public Sub TvChannelsFillTheTreeFromTvIni()
        ' Each category becomes one row shaped like a Channels row, e.g. {"Kids", "Kids A",
        ' ".../ka.asx", "Kids B", ".../kb.asx"}.
        Dim tree = form.TreeView1.Nodes.Cast(Of TreeNode)().Select(Function(category) New String() {category.Text}.Concat(
            category.Nodes.Cast(Of TreeNode)().SelectMany(Function(link) {link.Text, CStr(link.Tag)})).ToArray())
        Assert.Equal(Channels, tree.ToArray())
        Assert.Equal("Gogglebox TV - TV Channels - Trial Version", form.Text)
    End Sub

    <Fact>
    Public Sub ChoosingALinkPlaysItAndACategoryLeavesThePlayer()
        ' Nodes(1).Nodes(1) is "Kids B", whose Tag is kb.asx.
        form.TreeView1.SelectedNode = form.TreeView1.Nodes(1).Nodes(1)
        Assert.Equal("http://www.mediasite.example/kb.asx", form.AxWindowsMediaPlayer1.URL)
        form.TreeView1.SelectedNode = form.TreeView1.Nodes(0)
        Assert.Equal("http://www.mediasite.example/kb.asx", form.AxWindowsMediaPlayer1.URL)
    End Sub

    <Fact>
    Public Sub UpdateOpensTheTrialsUpdateWindow()
        form.ToolStripButton5.PerformClick()
        Dim update = Application.OpenForms.OfType(Of Form2)().Single()
        Assert.Equal("Update - Trial", update.Text)
        Assert.Equal("Trial", update.Tag)
    End Sub

    <Fact>
    Public Sub TrialEndStopsThePlayerAndClosesTheWindow()
        form.TreeView1.SelectedNode = form.TreeView1.Nodes(0).Nodes(0)
        ' Cuts the fifteen-minute trial timer to 100 ms, so the trial ends while WaitFor pumps
        ' messages.
        form.Timer2.Interval = 100
        WaitFor(Function() form.IsDisposed)
        Assert.Equal("", form.AxWindowsMediaPlayer1.URL)
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub AffiliateLinkGoesToXdgOpen()
        Dim bin = IO.Path.Combine(Folder(), "bin")
        Dim opened = IO.Path.Combine(bin, "opened")
        IO.Directory.CreateDirectory(bin)
        ' Removes any earlier output, so a file left by a previous run cannot end the wait.
        IO.File.Delete(opened)
        IO.File.WriteAllText(IO.Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "printf %s ""$1"" > """ & opened & """" & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(bin, "xdg-open")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' OnClick is protected and PictureBox has no PerformClick, so reflection raises the Click
        ' event.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.PictureBox2, {EventArgs.Empty})
        WaitFor(Function() IO.File.Exists(opened) AndAlso IO.File.ReadAllText(opened) <> "")
        Assert.Equal("http://www.mediasite.example/Affiliates.htm", IO.File.ReadAllText(opened))
    End Sub

    <Fact>
    Public Sub ResizingGrowsThePlayerAndTreeAndMovesTheBottomRow()
        form.Size = New Drawing.Size(900, 700)
        Dim banner = form.WebBrowser2.Height
        ' For example, a banner 100 pixels high gives a player and tree 494 pixels high, and a
        ' bottom row at 555.
        Assert.Equal(700 - banner - 106, form.AxWindowsMediaPlayer1.Height)
        Assert.Equal(700 - banner - 106, form.TreeView1.Height)
        Assert.Equal(900 - form.TreeView1.Width - 40, form.AxWindowsMediaPlayer1.Width)
        Assert.Equal(700 - banner - 45, form.PictureBox2.Top)
    End Sub
End Class

Public Class StartTests
    <Fact>
    Public Sub TheProgramStartsAndWaitsAtTheSerialPrompt()
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TVONPC1.exe")
        Using program = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.WorkingDirectory = Folder(), .UseShellExecute = False})
            ' With no answerer running, the program should still be waiting at the prompt after
            ' ten seconds, so a False result is the pass.
            Dim ended = program.WaitForExit(10000)
            If Not ended Then program.Kill()
            Assert.False(ended)
        End Using
    End Sub
End Class
