''' <summary>Facts about the product that its pages show.</summary>
Public Class AssemblyInfo
    ''' <summary>The logo's file name under Img/.</summary>
    Public Shared Function GetProductLogo() As String
        Return "ProductLogo.png"
    End Function
End Class
