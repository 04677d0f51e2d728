''' <summary>
''' Loads one of three pages into its embedded browser, chosen by Tag and then by caption, which
''' must be set before showing; it then disables the browser's context menu and shortcuts.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.Tag = "Trial" Then
            WebBrowser1.Navigate("http://www.updates-host.example/tvpc_updt.htm")
        Else
        ' A Tag of Trial takes precedence over the caption; any caption other than Update or
        ' Extras leaves the browser blank.
        If Me.Text = "Update" Then

            WebBrowser1.Navigate("http://www.updates-host.example/tvpc_upd.htm")
        End If

            If Me.Text = "Extras" Then

                WebBrowser1.Navigate("http://www.updates-host.example/tvpc_ext.htm")
            End If
        End If


        WebBrowser1.IsWebBrowserContextMenuEnabled = False
        WebBrowser1.WebBrowserShortcutsEnabled = False

    End Sub
End Class
