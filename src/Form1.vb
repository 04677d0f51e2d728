Public Class Form1
    Inherits System.Windows.Forms.Form
    Public n As Integer
    'Handles Serial Key System, Will set form type to full and avoid trial minute limit
    'when correct serial key is entered.
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Declare Variables
        Dim Serial As String = "hm5w15qyt1z4t6r0" '16 Alpha numeric characters
        Dim Enter As String = ""
        Dim Reg As String = ""

        Me.Tag = "Trial" 'Set Default value to trial
        Reg = ""

        'Check for tvpc.tv file in same folder as exe
        If Dir("tvpc.tv") <> "" Then
            SaveSetting("TVONPC", "Settings", "sn", Serial) 'save the serial key to the registry
        End If

        Enter = GetSetting("TVONPC", "Settings", "sn", "")

        'User has entered correct serial key No. with the program
        'this sets the formtype to full and overcomes the trial limit
        'it also stops them re-entering incorrect serial key in the future.
        If Enter = Serial Then
            Me.Tag = "Full" 'Change Default value to full
        End If

        TreeView1.Nodes.Clear()
        ToolStripButton1.PerformClick()

        'If default value is still trial Form will open an input box for you to insert a serial key
        If Me.Tag = "Trial" Then

            Reg = InputBox("This is a trial version of Gogglebox TV" & Chr(13) & "It will work for 15 mins" & Chr(13) & Chr(13) & _
                           "You can activate the full version by entering a valid serial number in the box below.", "Trial")  ' Display input box.

            If Reg = Serial Then 'if serial key is correct set form type to full
                SaveSetting("TVONPC", "Settings", "sn", Reg) 'Save changes to the registry.
                Me.Tag = "Full" 'Set form type to full

            Else 'if user enters wrong serial run form as trial and show them where they went wrong
                MsgBox("Sorry you have entered an invalid serial number." & Chr(13) & Chr(13) & _
                       "It is possible however that when you copied the serial" & Chr(13) & _
                        "number you copied a space or something before or after the" & Chr(13) & _
                        "password this would definatley make it fail to register.")

                'disable links when the program form is set to trial
                ToolStripButton2.Enabled = False 'disable link 2
                ToolStripButton3.Enabled = False 'disable link 3
                ToolStripButton6.Enabled = False 'disable link 6
                ToolStripButton7.Enabled = False 'disable link 7

                Timer2.Interval = 900000   'time before changing form due to trial limit
                Timer2.Enabled = True      'turn timer on
                Timer2.Start()             'start time when form opens

            End If

        End If

    End Sub
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        'Set variable url to equal the tag value of the selected tree view link
        Dim url As String = TreeView1.SelectedNode.Tag
        'if the tag value is not blank play url in media player
        If url <> "" Then
            Try
                AxWindowsMediaPlayer1.URL = url 'set mediaplayer url to equal the value of url.
            Catch ex As System.IO.FileNotFoundException
                MsgBox("url error")
            End Try
        End If

    End Sub
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        AxWindowsMediaPlayer1.Height = Me.Height - WebBrowser2.Height - 106 'adjust height of media player as form gets resized.
        TreeView1.Height = Me.Height - WebBrowser2.Height - 106            'adjust height of tree view as form gets resized.
        AxWindowsMediaPlayer1.Width = Me.Width - TreeView1.Width - 40      'adjust width of media player as form gets resized.

        WebBrowser2.Top = Me.Height - WebBrowser2.Height - 45              'adjust vertical location of webbrowser 2 as form gets rezied.
        WebBrowser2.Left = (Me.Width / 2) - (WebBrowser2.Width / 2)        'adjust horizonal location of webbrowser as form gets resized.

        PictureBox2.Top = Me.Height - WebBrowser2.Height - 45               'adjust vertical location of PictureBox2 as form gets rezied.
        PictureBox2.Left = WebBrowser2.Left + WebBrowser2.Width + 4         'adjust horizonal location of PictureBox2 as form gets resized.

        WebBrowser1.Top = Me.Height - WebBrowser2.Height - 45               'adjust vertical location of WebBrowser1 as form gets rezied.
        WebBrowser1.Left = WebBrowser2.Left - WebBrowser1.Width - 4         'adjust horizonal location of WebBrowser1 as form gets resized.

        PictureBox1.Left = Me.Width - PictureBox1.Width - 25                'adjust horizonal location of PictureBox1 as form gets resized.


    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Const MyFile As String = "TV.ini"                                  'This is a file that holds the data for the TV link and sometimes provides default values
        If My.Computer.FileSystem.FileExists(MyFile) = 0 Then End          'End program if file does not exist

        TreeView1.Nodes.Clear()                                            'Clears the tree view
        FileOpen(1, MyFile, OpenMode.Input)                                'Opens MyFile as a numbered file for reading

        Dim NoStep As Integer                                              'Declare the loop counter as integer
        Dim Msg, linkCount, Choice As String                         'Declare Variable as strings
        Dim x As Integer = 0
        n = 1

        Try
            Msg = LineInput(1)                                                 'Reads the first line of MyFile as Msg

            While EOF(1) = False                                               'While loop that runs until file end is reached on MyFile
                Choice = LineInput(1)                                          'Reads next line of file and sets variable as Choice
                linkCount = LineInput(1)                                       'Reads next line of file and and sets variable as linkCount
                TreeView1.Nodes.Add(Choice)                                    'Adds Choice as a Node to the TreeView

                For NoStep = 1 To Val(linkCount)                               'For Loop that runs until the number of links in linkCount is reached
                    Dim linkName As String = LineInput(1)                      'Reads next line as the link name
                    Dim linkUrl As String = LineInput(1)                       'Reads second line and sets it as variable linkUrl
                    TreeView1.Nodes(x).Nodes.Add(linkName).Tag = linkUrl
                Next
                x = x + 1
            End While
        Finally
            FileClose(1)                                                        'Closes MyFile
        End Try
        Me.Text = "Gogglebox TV - TV Channels"
        If Me.Tag = "Trial" Then
            Me.Text = Me.Text & " - Trial Version"
        End If

    End Sub
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Const MyFile As String = "Rad.ini"                                 'This is a file that holds the data for the radio link and sometimes provides default values
        If My.Computer.FileSystem.FileExists(MyFile) = 0 Then End          'End program if file does not exist

        TreeView1.Nodes.Clear()                                            'Clears the tree view
        FileOpen(1, MyFile, OpenMode.Input)                                'Opens MyFile as a numbered file for reading

        Dim NoStep As Integer                                              'Declare the loop counter as integer
        Dim Msg, linkCount, Choice As String                         'Declare Variable as strings
        Dim x As Integer = 0
        n = 1

        Try
            Msg = LineInput(1)                                                 'Reads the first line of MyFile as Msg

            While EOF(1) = False                                               'While loop that runs until file end is reached on MyFile
                Choice = LineInput(1)                                          'Reads next line of file and sets variable as Choice
                linkCount = LineInput(1)                                       'Reads next line of file and and sets variable as linkCount
                TreeView1.Nodes.Add(Choice)                                    'Adds Choice as a Node to the TreeView

                For NoStep = 1 To Val(linkCount)                               'For Loop that runs until the number of links in linkCount is reached
                    Dim linkName As String = LineInput(1)                      'Reads next line as the link name
                    Dim linkUrl As String = LineInput(1)                       'Reads second line and sets it as variable linkUrl
                    TreeView1.Nodes(x).Nodes.Add(linkName).Tag = linkUrl
                Next
                x = x + 1
            End While
        Finally
            FileClose(1)                                                        'Closes MyFile
        End Try
        Me.Text = "Gogglebox TV - Radio Channels"

    End Sub
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Const MyFile As String = "Vid.ini"                                 'This is a file that holds the data for the video link and sometimes provides default values
        If My.Computer.FileSystem.FileExists(MyFile) = 0 Then End          'End program if file does not exist

        TreeView1.Nodes.Clear()                                            'Clears the tree view
        FileOpen(1, MyFile, OpenMode.Input)                                'Opens MyFile as a numbered file for reading

        Dim NoStep As Integer                                              'Declare the loop counter as integer
        Dim Msg, linkCount, Choice As String                         'Declare Variable as strings
        Dim x As Integer = 0
        n = 1

        Try
            Msg = LineInput(1)                                                 'Reads the first line of MyFile as Msg

            While EOF(1) = False                                               'While loop that runs until file end is reached on MyFile
                Choice = LineInput(1)                                          'Reads next line of file and sets variable as Choice
                linkCount = LineInput(1)                                       'Reads next line of file and and sets variable as linkCount
                TreeView1.Nodes.Add(Choice)                                    'Adds Choice as a Node to the TreeView

                For NoStep = 1 To Val(linkCount)                               'For Loop that runs until the number of links in linkCount is reached
                    Dim linkName As String = LineInput(1)                      'Reads next line as the link name
                    Dim linkUrl As String = LineInput(1)                       'Reads second line and sets it as variable linkUrl
                    TreeView1.Nodes(x).Nodes.Add(linkName).Tag = linkUrl
                Next
                x = x + 1
            End While
        Finally
            FileClose(1)                                                        'Closes MyFile
        End Try
        Me.Text = "Gogglebox TV - Movies & Trailers"


    End Sub
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Form2.Tag = Me.Tag
        If Me.Tag = "Trial" Then
            Form2.Text = "Update - Trial"
            Form2.Show()
        Else
            Form2.Text = "Update"
            Form2.Show()
        End If

    End Sub
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Const MyFile As String = "Adult.ini"                               'This is a file that holds the data for the clip link and sometimes provides default values
        If My.Computer.FileSystem.FileExists(MyFile) = 0 Then End          'End program if file does not exist

        TreeView1.Nodes.Clear()                                            'Clears the tree view
        FileOpen(1, MyFile, OpenMode.Input)                                'Opens MyFile as a numbered file for reading

        Dim NoStep As Integer                                              'Declare the loop counter as integer
        Dim Msg, linkCount, Choice As String                         'Declare Variable as strings
        Dim x As Integer = 0
        n = 1

        Try
            Msg = LineInput(1)                                                 'Reads the first line of MyFile as Msg

            While EOF(1) = False                                               'While loop that runs until file end is reached on MyFile
                Choice = LineInput(1)                                          'Reads next line of file and sets variable as Choice
                linkCount = LineInput(1)                                       'Reads next line of file and and sets variable as linkCount
                TreeView1.Nodes.Add(Choice)                                    'Adds Choice as a Node to the TreeView

                For NoStep = 1 To Val(linkCount)                               'For Loop that runs until the number of links in linkCount is reached
                    Dim linkName As String = LineInput(1)                      'Reads next line as the link name
                    Dim linkUrl As String = LineInput(1)                       'Reads second line and sets it as variable linkUrl
                    TreeView1.Nodes(x).Nodes.Add(linkName).Tag = linkUrl
                Next
                x = x + 1
            End While
        Finally
            FileClose(1)                                                        'Closes MyFile
        End Try
        Me.Text = "Gogglebox TV - Adult Clips"
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Timer2.Stop()                   'turn off timer
        Me.Enabled = False              'disable the current form
        AxWindowsMediaPlayer1.URL = ""  'stop the media player

        'Show warning message of trial time limit
        MsgBox("Your 15 mins trial has ended, You can re-run the program for another 15 mins or" & Chr(13) & _
               "Activate the program by re-running the program and entering a valid serial number when prompted.")
        Me.Enabled = True               're-enable the form, which Mono won't close while disabled
        Me.Close() 'close form
    End Sub
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        Form2.Text = "Extras"
        Form2.Show()
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        'opens the affiliate link in the web browser
        If Type.GetType("Mono.Runtime") Is Nothing Then
            Process.Start("http://www.mediasite.example/Affiliates.htm")
        Else 'Mono can't start a URL: hand it to the desktop's opener
            Process.Start("xdg-open", "http://www.mediasite.example/Affiliates.htm")
        End If
    End Sub
End Class
