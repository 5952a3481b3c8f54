''' <summary>
''' With the title "Extras", the browser shows a page under Form1.rebrandsite with Form1.appname as
''' id; otherwise it is hidden.
''' </summary>
Public Class ExtrasForm
    ''' <summary>
    ''' Copied from Form1 when this form is constructed, so later changes are not seen.
    ''' </summary>
    Dim appname = Form1.appname
    Dim rebrandsite = Form1.rebrandsite

    Private Sub ExtrasForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        WebBrowser1.IsWebBrowserContextMenuEnabled = False
        WebBrowser1.WebBrowserShortcutsEnabled = False
        If Me.Text = "Extras" Then
            WebBrowser1.Navigate(rebrandsite + "/tvpc_ext.php?id=" + appname)
        Else
            WebBrowser1.Visible = False
        End If


    End Sub
End Class
