''' <summary>
''' Checks Form1.wsite against a remote customer list: loading navigates and pumps messages until
''' the page completes, and the completion handler rewrites Form1.wsite from the page text.
''' </summary>
Public Class DomainCheck
    Dim wsite As String = Form1.wsite
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' For wsite "abc", the page must contain "abc=valid"; otherwise Form1.wsite becomes the
        ' fixed rebrand address.
        If WebBrowser1.DocumentText.Contains(wsite & "=valid") Then
            Form1.wsite = "http://" & wsite
        Else
            Form1.wsite = "http://rebrand.tvservice.example"
        End If
    End Sub
    Private Sub DomainCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        WebBrowser1.Navigate("http://tvservice.example/customers.txt")
        While WebBrowser1.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While
        Me.Dispose()
    End Sub
End Class
