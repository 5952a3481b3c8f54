' Drives the program as a user would, on the test's own thread: the forms are the program's
' default instances, and Dialogs answers the modal dialogs they open.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly answer As String
    Private WithEvents timer As New Timer With {.Interval = 50}

    Public Sub New(Optional ByVal answer As String = "")
        Me.answer = answer
        timer.Start()
    End Sub

    ' Records the open modal dialog's text, types the answer into its text box and presses OK.
    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            If form.Modal Then
                Dim message = form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Texts.Add(If(message IsNot Nothing, message.GetValue(form), String.Join(" ", form.Controls.OfType(Of Label).Select(Function(l) l.Text))))
                For Each box In form.Controls.OfType(Of TextBox)()
                    box.Text = answer
                Next
                form.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class

Friend Module Program

    Public ReadOnly Property Forms As torlavia.My.MyProject.MyForms
        Get
            Return torlavia.My.MyProject.Forms
        End Get
    End Property

    ' Starts the main window as the program does, answering the serial prompt; returns the texts
    ' of the dialogs it showed.
    Public Function Start(Optional ByVal serial As String = "wrong-serial") As List(Of String)
        Using dialogs As New Dialogs(serial)
            Forms.Form1.Show()
            Return dialogs.Texts
        End Using
    End Function

    ' Calls a form's event handler, as its control would.
    Public Sub Handle(ByVal form As Form, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        form.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, New Object() {Nothing, If(e, EventArgs.Empty)})
    End Sub

    ' Runs the message loop until the condition holds, for ten seconds at the most.
    Public Function Pump(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until As Date = Now.AddSeconds(10)
        While Not condition() And Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

    Public Function Titles(ByVal nodes As TreeNodeCollection) As String()
        Return nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray()
    End Function

    Public Sub CloseAll()
        Forms.YT_Video = Nothing
        Forms.ExtrasForm = Nothing
        Forms.UpdateForm = Nothing
        Forms.Form1 = Nothing
    End Sub

End Module
