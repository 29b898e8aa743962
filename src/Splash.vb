''' <summary>
''' Declares the Splash form with no code of its own.
''' </summary>
Public Class Splash

End Class
