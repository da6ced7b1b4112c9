Option Strict On
Option Explicit On


Namespace __ASP
Friend Class FastObjectFactory_app_theme_kendoui
    Private Sub New()
        MyBase.New
    End Sub
    
    Public Shared Function Create_ASP_KendoUI() As Object
        Return New ASP.KendoUI()
    End Function
    
End Class
End Namespace
