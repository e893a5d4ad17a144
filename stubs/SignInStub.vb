Imports System.Web
Imports System.Web.SessionState

''' <summary>
''' Stand-in for the hospital system's sign-in page, which is no part of this program (served at ~/SignIn.aspx, the
''' setting SignInUrl). It asks for a user code, a hospital code and a store code, keeps them in the session as
''' UserCode, HoCode and StoreCounter, and returns to the PO Request page. It checks no password.
''' </summary>
Public Class SignInStub
    Inherits System.Web.UI.Page
    Implements IRequiresSessionState

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        If Request.HttpMethod = "POST" AndAlso Request.Form("UserCode") <> "" Then
            Session("UserCode") = Request.Form("UserCode")
            Session("HoCode") = Request.Form("HoCode")
            Session("StoreCounter") = Request.Form("StoreCounter")
            Response.Redirect("~/PharmacyStore/PORequest.aspx")
        End If
    End Sub

    Protected Overrides Sub Render(ByVal writer As System.Web.UI.HtmlTextWriter)
        writer.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body><h3>Sign in (stand-in)</h3>" &
            "<form method=""post"" action=""SignIn.aspx"">" &
            "<p><label>User code <input name=""UserCode"" /></label></p>" &
            "<p><label>Hospital code <input name=""HoCode"" /></label></p>" &
            "<p><label>Store code <input name=""StoreCounter"" /></label></p>" &
            "<p><input type=""submit"" id=""btnSignIn"" value=""Sign in"" /></p></form></body></html>")
    End Sub
End Class
