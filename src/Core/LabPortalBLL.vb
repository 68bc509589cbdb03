' Reads and updates the lab portal's PostgreSQL tables through Npgsql. Each call opens a fresh
' connection in NewCommand and disposes it with Using before returning. Every value goes in as a
' parameter built by Param.
Imports System.Configuration
Imports Cylaza.Sysatro.CAS.Domain
Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>The lab portal's data: its users (LP_USER) and hospitals (RH_HOSPITAL), over the connection string "LabPortal".</summary>
    Public Class LabPortalBLL

        ''' <summary>
        ''' Returns the command with its connection already open. The caller owns both and disposes
        ''' them, which is why the callers also name cmd.Connection in their Using.
        ''' </summary>
        Private Function NewCommand(ByVal sql As String, ByVal ParamArray params() As NpgsqlParameter) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(sql, New NpgsqlConnection(ConfigurationManager.ConnectionStrings("LabPortal").ConnectionString))
            cmd.Parameters.AddRange(params)
            cmd.Connection.Open()
            Return cmd
        End Function

        Private Function GetTable(ByVal sql As String, ByVal ParamArray params() As NpgsqlParameter) As DataTable
            Dim dt As New DataTable
            Using cmd = NewCommand(sql, params), con = cmd.Connection, da As New NpgsqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        Private Shared Function Param(ByVal name As String, ByVal value As Object) As NpgsqlParameter
            ' Nothing is sent as SQL NULL, and anything else as its string form. For example,
            ' userCode 5 is sent as "5". A WHERE clause that compares a column with NULL matches
            ' no row.
            Return New NpgsqlParameter(name, If(IsNothing(value), DBNull.Value, CStr(value)))
        End Function

        ''' <summary>The lab-portal user's row; an empty dto where there is none.</summary>
        Public Function getCurrentUserData(ByVal userCode As Object) As LabPortalUserDto
            Dim dto As New LabPortalUserDto
            Dim dt = GetTable("SELECT * FROM LP_USER WHERE LPN_SLNO = @code", Param("code", userCode))
            ' With no matching row, every property of the dto stays Nothing. LP_LPLogin checks
            ' LPN_SLNO for Nothing to refuse the sign-in.
            If dt.Rows.Count > 0 Then
                Dim row = dt.Rows(0)
                dto.LPN_SLNO = row("LPN_SLNO").ToString
                dto.RH_CODE = row("RH_CODE").ToString
                dto.LPC_UserName = row("LPC_USERNAME").ToString
                dto.LPC_password = row("LPC_PASSWORD").ToString
                ' Only LPC_USERTYPE turns NULL into Nothing. The three flag columns below are
                ' copied as raw objects, so a NULL arrives as DBNull.Value.
                dto.LPC_UserType = If(IsDBNull(row("LPC_USERTYPE")), Nothing, row("LPC_USERTYPE").ToString)
                dto.LPC_DASHBOARD = row("LPC_DASHBOARD")
                dto.LPC_LABRESULT = row("LPC_LABRESULT")
                dto.LPC_REPORTS = row("LPC_REPORTS")
            End If
            Return dto
        End Function

        Public Function GetLPHospital(ByVal rhCode As Object) As DataTable
            Return GetTable("SELECT RHC_DESC, RHC_ADD1, RHC_ADD2 FROM RH_HOSPITAL WHERE RH_CODE = @rh", Param("rh", rhCode))
        End Function

        ''' <summary>Stores dto.LPC_password for the user; "True" when a row was changed.</summary>
        Public Function SaveNewPassword(ByVal dto As LabPortalUserDto) As String
            Using cmd = NewCommand("UPDATE LP_USER SET LPC_PASSWORD = @pwd WHERE LPN_SLNO = @code AND RH_CODE = @rh",
                                   Param("pwd", dto.LPC_password), Param("code", dto.LPN_SLNO), Param("rh", dto.RH_CODE)), con = cmd.Connection
                ' ExecuteNonQuery counts the updated rows, so a user code and hospital code pair
                ' that matches no row gives "False".
                Return (cmd.ExecuteNonQuery() > 0).ToString
            End Using
        End Function
    End Class
End Namespace
