Imports System.Web.UI.HtmlControls
Imports Cylaza.Sysatro.CAS.Core

''' <summary>LP/LPLogin.aspx, where GenFunction.CheckLPSession sends a request without a lab-portal session.</summary>
Public Class LP_LPLogin
    Inherits System.Web.UI.Page

    Protected txtUserCode As HtmlInputText
    Protected txtPassword As HtmlInputPassword
    Protected lblMessage As HtmlGenericControl

    ''' <summary>Checks the user code and password, sets the session keys that LP_LabPortal reads and opens the dashboard.</summary>
    Protected Sub btnLogin_ServerClick(ByVal sender As Object, ByVal e As EventArgs)
        If txtUserCode.Value.Trim = "" OrElse txtPassword.Value = "" Then
            lblMessage.InnerText = "Enter your user code and password."
            Return
        End If
        Dim dto = New LabPortalBLL().getCurrentUserData(txtUserCode.Value.Trim)
        If dto.LPN_SLNO Is Nothing OrElse dto.LPC_password <> txtPassword.Value Then
            lblMessage.InnerText = "Wrong user code or password."
            Return
        End If
        Session("LPUserCode") = dto.LPN_SLNO
        Session("LPRHCode") = dto.RH_CODE
        Session("LPUserName") = dto.LPC_UserName
        Response.Redirect("LPDashboard.aspx")
    End Sub
End Class
