''' <summary>
''' On load, shows the rebrandsite's update page, passing Form1's appname as the id query value.
''' </summary>
Public Class UpdateForm
    Dim appname = Form1.appname
    Dim rebrandsite = Form1.rebrandsite

    Private Sub UpdateForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        WebBrowser1.Navigate(rebrandsite + "/tvpc_update.php?id=" + appname)
    End Sub
End Class
