Imports System.Globalization

''' <summary>
''' Projektdaten, Dateien und Austausch: IniReader, Seitenleiste, Datei › Neu / Öffnen / Speichern,
''' Projektdaten, manuelle Wärmebrücke, Übergabe vom EnEV-Programm und an SOLAR COMPUTER.
''' </summary>
Public Class ProjektTests

    Private Shared Function Temp_Ordner() As String
        ' The GUID in "N" format makes each folder unique, so tests never share files. The folders
        ' are not deleted afterwards.
        Dim Ordner As String = IO.Path.Combine(IO.Path.GetTempPath(), "WBK-Test-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Ordner)
        Return Ordner
    End Function

    <Fact>
    Public Sub IniReader_liest_ohne_Ruecksicht_auf_Schreibweise_und_gibt_sonst_den_Vorgabewert()
        Dim Datei As String = IO.Path.Combine(Temp_Ordner(), "a.ini")
        ' The file is written in code page 1252, so reading back "Haus Süd" checks that IniReader
        ' decodes the umlaut from that encoding.
        IO.File.WriteAllLines(Datei, {"[Allgemein]", "Bauvorhaben = Haus Süd", "Anzahl-WB=3", "[WB-1]", "Laenge=2,5"}, Text.Encoding.GetEncoding(1252))
        Dim Ini As New IniReader(Datei)

        ' Section and key match regardless of case, and the spaces around "=" are dropped from the
        ' value.
        Assert.Equal("Haus Süd", Ini.ReadString("ALLGEMEIN", "bauvorhaben", ""))
        Assert.Equal(3L, Ini.ReadLong("allgemein", "Anzahl-WB", 0))
        ' Laenge exists only under [WB-1], so looking it up in Allgemein falls back to the
        ' default. Keys are matched within their own section only.
        Assert.Equal("x", Ini.ReadString("Allgemein", "Laenge", "x"))
        Assert.Equal("x", Ini.ReadString("WB-2", "Laenge", "x"))
        ' A missing file returns the default instead of throwing.
        Assert.Equal(7L, New IniReader(Datei & ".fehlt").ReadLong("Allgemein", "Anzahl-WB", 7))
    End Sub

    <Fact>
    Public Sub IniReader_schreibt_neue_und_geaenderte_Werte_und_behaelt_den_Rest()
        Dim Datei As String = IO.Path.Combine(Temp_Ordner(), "b.ini")
        ' The file does not exist yet; the first Write creates it.
        Dim Ini As New IniReader(Datei)
        Ini.Write("Allgemein", "Bauvorhaben", "Alt")
        Ini.Write("WB-1", "ID", "Manuell")
        ' Writing an existing key in different case replaces that line and takes the new spelling.
        ' A new key like Flaeche is added at the end of its own section, before [WB-1], as the
        ' expected lines show.
        Ini.Write("allgemein", "BAUVORHABEN", "Neu")
        Ini.Write("Allgemein", "Flaeche", "12")

        Assert.Equal({"[Allgemein]", "BAUVORHABEN=Neu", "Flaeche=12", "[WB-1]", "ID=Manuell"}, IO.File.ReadAllLines(Datei))
    End Sub

    <Fact>
    Public Sub Seitenleiste_liest_NavDaten_XML_in_VB_NavLabel()
        Im_UI_Thread(
            Sub()
                Dim Zentrale As Form_Zentrale = Programm_Starten()
                ' Entry 1 is a frame heading, entry 3 a position pointing to the WDVS_Sockel
                ' folder with a count of 6, and entry 5 is inactive.
                Assert.Equal("Frame", VB_NavLabel(1).Art)
                Assert.Equal("Position", VB_NavLabel(3).Art)
                Assert.Equal("WDVS_Sockel", VB_NavLabel(3).Verzeichnis)
                Assert.Equal(6.0F, VB_NavLabel(3).Anzahl)
                Assert.Equal(0.0F, VB_NavLabel(5).Aktiv)
                ' Nur aktive Positionen zählen: 6 + 2 + 2
                Assert.Equal(10.0F, VB_Allgemein.Anzahl_WB)
                ' The first explorer group holds one frame heading followed by its positions. The
                ' heading item is the bold one, and each item's Key holds the folder name.
                Dim Gruppe = Zentrale.UltraExplorerBar.Groups(0)
                Assert.Equal({"Sockel und Fenster", "Bild 18: Sockel, Kellerdecke", "Bild 57: Fensterlaibung"}, Enumerable.Range(0, Gruppe.Items.Count).Select(Function(i) Gruppe.Items(i).Text).ToArray())
                Assert.Equal(Infragistics.Win.DefaultableBoolean.True, Gruppe.Items(0).Settings.AppearancesSmall.Appearance.FontData.Bold)
                Assert.Equal("WDVS_Fenster", Gruppe.Items(2).Key)
            End Sub)
    End Sub

    <Fact>
    Public Sub Datei_Neu_leert_das_Projekt()
        Im_UI_Thread(
            Sub()
                Dim Zentrale As Form_Zentrale = Programm_Starten()
                ' Project fields and slot 4 are filled so that Datei › Neu has something to clear.
                VB_Allgemein.Projektname = "Altbau"
                VB_Allgemein.Flaeche = 250
                VB_Bauteil_WB(4).Bezeichnung = "Sockel"
                VB_Bauteil_WB(4).Laenge = "12"
                VB_Bauteil_WB(4).ID = "WDVS_Sockel"

                Zentrale.NeuToolStripMenuItem.PerformClick()
                Warten(200)

                Assert.Equal("", VB_Allgemein.Projektname)
                Assert.Equal(0.0F, VB_Allgemein.Flaeche)
                Assert.Equal("", VB_Bauteil_WB(4).ID)
                ' Grid rows are slot number plus one, so slot 4 appears in row 5. Likewise slot 2
                ' is row 3 and slot 1 is row 2 in the tests below.
                Assert.Equal("", Waermebrueckenkatalog.My.MyProject.Forms.Form_Zusammenstellung.C1FlexGrid.TextMatrix(5, 1))
            End Sub)
    End Sub

    <Fact>
    Public Sub Projektdaten_speichern_Name_Flaeche_und_Buerozeile_und_Text_als_Flaeche_gibt_0()
        Im_UI_Thread(
            Sub()
                Dim Zentrale As Form_Zentrale = Programm_Starten()
                ' The office line is kept here and written back at the end, so tests that follow
                ' still see the original value.
                Dim Buerozeile As String = VB_Allgemein.Buerozeile
                ' Getippt wird ein Punkt zum Komma, und jedes weitere Trennzeichen fällt weg.
                For Each Flaeche As String In {"312,5", "viel", "312.5."}
                    ' Each pass opens the project dialog again through the menu and confirms it
                    ' with OK.
                    Zentrale.ToolStripMenuItemProjektdaten.PerformClick()
                    Warten(200)
                    Dim Projekt As Form_Projekt = Waermebrueckenkatalog.My.MyProject.Forms.Form_Projekt
                    Projekt.Text_Projektname.Text = "Neubau Nord"
                    ' Only inputs containing a point are typed, because the conversion happens on
                    ' key input and assigning Text would bypass it. "312.5." then ends as 312,5.
                    If Flaeche.Contains(".") Then Tippen(Projekt.Text_Umfassungsflaeche, Flaeche) Else Projekt.Text_Umfassungsflaeche.Text = Flaeche
                    Projekt.Text_Buerozeile.Text = "Büro Test"
                    Projekt.ButtonOK.PerformClick()
                    Warten(200)
                    Assert.Equal("Neubau Nord", VB_Allgemein.Projektname)
                    ' A non-numeric area such as "viel" is stored as 0.
                    Assert.Equal(If(Flaeche = "viel", 0, 312.5F), VB_Allgemein.Flaeche)
                    Assert.Equal("Büro Test", VB_Allgemein.Buerozeile)
                Next
                VB_Allgemein.Buerozeile = Buerozeile
            End Sub)
    End Sub

    <Fact>
    Public Sub Manuelle_Waermebruecke_kommt_in_den_ersten_freien_Platz()
        Im_UI_Thread(
            Sub()
                Dim Zentrale As Form_Zentrale = Programm_Starten()
                ' Slot 1 is occupied, so the manual entry must land in slot 2.
                VB_Bauteil_WB(1).ID = "WDVS_Sockel"
                Zentrale.ZusammenstellungToolStripMenuItem.PerformClick()
                Warten(200)
                Dim Fenster As Form_Zusammenstellung = Waermebrueckenkatalog.My.MyProject.Forms.Form_Zusammenstellung

                ' The first action opens Form_Katalog_Manuell through the toolbar button; the
                ' second fills in the dialog and confirms it.
                Im_Dialog(Of Form_Katalog_Manuell)(
                    Sub() Fenster.ToolStripButtonManuell.PerformClick(),
                    Sub(Dialog)
                        Dialog.TextBox_Bezeichnung.Text = "Attika"
                        ' Ein Punkt nach Ziffern wird zum Komma.
                        Tippen(Dialog.TextBox_Laenge, "7.5")
                        Tippen(Dialog.TextBox_Psi, "-0.04")
                        Dialog.Button_OK.PerformClick()
                    End Sub)

                Assert.Equal({"Attika", "7,5", "-0,04", "Manuell"}, {VB_Bauteil_WB(2).Bezeichnung, VB_Bauteil_WB(2).Laenge, VB_Bauteil_WB(2).Phi, VB_Bauteil_WB(2).ID})
                ' The grid formats the length with two decimals and Psi with three, while the slot
                ' keeps the text as it was entered.
                Assert.Equal({"Attika", "7,50", "-0,040"}, {Fenster.C1FlexGrid.TextMatrix(3, 1), Fenster.C1FlexGrid.TextMatrix(3, 2), Fenster.C1FlexGrid.TextMatrix(3, 3)})
            End Sub)
    End Sub

    ''' <summary>
    ''' Speichern und Öffnen über die Dateidialoge; in der Schweiz stehen Längen und Psi mal 10000
    ''' in der Datei.
    ''' </summary>
    <Theory>
    <InlineData("de-DE", "2,5", "25")>
    <InlineData("de-CH", "25000", "250000")>
    Public Sub Projekt_Speichern_und_Oeffnen_ergibt_dasselbe_Projekt(ByVal Kultur As String, ByVal Laenge_in_Datei As String, ByVal Laenge2_in_Datei As String)
        Dim Datei As String = IO.Path.Combine(Temp_Ordner(), "Projekt.WBK")
        Im_UI_Thread(
            Sub()
                ' The culture is set on the UI thread before the program starts, so saving and
                ' opening use its number format. For de-CH the length 2.5 is written as 25000 and
                ' 25 as 250000.
                Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo(Kultur)
                Dim Zentrale As Form_Zentrale = Programm_Starten()
                VB_Allgemein.Projektname = "Haus"
                VB_Allgemein.Flaeche = 312.5F
                VB_Bauteil_WB(1).Bezeichnung = "Sockel"
                VB_Bauteil_WB(1).Laenge = 2.5F
                VB_Bauteil_WB(1).Phi = 0.055F
                VB_Bauteil_WB(1).ID = "WDVS_Sockel"
                VB_Bauteil_WB(1).Auswahl1 = 1
                VB_Bauteil_WB(3).Laenge = 25
                VB_Bauteil_WB(3).ID = "Manuell"
                ' Answers Yes to the question and passes Datei to the save dialog as the chosen
                ' file name.
                Meldungen(Sub() Zentrale.ToolStripMenuItemSpeichern.PerformClick(), MsgBoxResult.Yes, Datei)
                Assert.Equal(Laenge_in_Datei, New IniReader(Datei).ReadString("WB-1", "Laenge", ""))
                Assert.Equal(Laenge2_in_Datei, New IniReader(Datei).ReadString("WB-3", "Laenge", ""))

                ' Das geladene Projekt hat mehr Wärmebrücken als die Datei; sie gehen mit ihm.
                VB_Bauteil_WB(5).ID = "WDVS_Fenster"
                Meldungen(Sub() Zentrale.ToolStripMenuItemÖffnen.PerformClick(), MsgBoxResult.Ok, Datei)

                Assert.Equal("Haus", VB_Allgemein.Projektname)
                Assert.Equal(312.5F, VB_Allgemein.Flaeche)
                ' After opening, slot 5 is cleared and slot 2 stays empty, so only the slots
                ' present in the file are filled.
                Assert.Equal({"Sockel", "WDVS_Sockel", "", "Manuell", ""}, {VB_Bauteil_WB(1).Bezeichnung, VB_Bauteil_WB(1).ID, VB_Bauteil_WB(2).ID, VB_Bauteil_WB(3).ID, VB_Bauteil_WB(5).ID})
                Assert.Equal(2.5F, CSng(VB_Bauteil_WB(1).Laenge))
                Assert.Equal(0.055F, CSng(VB_Bauteil_WB(1).Phi), 5)
                Assert.Equal(25.0F, CSng(VB_Bauteil_WB(3).Laenge))
                Assert.Equal(1.0F, VB_Bauteil_WB(1).Auswahl1)
            End Sub)
    End Sub

    <Fact>
    Public Sub EnEV_Uebergabe_wird_beim_Start_gelesen_und_zurueckgegeben()
        Dim Austausch As String = IO.Path.Combine(Programmordner, "ProjektDaten.dat")
        ' The exchange file in the program folder, with Uebergabe=1, is what makes the program
        ' start in handover mode.
        IO.File.WriteAllLines(Austausch, {"[Allgemein]", "Uebergabe=1", "Bauvorhaben=EnEV-Haus", "Flaeche=400", "Anzahl-WB=1",
                                         "[WB-1]", "Bezeichnung=Traufe", "Laenge=8,5", "Phi=0,06", "ID=Holz_Traufe", "Auswahl-1=0"}, Text.Encoding.GetEncoding(1252))
        Im_UI_Thread(
            Sub()
                Dim Zentrale As Form_Zentrale = Programm_Starten()
                Assert.Equal("EnEV-Haus", VB_Allgemein.Projektname)
                Assert.Equal(400.0F, VB_Allgemein.Flaeche)
                Assert.Equal("Traufe", Waermebrueckenkatalog.My.MyProject.Forms.Form_Zusammenstellung.C1FlexGrid.TextMatrix(2, 1))
                ' The return menu item is visible only in handover mode.
                Assert.True(Zentrale.ToolStripMenuItemBeendenEnEV.Visible)

                VB_Bauteil_WB(2).Bezeichnung = "Ortgang"
                VB_Bauteil_WB(2).Laenge = "3"
                VB_Bauteil_WB(2).Phi = "0,1"
                VB_Bauteil_WB(2).ID = "Manuell"
                Dim Texte As List(Of String) = Meldungen(Sub() Zentrale.ToolStripMenuItemBeendenEnEV.PerformClick())

                ' Leaving through this item asks no question.
                Assert.Empty(Texte)
                Assert.True(Zentrale.IsDisposed)
            End Sub)
        ' The file is read only after the UI thread has finished, because it is written while the
        ' main window closes.
        Dim Ini As New IniReader(Austausch)
        ' On return, Uebergabe is reset to 0 and Uebernahme set to 1. Anzahl-WB counts both slots,
        ' including the entry added in the program.
        Assert.Equal({"0", "1", "EnEV-Haus", "2", "Ortgang", "3", "Manuell"}, {Ini.ReadString("Allgemein", "Uebergabe", ""), Ini.ReadString("Allgemein", "Uebernahme", ""), Ini.ReadString("Allgemein", "Bauvorhaben", ""),
                                                                          Ini.ReadString("Allgemein", "Anzahl-WB", ""), Ini.ReadString("WB-2", "Bezeichnung", ""), Ini.ReadString("WB-2", "Laenge", ""), Ini.ReadString("WB-2", "ID", "")})
    End Sub

    <Fact>
    Public Sub Beenden_fragt_nach_und_speichert_nur_bei_Ja()
        Dim Austausch As String = IO.Path.Combine(Programmordner, "ProjektDaten.dat")
        Im_UI_Thread(
            Sub()
                Dim Zentrale As Form_Zentrale = Programm_Starten()
                ' Deleting the file first means its absence after answering No proves nothing was
                ' written.
                IO.File.Delete(Austausch)
                Dim Frage As List(Of String) = Meldungen(Sub() Zentrale.Close(), MsgBoxResult.No)
                Assert.Contains("Wollen Sie den Wärmebrückenkatalog verlassen?", Frage(0))
                Assert.False(Zentrale.IsDisposed)
                Assert.False(IO.File.Exists(Austausch))

                VB_Allgemein.Projektname = "Zum Schluss"
                Meldungen(Sub() Zentrale.Close(), MsgBoxResult.Yes)
                Assert.True(Zentrale.IsDisposed)
            End Sub)
        ' Answering Yes both closes the window and saves the project to the exchange file.
        Assert.Equal("Zum Schluss", New IniReader(Austausch).ReadString("Allgemein", "Bauvorhaben", ""))
    End Sub

    <Fact>
    Public Sub SOLAR_COMPUTER_Projekt_wird_gelesen_und_nach_jeder_Aenderung_geschrieben()
        Dim NavDaten As String = IO.Path.Combine(Programmordner, "NavDaten.dat")
        ' NavDaten.dat is changed below, so its bytes are kept here and restored in Finally, even
        ' if an assertion fails.
        Dim Original As Byte() = IO.File.ReadAllBytes(NavDaten)
        Dim Ordner As String = Temp_Ordner()
        Dim Projekt As String = IO.Path.Combine(Ordner, "Projekte", "P7")
        IO.Directory.CreateDirectory(Projekt)
        IO.File.WriteAllLines(IO.Path.Combine(Projekt, "ProjektDaten.VIS"), {"[Allgemein]", "Bauvorhaben=Solarhaus", "Flaeche=500", "Anzahl-WB=1",
                                                                           "[WB-1]", "Bezeichnung=Sockel", "Laenge=10", "Phi=0,05", "ID=WDVS_Sockel"}, Text.Encoding.GetEncoding(1252))
        Using Schluessel = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\SOLAR COMPUTER\SOLAR32.ini\EinstellungenSC")
            ' Projekte points at the temporary folder with a trailing separator. As the assertions
            ' at the end show, the program then works in Projekte\P7 beneath that folder.
            Schluessel.SetValue("Projekte", Ordner & IO.Path.DirectorySeparatorChar)
            Schluessel.SetValue("AktuellesProjekt", "P7")
        End Using
        Try
            Dim Ini As New IniReader(NavDaten)
            ' With this entry in NavDaten.dat the program starts with the splash screen checked
            ' below and reads the project named in the registry.
            Ini.Write("Allgemein", "Hersteller", "9")
            Im_UI_Thread(
                Sub()
                    Dim Zentrale As Form_Zentrale = Programm_Starten()
                    Assert.Equal("Form_SplashScreen_Solar_Computer", Gezeigtes_Startbild)
                    Assert.Equal("Solarhaus", VB_Allgemein.Projektname)
                    Assert.Equal("Sockel", VB_Bauteil_WB(1).Bezeichnung)
                    ' Saving through the menu is hidden in this mode, because changes go straight
                    ' to the project files.
                    Assert.False(Zentrale.ToolStripMenuItemSpeichern.Visible)

                    Im_Dialog(Of Form_Katalog_Manuell)(
                        Sub() Waermebrueckenkatalog.My.MyProject.Forms.Form_Zusammenstellung.ToolStripButtonManuell.PerformClick(),
                        Sub(Dialog)
                            Dialog.TextBox_Bezeichnung.Text = "Fenster"
                            Dialog.TextBox_Laenge.Text = "4"
                            Dialog.TextBox_Psi.Text = "0,1"
                            Dialog.Button_OK.PerformClick()
                        End Sub)
                End Sub)
        Finally
            IO.File.WriteAllBytes(NavDaten, Original)
            ' Removes the whole vendor key this test created under the current user.
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\SOLAR COMPUTER")
        End Try

        ' The manual entry was written to the project file right away, without any explicit save.
        Assert.Equal("Fenster", New IniReader(IO.Path.Combine(Projekt, "ProjektDaten.VIS")).ReadString("WB-2", "Bezeichnung", ""))
        Dim Tabelle As String() = IO.File.ReadAllLines(IO.Path.Combine(Projekt, "DYWBK000.VIS"))
        ' Each slot becomes its own [WBK] block with a three-digit WB_ID, and the blocks are
        ' separated by empty lines.
        Assert.Equal({"[DATEI]", "CONTROL=""DYWBK000""", "QUELLE=""VIS""", "", "[WBK]", "WB_ID=""001""", "WB_BEZ=""Sockel""", "WB_PSI=0,05", "WB_L=10",
                      "", "[WBK]", "WB_ID=""002""", "WB_BEZ=""Fenster""", "WB_PSI=0,1", "WB_L=4"}, Tabelle)
    End Sub

End Class
