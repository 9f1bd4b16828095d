Public Partial Class help_maintenancewarning
    Inherits System.Web.UI.Page

    Protected WithEvents Head1 As HtmlHead
    Protected WithEvents litHead As Literal
    Protected WithEvents RadCodeBlock1 As RadCodeBlock
    Protected WithEvents form1 As HtmlForm
    Protected WithEvents RadScriptManager1 As RadScriptManager
    Protected WithEvents MainPanel As RadAjaxPanel
    Protected WithEvents Image2 As Image
    Protected WithEvents WarningLabel As Label
    Protected WithEvents Button2 As LinkButton

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Runs on every load, postbacks included, so the label always shows the current
        ' MaintenanceWarning app setting; a missing key yields Nothing and the label renders
        ' empty.
        WarningLabel.Text = ConfigurationManager.AppSettings("MaintenanceWarning")
    End Sub
End Class
