''' <summary>
''' Declares the Splash class, which has no members of its own.
''' </summary>
Public Class Splash

End Class
