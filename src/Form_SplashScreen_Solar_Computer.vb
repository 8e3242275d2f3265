''' <summary>
''' Startbild der SOLAR-COMPUTER-Ausgabe (Hersteller 9).
''' </summary>
Public Class Form_SplashScreen_Solar_Computer
    Inherits Form_SplashScreen
End Class
