Imports Cylaza.Sysatro.CAS.Domain
Imports Cylaza.Sysatro.CAS.Core
Imports System.Web

''' <summary>
''' Code-behind for the lab portal master page, which builds the top menu and the hospital header
''' and handles the change-password form shown on every page that uses it.
''' </summary>
Public Class LP_LabPortal
    Inherits System.Web.UI.MasterPage

    ''' <summary>
    ''' Shared helper, used here for the session check, client-script injection and exception
    ''' logging.
    ''' </summary>
    Dim _genFn As New GenFunction
    Dim _labPortalBll As New LabPortalBLL
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Runs before the Try, so anything this session check throws is not logged by this
        ' handler.
        _genFn.CheckLPSession()
        Try

            ' The menu and hospital header are built only on the first request, not on postbacks.
            If Not IsPostBack Then
                LoadTopMenu()
                FillHospitalInfo()
            End If
        Catch ex As Exception
            _genFn.AddToLogFile("Method : " + Reflection.MethodInfo.GetCurrentMethod.Name + " , Exception: " + ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub

    ''' <summary>
    ''' Emits the menu as a raw HTML list into DivTopMenu, with the set of links chosen by the
    ''' current user's type.
    ''' </summary>
    Private Sub LoadTopMenu()
        Dim _mnu As New MenuBLL
        Dim _labportBll As New LabPortalBLL
        Dim dt As New DataTable
        Dim dto As New LabPortalUserDto
        Dim sb As New System.Text.StringBuilder
        Dim strDropDown As String = ""
        Try
            ' The user record is looked up by the session's LPUserCode, the same key the password
            ' handler uses as LPN_SLNO.
            dto = _labportBll.getCurrentUserData(Me.Session("LPUserCode"))
            sb.AppendLine("<ul>")
            ' With no user type the output is just an empty list, "<ul></ul>", so no links appear.
            If Not IsNothing(dto.LPC_UserType) Then
                ' For an NRU user, Dashboard, Lab Results and Reports each show only when their
                ' flag is exactly "Y"; a DBNull or any other value hides the link.
                If dto.LPC_UserType = "NRU" Then
                    If Not (IsDBNull(dto.LPC_DASHBOARD)) AndAlso dto.LPC_DASHBOARD = "Y" Then
                        sb.AppendLine("<li><a href='LPDashboard.aspx?Module=LP' id='LP001'>Dashboard</a></li>")
                    End If
                    If Not (IsDBNull(dto.LPC_LABRESULT)) AndAlso dto.LPC_LABRESULT = "Y" Then
                        sb.AppendLine("<li><a href='LPPrintResults.aspx?Module=LP' id='LP002'>Lab Results</a></li>")
                    End If
                    If Not (IsDBNull(dto.LPC_REPORTS)) AndAlso dto.LPC_REPORTS = "Y" Then
                        sb.AppendLine("<li><a href='LPReports.aspx?Module=LP' id='LP003'>Reports</a></li>")
                    End If
                    ' Billing and Sample Collection are added for NRU users whatever their flags.
                    sb.AppendLine("<li><a href='LPLabBilling.aspx?Module=LP' id='LP005'>Billing</a></li>")
                    sb.AppendLine("<li><a href='LPLabSampleCollection.aspx?Module=LP' id='LP006'>Sample Collection</a></li>")
                Else
                    sb.AppendLine("<li><a href='LPDashboard.aspx?Module=LP' id='LP001'>Dashboard</a></li>")
                    sb.AppendLine("<li><a href='LPPrintResults.aspx?Module=LP' id='LP002'>Lab Results</a></li>")
                    sb.AppendLine("<li><a href='LPReports.aspx?Module=LP' id='LP003'>Reports</a></li>")
                    sb.AppendLine("<li><a href='LPLabBilling.aspx?Module=LP' id='LP005'>Billing</a></li>")
                    sb.AppendLine("<li><a href='LPLabSampleCollection.aspx?Module=LP' id='LP006'>Sample Collection</a></li>")
                    sb.AppendLine("<li><a href='LPAdmin.aspx?Module=LP' id='LP004'>Admin</a></li>")
                End If
            End If
            sb.AppendLine("</ul>")

            DivTopMenu.InnerHtml = sb.ToString
        Catch ex As Exception
            Dim _genFn As New GenFunction
            _genFn.AddToLogFile("Method : " + Reflection.MethodInfo.GetCurrentMethod.Name + " , Exception: " + ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Fills the hospital name and address labels from the first row returned for the session's
    ''' LPRHCode; an empty result leaves both labels unchanged.
    ''' </summary>
    Private Sub FillHospitalInfo()
        Dim _labportalbll As New LabPortalBLL
        Dim _dt As New DataTable
        Try
            _dt = _labportalbll.GetLPHospital(Me.Session("LPRHCode"))
            If _dt.Rows.Count > 0 Then
                If Not IsDBNull(_dt.Rows(0).Item("RHC_DESC")) Then
                    lblHospital.InnerText = _dt.Rows(0).Item("RHC_DESC").ToString
                End If
                If Not IsDBNull(_dt.Rows(0).Item("RHC_ADD1")) Then
                    ' Address 2 is appended after two spaces, or an empty string if it is DBNull,
                    ' for example "12 Main St" and "Block B" give "12 Main St  Block B". The whole
                    ' address is skipped when Address 1 is DBNull.
                    lblHAddress.InnerText = _dt.Rows(0).Item("RHC_ADD1").ToString & "  " & IIf(IsDBNull(_dt.Rows(0).Item("RHC_ADD2")), "", _dt.Rows(0).Item("RHC_ADD2").ToString)
                End If
            End If
        Catch ex As Exception
            Dim _genFn As New GenFunction
            _genFn.AddToLogFile("Method : " + Reflection.MethodInfo.GetCurrentMethod.Name + " , Exception: " + ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Checks the old password against the stored record and, only if it matches, saves the trimmed
    ''' new password.
    ''' </summary>
    Protected Sub btnSavePass_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSavePass.ServerClick
        Dim dto As New LabPortalUserDto
        Dim strres As String = ""
        Try
            dto.US_CODE = Me.Session("UserCode")
            dto.RH_CODE = Me.Session("LPRHCode")
            dto.LPN_SLNO = Me.Session("LPUserCode")
            dto.LPC_password = txtNewPass.Value.Trim
            ' The typed old password is compared untrimmed with the stored value, so a trailing
            ' space makes the check fail and the method returns before saving.
            If txtOldPass.Value <> _labPortalBll.getCurrentUserData(dto.LPN_SLNO).LPC_password Then
                _genFn.RunScript(Me, "ShowError('Error','Old password is wrong');", True)
                Exit Sub
            End If
            strres = _labPortalBll.SaveNewPassword(dto)
            ' The String result is converted to Boolean here, so the success message appears only
            ' when it reads as True. A value that cannot convert throws and ends in the Catch
            ' below.
            If strres Then
                _genFn.RunScript(Me, "ShowError('Info','Password Changed Successfully');", True)
                lblPassError.InnerText = "Password Changed"
            End If
        Catch ex As Exception
            ' Any exception, including one from the lookup or the save, shows the generic failure
            ' message before it is logged.
            _genFn.RunScript(Me, "ShowError('Error','Password Not Changed');", True)
            _genFn.AddToLogFile("Method : " + Reflection.MethodInfo.GetCurrentMethod.Name + " , Exception: " + ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

End Class
