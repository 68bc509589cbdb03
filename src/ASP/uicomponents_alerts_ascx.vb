' Renders a hidden alert box and defines a page-wide script function ShowError that fills in the
' box's title and message and shows it. The box's OK button hides it again.
Imports System.Web.UI

Namespace ASP
    ''' <summary>~/UIComponents/Alerts.ascx: a message box and the client function ShowError(title, message) that opens it.</summary>
    Public Class uicomponents_alerts_ascx
        Inherits UserControl

        Public Property KeepAlive As Boolean
        Public Property CurrentModule As String

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            ' textContent puts the title and message in as plain text, so any markup in them is
            ' shown literally. The box stays at display:none until ShowError runs.
            writer.Write("<div id=""divAlert"" class=""AlertBox"" style=""display:none;""><b id=""divAlertTitle""></b><p id=""divAlertMessage""></p>" &
                         "<input type=""button"" value=""OK"" onclick=""document.getElementById('divAlert').style.display='none';"" /></div>" & vbCrLf &
                         "<script type=""text/javascript"">function ShowError(title, message) {" &
                         " document.getElementById('divAlertTitle').textContent = title;" &
                         " document.getElementById('divAlertMessage').textContent = message;" &
                         " document.getElementById('divAlert').style.display = 'block'; }</script>")
        End Sub
    End Class
End Namespace
