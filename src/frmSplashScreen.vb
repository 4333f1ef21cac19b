''' <summary>
''' Declares a class that cannot be inherited and adds no members in its body.
''' </summary>
Public NotInheritable Class frmSplashScreen

End Class
