''' <summary>
''' Start-up and menu tests for the main window. Each UI test runs on its own STA thread through
''' Im_UI_Thread and starts the program with a fresh trial through Programm_Starten. The tests then
''' check the title, the demo panel, the splash screen and the help window, and they feed a
''' temporary data file through the conversion dialog and read the result back with IniReader.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_zeigt_Seitenleiste_Ausgabe_Demohinweis_und_Startbild()
        Im_UI_Thread(
            Sub()
                Dim Texte As New List(Of String)
                Dim Zentrale = Programm_Starten(Texte)
                ' The list receives the text of every message box shown during start-up, so an
                ' empty list means start-up raised none.
                Assert.Empty(Texte)
                Assert.Equal("Wärmebrückenkatalog 2009 [ DIN 4108 Bbl 2: 2006-03 ] - Anzahl WB: " & VB_Allgemein.Anzahl_WB & " - Deutschland", Zentrale.Text)
                ' A count of zero would still fit the title check, so this proves that catalogue
                ' data was loaded.
                Assert.True(VB_Allgemein.Anzahl_WB > 0)
                Assert.NotNull(Zentrale.BackgroundImage)
                Assert.Equal("EVSARIO GmbH", Zentrale.StatusLabel_Copyright.Text)
                Assert.True(Zentrale.UltraExplorerBar.Groups.Count > 0)
                Assert.True(Zentrale.PanelDemoversion.Visible)
                ' Programm_Starten deletes the trial lock file first, so the remaining count is
                ' back at ten.
                Assert.StartsWith("Sie können diese Version noch 10 mal testen.", Zentrale.Label_Hinweis_Starts.Text)
                ' The watcher in Meldungen records and closes the splash screen, so this shows
                ' that one appeared during start-up.
                Assert.Equal("Form_SplashScreen", Gezeigtes_Startbild)
            End Sub)
    End Sub

    <Fact>
    Public Sub Hilfe_zeigt_Hilfeseite_und_Infos_das_Startbild()
        Im_UI_Thread(
            Sub()
                Dim Zentrale = Programm_Starten()
                Zentrale.InhaltToolStripMenuItem.PerformClick()
                Warten(200)
                Dim Hilfe As Form_Webbrowser = Zentrale.MdiChildren.OfType(Of Form_Webbrowser)().Single()
                Assert.Equal("Hilfeseite", Hilfe.Text)
                ' Der WebBrowser von Mono zeigt hier nichts an; die Seite liegt beim Programm.
                Assert.True(IO.File.Exists(IO.Path.Combine(Programmordner, "Hilfe", "Hilfe.htm")))

                ' Cleared so that the next assertion can only pass if the Info click itself shows
                ' the splash screen.
                Gezeigtes_Startbild = Nothing
                Meldungen(Sub() Zentrale.InfosToolStripMenuItem.PerformClick())
                Assert.Equal("Form_SplashScreen", Gezeigtes_Startbild)
            End Sub)
    End Sub

    <Fact>
    Public Sub Daten_Konvertieren_rechnet_eine_BauteilDaten_Datei_in_Tausendstel_um()
        Dim Datei As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".DAT")
        ' Values use decimal commas, and UWert-RSE is absent, so the expected 0 shows how a
        ' missing key comes out.
        IO.File.WriteAllLines(Datei, {"[Bauteil]", "Name-1=Kalksandstein", "Dichte-1=1800", "Lambda-1=0,99", "Dicke-1=175", "Dicke-2=20",
                                     "[UWert-1]", "UWert-RSI=0,13", "[Phi]", "Art-2-1-1-1=2", "Wert-Variable-2-1-1-1=0,05"})
        ' Meldungen enters the temporary file name in the file dialog, confirms it and answers
        ' every message with Ok.
        Im_UI_Thread(Sub() Meldungen(Sub() Waermebrueckenkatalog.My.MyProject.Forms.Form_Daten_Konvertieren.ShowDialog(), MsgBoxResult.Ok, Datei))
        Dim Ini As New IniReader(Datei)
        ' Expected results: 1800 becomes 1800000, 0,99 becomes 990, 175 becomes 175000, 0,13
        ' becomes 130 and 0,05 becomes 50, while Dicke-2 stays 20 and Art stays 2.
        Assert.Equal({"1800000", "990", "175000", "20", "130", "0", "50", "2"},
                     {Ini.ReadString("Bauteil", "Dichte-1", ""), Ini.ReadString("Bauteil", "Lambda-1", ""), Ini.ReadString("Bauteil", "Dicke-1", ""), Ini.ReadString("Bauteil", "Dicke-2", ""),
                      Ini.ReadString("UWert-1", "UWert-RSI", ""), Ini.ReadString("UWert-1", "UWert-RSE", ""), Ini.ReadString("Phi", "Wert-Variable-2-1-1-1", ""), Ini.ReadString("Phi", "Art-2-1-1-1", "")})
    End Sub

End Class
