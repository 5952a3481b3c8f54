''' <summary>
''' Runs the main window of a channel player: TreeView1 lists entries, and selecting one plays its
''' tag as a URL in the embedded media player. On load it reads a stored serial from the registry
''' and, if it doesn't match s, prompts for one; a wrong entry starts Timer2 and disables three
''' toolbar buttons, and the tick closes the form. The tree is filled either from ini files through
''' Functions.FillTree or from a per-user registry Faves key by showfaves, which the add and remove
''' handlers call again after changing that key. Me.Tag holds the last selected node's tag, and the
''' update button passes it to UpdateForm.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Set False only when the stored or typed serial equals s; it also picks the UpdateForm title.
    ''' </summary>
    Public trial As Boolean = True
    Public wsite = "media-portal.example"
    Public appname = "WorldWide Tv Box"
    ''' <summary>
    ''' Base address for the pages loaded into both browsers and for the live sports link;
    ''' Form1_Load assigns it from wsite again.
    ''' </summary>
    Public rebrandsite = wsite
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DomainCheck.Show()
        rebrandsite = wsite

        Dim s As String = "YOUR-SERIAL-KEY"
        Dim sni = ""
        Dim sn As String = ""


        Try
            ' GetSetting returns the "" default when nothing is stored, so a first run takes the
            ' trial branch.
            sni = GetSetting("TVONPC", "Settings", "sn1", "") ' get from registry
            If sni = s Then
                trial = False
            Else
                trial = True
            End If
            ' Clears the tree, then clicks ToolStripButton1 so that TV.ini entries are loaded at
            ' start.
            TreeView1.Nodes.Clear()
            ToolStripButton1.PerformClick()
            If trial Then
                sn = InputBox("This is a trial version of " + appname + vbCr + _
                "It will work for 15 mins" + vbCr + vbCr + _
                "You can activate the full version by entering a valid serial number in the " + _
                "box below.", appname, "")
                If sn = s Then
                    ' A matching serial is saved, so the next load passes the check at the
                    ' GetSetting step without prompting.
                    SaveSetting("TVONPC", "Settings", "sn1", sn)
                    trial = False
                Else
                    MsgBox("Sorry you have entered an invalid serial number." & vbCr & vbCr & _
                    "It is possible however that when you copied the serial" & vbCr & _
                    "number you copied a space or something before or after the" & vbCr & _
                    "password this would definatley make it fail to register.", , appname)
                    ' 900000 ms is 900000 / 1000 / 60 = 15 minutes, matching the trial message.
                    Timer2.Interval = 900000
                    Timer2.Enabled = True
                    Timer2.Start()
                    ToolStripButton3.Enabled = False
                    ToolStripButton6.Enabled = False
                    ToolStripButton7.Enabled = False
                End If
            End If
            WebBrowser1.Navigate(rebrandsite + "/tvpc_url.php")
            WebBrowser2.Navigate(rebrandsite + "/banners.php")
        Catch ex As Exception
            MsgBox("Error: " & ex.Message & vbCr)
        End Try

        LinkLabel1.Text = "Powered by: " + appname + "'s Website"
        ' Centres the label in Panel2.
        LinkLabel1.Left = Panel2.Width / 2 - LinkLabel1.Width / 2
        ' The link spans the whole label text and carries wsite as its data, which
        ' LinkLabel1_LinkClicked hands to Process.Start.
        LinkLabel1.Links.Add(0, LinkLabel1.Text.Length, wsite)

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Relative path, so TV.ini is looked up in the current working directory; if it is
        ' missing, the tree keeps what it had.
        If My.Computer.FileSystem.FileExists("TV.ini") Then
            Functions.FillTree("TV.ini")
        End If
    End Sub


    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If My.Computer.FileSystem.FileExists("Rad.ini") Then
            Functions.FillTree("Rad.ini")
        End If
    End Sub


    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Shows YT_Video and hides this form, then still loads Vid.ini into this form's tree.
        YT_Video.Show()
        Me.Hide()
        If My.Computer.FileSystem.FileExists("Vid.ini") Then
            Functions.FillTree("Vid.ini")
        End If
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' Me.Tag is the tag of the last node selected, set in TreeView1_AfterSelect.
        UpdateForm.Tag = Me.Tag
        If trial Then
            UpdateForm.Text = appname + " - Update - Trial"
        Else
            UpdateForm.Text = appname + " - Update"
        End If

        UpdateForm.Show()
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Process.Start(rebrandsite + "/live_sports.php")
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Stops the timer so it cannot tick again, then disables the form and clears the player
        ' URL to end playback before the message.
        Timer2.Stop()
        Me.Enabled = False
        AxWindowsMediaPlayer1.URL = ""
        MsgBox("Your 15 mins trial has ended, You can re-run the program for another 15 mins or" & vbCr & _
               "Activate the program by re-running the program and entering a validserial number when prompted.")
        Me.Close()
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        If ExtrasForm.Visible Then
            ExtrasForm.Close()
        End If
        ExtrasForm.Text = "Extras"
        ExtrasForm.Show()

    End Sub


    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect

        ' A node without a tag gives Nothing, and in VB Nothing <> "" is False, so the player is
        ' left alone; Me.Tag is still overwritten.
        Dim nodetag As String = TreeView1.SelectedNode.Tag
        Me.Tag = nodetag
        If nodetag <> "" Then
            AxWindowsMediaPlayer1.Visible = True
            AxWindowsMediaPlayer1.URL = nodetag
        End If

    End Sub


    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(e.Link.LinkData)
    End Sub


    Private Sub AddSelectedTrackToFavesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddSelectedTrackToFavesToolStripMenuItem.Click
        Dim reg As Microsoft.Win32.RegistryKey = Nothing
        Try
            ' With no selection, SelectedNode is Nothing and the exception lands in the Catch,
            ' which shows the message.
            If TreeView1.SelectedNode.Text.Length > 1 Then

                reg = My.Computer.Registry.CurrentUser.CreateSubKey("Software\" + appname + "\Faves\", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)

                ' Writes only when the stored value differs from the node's tag; for a new name
                ' GetValue returns "", so any non-empty tag is added.
                If reg.GetValue(TreeView1.SelectedNode.Text, "") <> TreeView1.SelectedNode.Tag.ToString() Then
                    reg.SetValue(TreeView1.SelectedNode.Text, TreeView1.SelectedNode.Tag.ToString())
                    TreeView1.Nodes.Clear()
                    TreeView1.Refresh()
                    showfaves()
                End If

            End If

        Catch ex As Exception
            MsgBox("You must select a channel before you can" & vbCrLf & _
                "add it to faves")
        Finally
            If reg IsNot Nothing Then reg.Close()
        End Try


    End Sub


    Private Sub RemoveSelectedFromFavesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveSelectedFromFavesToolStripMenuItem.Click

        Dim reg As Microsoft.Win32.RegistryKey = Nothing
        Try
            If TreeView1.SelectedNode.Text.Length > 1 Then

                ' OpenSubKey returns Nothing if the key was never created, and DeleteValue throws
                ' for an absent name; both end in the Catch.
                reg = My.Computer.Registry.CurrentUser.OpenSubKey("Software\" + appname + "\Faves\", True)
                reg.DeleteValue(TreeView1.SelectedNode.Text)
                TreeView1.Nodes.Clear()
                TreeView1.Refresh()
                showfaves()
            End If

        Catch ex As Exception
            MsgBox("You must select a faves channel before you can" & vbCrLf & _
                "delete it from faves")
        Finally
            If reg IsNot Nothing Then reg.Close()

        End Try

    End Sub


    Private Sub ViewTheFavesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewTheFavesToolStripMenuItem.Click


        showfaves()

    End Sub

    Public Sub showfaves()
        Try
            Dim found() As String
            Dim reg As Microsoft.Win32.RegistryKey
            ' With no faves ever added, OpenSubKey returns Nothing and GetValueNames throws, which
            ' the Catch reports as an empty list.
            reg = My.Computer.Registry.CurrentUser.OpenSubKey("Software\" + appname + "\Faves\")
            found = reg.GetValueNames()
            TreeView1.Nodes.Clear()
            TreeView1.Refresh()
            For xy = 0 To found.Length - 1
                ' Each registry value name becomes a node's text and its data the node's tag, so
                ' selecting it plays that URL.
                TreeView1.Nodes.Add(found(xy)).Tag = reg.GetValue(found(xy))
                Application.DoEvents()
            Next
            reg.Close()


        Catch ex As Exception
            MsgBox("You must add some channels to the faves" & vbCrLf & _
                    "before you can view them")

        End Try
    End Sub

End Class
