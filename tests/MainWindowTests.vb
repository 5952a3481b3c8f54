''' <summary>
''' Drives the main window through Start, which shows Form1 and answers its serial prompt with a
''' wrong serial, then checks the tree, player, timers, faves and the pages its buttons open.
''' Dispose clears the default forms through CloseAll after each test, so each test's Start builds a
''' new Form1. Handle calls handlers by name where a control cannot be clicked. Dialogs records
''' modal messages in the order they open, so each Texts index in an assertion follows the order of
''' the clicks.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' The address the domain check must settle on; wsite, rebrandsite and every opened address are
    ''' compared against it.
    ''' </summary>
    Private Const site As String = "http://rebrand.tvservice.example"

    <Fact>
    Public Sub DomainCheckSettlesTheSiteFromTheServedList()
        Start()
        ' Start returns right after Show, so both settings and both browsers' pages must already
        ' be in place by then.
        Assert.Equal(site, Forms.Form1.wsite)
        Assert.Equal(site, Forms.Form1.rebrandsite)
        Assert.Contains("More channels", Forms.Form1.WebBrowser1.DocumentText)
        Assert.Contains("Banner", Forms.Form1.WebBrowser2.DocumentText)
    End Sub

    <Fact>
    Public Sub AWrongSerialKeepsTheTrialUntilTimer2Ends()
        Dim texts = Start()
        Dim form1 = Forms.Form1
        ' Texts come in the order the dialogs opened: the trial notice first, then the refusal of
        ' the wrong serial.
        Assert.StartsWith("This is a trial version of WorldWide Tv Box", texts(0))
        Assert.StartsWith("Sorry you have entered an invalid serial number.", texts(1))
        Assert.True(form1.trial)
        ' 900000 ms is 900 s, or 15 minutes, the trial length the end message names.
        Assert.Equal(900000, form1.Timer2.Interval)
        Assert.True(form1.Timer2.Enabled)
        ' Or joins the three flags, so this fails if any of the videos, live sports or extras
        ' buttons is enabled.
        Assert.False(form1.ToolStripButton3.Enabled Or form1.ToolStripButton6.Enabled Or form1.ToolStripButton7.Enabled)
        ' Mono ignores Close on a disabled form, so the window stays, disabled, after the message.
        Using dialogs As New Dialogs()
            ' An interval of 1 makes Timer2 fire on the next pumped tick, so the trial ends well
            ' within Pump's ten seconds.
            form1.Timer2.Interval = 1
            Assert.True(Pump(Function() dialogs.Texts.Count = 1))
            Assert.StartsWith("Your 15 mins trial has ended", dialogs.Texts(0))
            Assert.False(form1.Timer2.Enabled Or form1.Enabled)
            ' Once the trial has ended, the player must have been given an empty address.
            Assert.Equal("", form1.AxWindowsMediaPlayer1.URL)
        End Using
    End Sub

    <Fact>
    Public Sub TvChannelsFillTheTreeFromTvIni()
        Start()
        ' Clearing first means the nodes checked below can only have come from the click.
        Forms.Form1.TreeView1.Nodes.Clear()
        Forms.Form1.ToolStripButton1.PerformClick()
        Dim nodes = Forms.Form1.TreeView1.Nodes
        Assert.Equal({"News", "Entertainment"}, Titles(nodes))
        Assert.Equal({"Movie Channel", "Kids Club", "Music Hits TV"}, Titles(nodes(1).Nodes))
        ' The Tag holds the text after the first equals sign of the channel's line.
        Assert.Equal("http://streams.example/tv/worldnews24.asx", nodes(0).Nodes(0).Tag)
    End Sub

    <Fact>
    Public Sub RadioChannelsFillTheTreeFromRadIni()
        Start()
        Forms.Form1.ToolStripButton2.PerformClick()
        Dim nodes = Forms.Form1.TreeView1.Nodes
        Assert.Equal({"Talk", "Music"}, Titles(nodes))
        Assert.Equal({"Classic Rock FM", "Jazz Lounge"}, Titles(nodes(1).Nodes))
        Assert.Equal("http://radio.example/jazz.m3u", nodes(1).Nodes(1).Tag)
    End Sub

    <Fact>
    Public Sub SelectingAChannelPlaysItsAddressAndAGroupPlaysNothing()
        Start()
        Dim tree = Forms.Form1.TreeView1
        tree.SelectedNode = tree.Nodes(1).Nodes(0)
        Assert.Equal("mms://media.example/movies", Forms.Form1.AxWindowsMediaPlayer1.URL)
        ' A group node has no Tag, so selecting it after a channel leaves the player on the
        ' channel's address.
        tree.SelectedNode = tree.Nodes(0)
        Assert.Equal("mms://media.example/movies", Forms.Form1.AxWindowsMediaPlayer1.URL)
    End Sub

    <Fact>
    Public Sub FavesAreAddedViewedAndRemoved()
        ' With False, DeleteSubKeyTree does not throw when the key is absent, so the faves start
        ' empty on every run.
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\WorldWide Tv Box", False)
        Start()
        Dim form1 = Forms.Form1, tree = form1.TreeView1
        Using dialogs As New Dialogs()
            form1.ViewTheFavesToolStripMenuItem.PerformClick()
            tree.SelectedNode = Nothing
            ' Viewing empty faves and adding with nothing selected each open one dialog, recorded
            ' as Texts(0) and Texts(1).
            form1.AddSelectedTrackToFavesToolStripMenuItem.PerformClick()
            Assert.StartsWith("You must add some channels to the faves", dialogs.Texts(0))
            Assert.StartsWith("You must select a channel before you can", dialogs.Texts(1))

            tree.SelectedNode = tree.Nodes(0).Nodes(0)
            form1.AddSelectedTrackToFavesToolStripMenuItem.PerformClick()
            form1.ToolStripButton1.PerformClick()
            tree.SelectedNode = tree.Nodes(0).Nodes(1)
            form1.AddSelectedTrackToFavesToolStripMenuItem.PerformClick()
            form1.ViewTheFavesToolStripMenuItem.PerformClick()
            ' OrderBy makes the comparison hold whatever order the faves are listed in.
            Assert.Equal({"Business Today", "World News 24"}, Titles(tree.Nodes).OrderBy(Function(t) t))

            tree.SelectedNode = tree.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "World News 24")
            form1.RemoveSelectedFromFavesToolStripMenuItem.PerformClick()
            Assert.Equal({"Business Today"}, Titles(tree.Nodes))
            ' The remaining fave keeps its channel's address as its Tag.
            Assert.Equal("http://streams.example/tv/business-today.asx", tree.Nodes(0).Tag)

            form1.ToolStripButton1.PerformClick()
            tree.SelectedNode = tree.Nodes(1).Nodes(1)
            ' A channel in the TV list is not a fave, so removing it is refused with the third
            ' dialog.
            form1.RemoveSelectedFromFavesToolStripMenuItem.PerformClick()
            Assert.StartsWith("You must select a faves channel before you can", dialogs.Texts(2))
        End Using
        ' Deletes the key again so these faves do not reach later runs.
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\WorldWide Tv Box", False)
    End Sub

    ' xdg-open, with no desktop running, hands the address to the command BROWSER names; here one
    ' that records it.
    Private Function Opened(ByVal handler As String, ByVal address As String, Optional ByVal e As EventArgs = Nothing) As Boolean
        Dim record As String = IO.Path.GetTempFileName()
        ' The temporary file becomes a shell script that appends its first argument to a file
        ' named after itself plus .opened; sh runs it, so $0 is the script's path.
        IO.File.WriteAllText(record, "echo ""$1"" >> ""$0.opened""" & vbLf)
        Environment.SetEnvironmentVariable("BROWSER", "sh " & record)
        Handle(Forms.Form1, handler, e)
        ' Holds only when exactly one address, newline-terminated, was recorded and Form1 is still
        ' visible, so opening the browser must not end the program.
        Return Pump(Function() IO.File.Exists(record & ".opened") AndAlso IO.File.ReadAllText(record & ".opened") = address & vbLf) _
            AndAlso Forms.Form1.Visible
    End Function

    <Fact>
    Public Sub LiveSportsOpensTheSportsPage()
        Start()
        Assert.True(Opened("ToolStripButton6_Click", site & "/live_sports.php"))
    End Sub

    <Fact>
    Public Sub TheSiteLinkOpensTheSite()
        Start()
        ' The last link is passed in the event arguments, as a click on it would pass it.
        Dim link = Forms.Form1.LinkLabel1.Links.Cast(Of LinkLabel.Link).Last()
        Assert.True(Opened("LinkLabel1_LinkClicked", site, New LinkLabelLinkClickedEventArgs(link)))
    End Sub

    <Fact>
    Public Sub ExtrasShowsTheSitesExtrasPage()
        Start()
        ' The extras handler is called by name; it must show ExtrasForm with the site's extras
        ' page loaded.
        Handle(Forms.Form1, "ToolStripButton7_Click")
        Assert.Equal("Extras", Forms.ExtrasForm.Text)
        Assert.Contains("Extras for WorldWide Tv Box", Forms.ExtrasForm.WebBrowser1.DocumentText)
    End Sub

    <Fact>
    Public Sub UpdateShowsTheSitesUpdatePageTitledTrial()
        Start()
        Forms.Form1.ToolStripButton5.PerformClick()
        ' Start's wrong serial leaves the trial on, and the expected title ends in Trial.
        Assert.Equal("WorldWide Tv Box - Update - Trial", Forms.UpdateForm.Text)
        Assert.Contains("Updates for WorldWide Tv Box", Forms.UpdateForm.WebBrowser1.DocumentText)
    End Sub

    <Fact>
    Public Sub FillTreeTakesEntriesBeforeAGroupAddressesHoldingEqualsAndSkipsBlankLines()
        Dim file As String = IO.Path.GetTempFileName()
        ' One channel before any group, a blank line, then a group whose address holds both = and
        ' &.
        IO.File.WriteAllText(file, "Top Channel=http://a.example/top" & vbLf & vbLf & "[Group]" & vbLf & "Query=http://a.example/play?id=5&x=1" & vbLf)
        Functions.FillTree(file)
        Dim nodes = Forms.Form1.TreeView1.Nodes
        Assert.Equal({"Top Channel", "Group"}, Titles(nodes))
        Assert.Equal("http://a.example/top", nodes(0).Tag)
        ' The group node has no Tag, which is what keeps it from playing.
        Assert.Null(nodes(1).Tag)
        ' FillTree splits at the first equals sign only, so id=5&x=1 stays whole in the Tag.
        Assert.Equal("http://a.example/play?id=5&x=1", nodes(1).Nodes(0).Tag)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after each test, so the next test's Start builds a new Form1.
        CloseAll()
    End Sub
End Class
