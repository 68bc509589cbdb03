' Carries one LP_USER row between LabPortalBLL and the pages. getCurrentUserData fills every
' property except US_CODE.
Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>A lab-portal user's row (table LP_USER).</summary>
    Public Class LabPortalUserDto
        Public Property LPN_SLNO As String
        Public Property RH_CODE As String
        Public Property US_CODE As String
        Public Property LPC_UserName As String
        Public Property LPC_password As String
        Public Property LPC_UserType As String
        ''' <summary>
        ''' Typed Object so the column's value is kept as read, DBNull.Value included.
        ''' </summary>
        Public Property LPC_DASHBOARD As Object
        Public Property LPC_LABRESULT As Object
        Public Property LPC_REPORTS As Object
    End Class
End Namespace
