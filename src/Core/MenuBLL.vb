Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>The menu's business layer; LP_LabPortal.LoadTopMenu creates it and builds its menu itself.</summary>
    Public Class MenuBLL
    End Class
End Namespace
