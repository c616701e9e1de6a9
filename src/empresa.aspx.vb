''' <summary>
''' Page code-behind that, on each load, shows the signed-in user's name in the usuario label.
''' </summary>
Public Class privado_empresa
    Inherits System.Web.UI.Page

    Protected WithEvents usuario As Global.System.Web.UI.WebControls.Label

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        usuario.Text = User.Identity.Name
    End Sub
End Class
