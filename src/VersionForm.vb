''' <summary>
''' Fills the about dialog's labels from the running application's product name and full version
''' string on load.
''' </summary>
Public Class VersionForm

    Private Sub VersionForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 製品名とバージョンはアセンブリから読む
        lbl_ProductName.Text = My.Application.Info.ProductName
        lbl_Version.Text = "バージョン " + My.Application.Info.Version.ToString()
    End Sub

End Class
