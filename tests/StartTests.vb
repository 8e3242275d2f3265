Public Class StartTests

    <Fact>
    Public Sub Start_zeigt_Seitenleiste_Ausgabe_Demohinweis_und_Startbild()
        Im_UI_Thread(
            Sub()
                Dim Texte As New List(Of String)
                Dim Zentrale = Programm_Starten(Texte)
                Console.WriteLine("Programmordner: " & Programmordner)
                Assert.True(Texte.Count = 0, String.Join("|", Texte) & " @ " & Programmordner)
                Assert.Equal("Wärmebrückenkatalog 2009 [ DIN 4108 Bbl 2: 2006-03 ] - Anzahl WB: " & VB_Allgemein.Anzahl_WB & " - Deutschland", Zentrale.Text)
                Assert.True(VB_Allgemein.Anzahl_WB > 0)
                Assert.NotNull(Zentrale.BackgroundImage)
                Assert.Equal("EVSARIO GmbH", Zentrale.StatusLabel_Copyright.Text)
                Assert.True(Zentrale.UltraExplorerBar.Groups.Count > 0)
                Assert.True(Zentrale.PanelDemoversion.Visible)
                Assert.StartsWith("Sie können diese Version noch 10 mal testen.", Zentrale.Label_Hinweis_Starts.Text)
                Assert.Equal("Form_SplashScreen", Gezeigtes_Startbild)
            End Sub)
    End Sub

End Class
