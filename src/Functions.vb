Module Functions

    ''' <summary>
    ''' Replaces the main window's list with the one in an INI file: a [Group] line adds a top
    ''' node without a Tag, so it plays nothing; a Name=URL line adds a node tagged with its URL
    ''' under the last group, or at the top before any group.
    ''' </summary>
    Public Sub FillTree(ByVal file As String)
        Dim group As TreeNode = Nothing
        Form1.TreeView1.Nodes.Clear()
        For Each line As String In System.IO.File.ReadAllLines(file)
            line = line.Trim()
            If line.StartsWith("[") And line.EndsWith("]") Then
                group = Form1.TreeView1.Nodes.Add(line.Substring(1, line.Length - 2))
            ElseIf line.Contains("=") Then
                Dim i As Integer = line.IndexOf("=")
                Dim nodes As TreeNodeCollection = Form1.TreeView1.Nodes
                If group IsNot Nothing Then nodes = group.Nodes
                nodes.Add(line.Substring(0, i)).Tag = line.Substring(i + 1)
            End If
        Next
    End Sub

End Module
