''' <summary>
''' Startbild der EVA-Ausgabe (Hersteller 6).
''' </summary>
Public Class Form_SplashScreen_EVA
    Inherits Form_SplashScreen
End Class
