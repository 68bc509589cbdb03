Imports System.IO
Imports System.Web
Imports System.Web.Hosting
Imports System.Web.UI

Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>Helpers that the portal's pages share.</summary>
    Public Class GenFunction
        Private Shared ReadOnly LogLock As New Object

        ''' <summary>Sends a request without a lab-portal session to the sign-in page.</summary>
        Public Sub CheckLPSession()
            Dim context = HttpContext.Current
            If context.Session("LPUserCode") Is Nothing OrElse context.Session("LPUserCode").ToString = "" Then
                context.Response.Redirect(VirtualPathUtility.ToAbsolute("~/LP/LPLogin.aspx"), True)
            End If
        End Sub

        ''' <summary>Appends the message and the exception to ~/App_Data/LabPortal.log.</summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal userCode As String, ByVal moduleName As String)
            Dim logFile = HostingEnvironment.MapPath("~/App_Data/LabPortal.log")
            SyncLock LogLock
                Directory.CreateDirectory(Path.GetDirectoryName(logFile))
                File.AppendAllText(logFile, String.Format("{0:yyyy-MM-dd HH:mm:ss} {1} {2} {3}{4}{5}{4}", Now, userCode, moduleName, message, Environment.NewLine, ex))
            End SyncLock
        End Sub

        ''' <summary>Registers the script to run when the page loads.</summary>
        Public Sub RunScript(ByVal control As Control, ByVal script As String, ByVal addScriptTags As Boolean)
            ScriptManager.RegisterStartupScript(control, control.GetType(), script, script, addScriptTags)
        End Sub
    End Class
End Namespace
