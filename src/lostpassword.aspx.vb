' Sets the lost-password page's browser title on each load from the URL-decoded site name in app
' settings plus a fixed suffix.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.Security
Imports MinoLix.Web.UI

Partial Public Class CydeTec_LostPassword
    Inherits BasePage
    Implements System.Web.SessionState.IRequiresSessionState

    Protected Sub CydeTec_LostPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' No separator is added, so a setting of "My%20Site%20" gives "My Site Lost Password".
        Page.Title = Me.Server.UrlDecode(System.Configuration.ConfigurationManager.AppSettings("CydeTecWebSiteName")) + "Lost Password"
    End Sub

End Class
