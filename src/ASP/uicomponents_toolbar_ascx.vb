Imports System.Web
Imports System.Web.UI

Namespace ASP
    ''' <summary>~/UIComponents/ToolBar.ascx: the page's tool bar, with the page's title as its caption.</summary>
    Public Class uicomponents_toolbar_ascx
        Inherits UserControl

        Public Property Autohide As Boolean
        Public Property ShowCaption As Boolean

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            writer.Write("<div id=""{0}"" class=""ToolBar{1}"">{2}</div>", ClientID, If(Autohide, " AutoHide", ""),
                         If(ShowCaption, HttpUtility.HtmlEncode(Page.Title), ""))
        End Sub
    End Class
End Namespace
