''' <summary>
''' Splash window that shows the version number, and shows the Panel_Quarifen and Panel_Anzahl_WB
''' panels only when Hersteller is 2. It closes on a click or on the first tick of Timer1, which
''' Load starts.
''' </summary>
Public Class Form_SplashScreen

    Private Sub SplashScreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Me.Close()
    End Sub

    Private Sub SplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Modul_Variablen.VB_Allgemein.Hersteller = 2 Then

            With Me
                .Panel_Quarifen.Visible = True
                .Panel_Anzahl_WB.Visible = True
            End With

        Else

            With Me
                .Panel_Quarifen.Visible = False
                .Panel_Anzahl_WB.Visible = False
            End With

        End If
        Version.Text = VB_Allgemein.Versionsnummer

        With Me
            .Timer1.Start()
        End With

    End Sub

    Private Sub ApplicationTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Closing on the first tick makes the timer interval the display time.
        Me.Close()
    End Sub

End Class
