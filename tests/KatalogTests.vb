Imports System.Drawing.Imaging

''' <summary>
''' Das Katalogfenster mit den ausgelieferten Daten (Daten\DIN\WDVS_Sockel): Baustoffe, Bilder,
''' U-Werte, Nachweisgruppen, Längenprüfung und Übernahme in die Zusammenstellung.
''' </summary>
Public Class KatalogTests

    ''' <summary>
    ''' Serves two purposes: it names the data folder the window reads, and it is the ID the window
    ''' writes into a slot after Übernahme. The assertions below compare against it in both roles.
    ''' </summary>
    Private Const Detail As String = "WDVS_Sockel"

    Private ReadOnly Property Detailordner As String
        Get
            ' Resolves to the same folder the window loads from. The tests take expected texts and
            ' images from BauteilDaten.dat and the GIFs there, so they follow the shipped data
            ' instead of copies of it.
            Return IO.Path.Combine(Programmordner, "Daten", "DIN", Detail)
        End Get
    End Property

    ''' <summary>
    ''' Öffnet das Detail wie die Seitenleiste: neues Fenster, Kind des gestarteten Hauptfensters.
    ''' </summary>
    Private Function Detail_Oeffnen(ByVal Zentrale As Form, ByVal Nr As Single, ByVal Typ As Single) As Form_Katalog
        ' With Nr 0 and Typ 0 the window starts a new entry. Detail_Oeffnen(Zentrale, 2, 1)
        ' further down opens slot 2 with its stored values for editing.
        Dim Fenster As New Form_Katalog(Detail, Nr, Typ)
        ' MdiParent must be set before Show so that the window appears inside the started main
        ' window rather than as a separate top-level window.
        Fenster.MdiParent = Zentrale
        Fenster.Show()
        ' Die Nachweisgruppen liegen auf der dritten Seite; nur dort sind sie sichtbar.
        Fenster.TabControl1.SelectedIndex = 2
        ' Gives the window time to handle the tab switch before the caller reads its controls.
        Warten(100)
        Return Fenster
    End Function

    ''' <summary>
    ''' Compares pixels rather than references, because the PictureBox holds its own loaded image,
    ''' not the file object. Images of different size count as different without reading any pixels.
    ''' </summary>
    Private Function Gleiches_Bild(ByVal Bild As Image, ByVal Datei As String) As Boolean
        ' New Bitmap(Bild) makes a separate bitmap, so disposing A at the end of the Using block
        ' leaves the control's image alone. B is read fresh from the detail folder.
        Using A As New Bitmap(Bild), B As New Bitmap(IO.Path.Combine(Detailordner, Datei))
            If A.Size <> B.Size Then Return False
            Return Bildpunkte(A).SequenceEqual(Bildpunkte(B))
        End Using
    End Function

    Private Function Bildpunkte(ByVal Bild As Bitmap) As Byte()
        ' Both images are read as Format32bppArgb. An indexed GIF and the control's image
        ' therefore compare byte for byte whatever format each is stored in.
        Dim Daten As BitmapData = Bild.LockBits(New Rectangle(Point.Empty, Bild.Size), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
        ' At 32 bits per pixel the stride is width × 4. For example, a 10 × 3 image gives stride
        ' 40 and 120 bytes, so the upper array bound is 119.
        Dim Punkte(Daten.Stride * Daten.Height - 1) As Byte
        ' Scan0 is only valid while the bits are locked, so the copy has to happen before
        ' UnlockBits.
        Runtime.InteropServices.Marshal.Copy(Daten.Scan0, Punkte, 0, Punkte.Length)
        Bild.UnlockBits(Daten)
        Return Punkte
    End Function

    <Fact>
    Public Sub Detail_zeigt_Baustoffe_Bilder_U_Werte_und_Psi_der_Datei()
        Im_UI_Thread(
            Sub()
                Dim Fenster As Form_Katalog = Detail_Oeffnen(Programm_Starten(), 0, 0)
                ' Texts are read from the file itself, so the test stays correct if the data
                ' file's wording changes.
                Dim Datei As New IniReader(IO.Path.Combine(Detailordner, "BauteilDaten.dat"))

                ' Schichten 2 und 6 kommen aus der ersten Variante von Variable-2 und Variable-1.
                Assert.Equal(Datei.ReadString("Bauteil", "Name-1", ""), Fenster.Bild_Baustoffe_Label_Bezeichnung_1.Text)
                Assert.Equal(Datei.ReadString("Variable-2", "Name-Variable-1", ""), Fenster.Bild_Baustoffe_Label_Bezeichnung_2.Text)
                Assert.Equal(Datei.ReadString("Bauteil", "Name-3", ""), Fenster.Bild_Baustoffe_Label_Bezeichnung_3.Text)
                Assert.Equal(Datei.ReadString("Variable-1", "Name-Variable-1", ""), Fenster.Bild_Baustoffe_Label_Bezeichnung_6.Text)
                Assert.Equal(Datei.ReadString("Bauteil", "Name-8", ""), Fenster.Bild_Baustoffe_Label_Bezeichnung_8.Text)
                ' Gespeichert × 1000: Dichte 30000, Lambda 35.
                Assert.Equal("30", Fenster.Bild_Baustoffe_Label_Dichte_3.Text)
                Assert.Equal("0,035", Fenster.Bild_Baustoffe_Label_Lambda_3.Text)
                ' The three variants of the first choice, in file order. The later tests pick
                ' index 1 and index 2 from this list.
                Assert.Equal({"EPS 035 unterseitig 80 mm", "EPS 035 unterseitig 100 mm", "PUR 025 oberseitig 60 mm"}, Fenster.Auswahl_Bauteil_1.Items.Cast(Of String).ToArray())
                Assert.Equal(2, Fenster.Auswahl_Bauteil_2.Items.Count)
                ' Label index and key number are offset by one: Datenbanklabel_0 shows
                ' Bauteilname-1, and Datenbanklabel_3 shows Bauteilname-4.
                Assert.Equal(Datei.ReadString("Allgemein", "Bauteilname-1", ""), Fenster.Datenbanklabel_0.Text)
                Assert.Equal(Datei.ReadString("Allgemein", "Bauteilname-4", ""), Fenster.Datenbanklabel_3.Text)
                Assert.Contains("Bild 18: Sockel", Fenster.Textfeld_Bemerkung.Text)
                ' Bild-2 gehört in das erste Feld, Bild-1 in das zweite.
                Assert.True(Gleiches_Bild(Fenster.PictureBox1.Image, "Bild-2.gif"))
                Assert.True(Gleiches_Bild(Fenster.PictureBox2.Image, "Bild-1.gif"))
                Assert.True(Gleiches_Bild(Fenster.PictureBox3.Image, "Bild-3.gif"))
                ' U1 = 1 / (0,13 + 0,04 + 0,015/0,51 + 0,175/0,99 + 0,16/0,035 + 0,01/0,70) = 1 / 4,96
                Assert.Equal("0,20", Fenster.Bild_Baustoffe_Label_UWert_1.Text)
                ' U2 = 1 / (0,17 + 0,17 + 0,18/2,3 + 0,08/0,035 + 0,05/1,4 + 0,03/0,040) = 1 / 3,49
                Assert.Equal("0,29", Fenster.Bild_Baustoffe_Label_UWert_2.Text)
                ' Art 1, Psi = (90 - 10) / 1000
                Assert.True(Fenster.GroupPhi1.Visible)
                Assert.Equal("0,08", Fenster.Phi_Wert1.Text)
                Assert.Equal("2,00", Fenster.Phi_Text1_1.Text)
                ' Übernahme is enabled here; the third test shows that only Art 0 disables it.
                Assert.True(Fenster.ButtonUebernahme.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Variantenwechsel_aendert_Schicht_U_Wert_Psi_und_tauscht_die_Bilder()
        Im_UI_Thread(
            Sub()
                Dim Fenster As Form_Katalog = Detail_Oeffnen(Programm_Starten(), 0, 0)

                ' The key used by the later comments is each choice's SelectedIndex plus one,
                ' joined by dashes. Index 2 here with the others at 0 gives 3-1-1-1.
                Fenster.Auswahl_Bauteil_1.SelectedIndex = 2
                Warten(50)

                Assert.Equal("PUR 025 oberseitig 60 mm", Fenster.Bild_Baustoffe_Label_Bezeichnung_6.Text)
                Assert.Equal("0,025", Fenster.Bild_Baustoffe_Label_Lambda_6.Text)
                ' U2 = 1 / (0,34 + 0,18/2,3 + 0,06/0,025 + 0,05/1,4 + 0,03/0,040) = 1 / 3,60
                Assert.Equal("0,28", Fenster.Bild_Baustoffe_Label_UWert_2.Text)
                ' U1 keeps its value, so this choice only changes layers that count toward the
                ' second U-value.
                Assert.Equal("0,20", Fenster.Bild_Baustoffe_Label_UWert_1.Text)
                ' [Austauschbild] Bauteil=1, Auswahl-3=1: der "-2"-Satz.
                Assert.True(Gleiches_Bild(Fenster.PictureBox1.Image, "Bild-2-2.gif"))
                Assert.True(Gleiches_Bild(Fenster.PictureBox2.Image, "Bild-1-2.gif"))
                Assert.True(Gleiches_Bild(Fenster.PictureBox3.Image, "Bild-3-2.gif"))
                ' 3-1-1-1: Art 2, Psi = (60 - 10) / 1000
                Assert.True(Fenster.GroupPhi2.Visible)
                ' Only the group of the current Art is visible; the previous group is hidden.
                Assert.False(Fenster.GroupPhi1.Visible)
                Assert.Equal("0,05", Fenster.Phi_Wert2.Text)
                Assert.Equal("entspricht Bild 19 DIN 4108 Bbl. 2", Fenster.Phi_Text1_2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Nachweisgruppen_folgen_der_Art_und_Art_0_sperrt_die_Uebernahme()
        Im_UI_Thread(
            Sub()
                Dim Fenster As Form_Katalog = Detail_Oeffnen(Programm_Starten(), 0, 0)

                ' 1-2-1-1: Art 2 mit den Texten der gleichen Detailausbildung
                Fenster.Auswahl_Bauteil_2.SelectedIndex = 1
                Warten(50)
                Assert.True(Fenster.GroupPhi2.Visible)
                Assert.Equal("Gleiche Detailausbildung wie DIN 4108 Bbl. 2", Fenster.Label_Art_1.Text)
                Assert.Equal("0,06", Fenster.Phi_Wert2.Text)

                ' 2-2-1-1: Art 3, vorhanden (130 - 10) / 1000 gegen Vorgabe_Phi 150 / 1000
                Fenster.Auswahl_Bauteil_1.SelectedIndex = 1
                Warten(50)
                Assert.True(Fenster.GroupPhi3.Visible)
                Assert.False(Fenster.GroupPhi2.Visible)
                Assert.Equal("0,12", Fenster.Phi_Wert3.Text)
                Assert.Equal("0,15", Fenster.Phi_Wert3Norm.Text)
                Assert.True(Fenster.ButtonUebernahme.Enabled)

                ' 3-2-1-1 steht nicht in der Datei: Art 0, keine Übernahme
                Fenster.Auswahl_Bauteil_1.SelectedIndex = 2
                Warten(50)
                Assert.True(Fenster.GroupPhi0.Visible)
                Assert.False(Fenster.GroupPhi3.Visible)
                Assert.False(Fenster.ButtonUebernahme.Enabled)

                ' zurück auf 3-1-1-1 (Art 2) gibt die Übernahme wieder frei
                Fenster.Auswahl_Bauteil_2.SelectedIndex = 0
                Warten(50)
                Assert.False(Fenster.GroupPhi0.Visible)
                Assert.True(Fenster.ButtonUebernahme.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Fehlende_oder_Null_Laenge_meldet_und_zeigt_die_Laengenseite()
        Im_UI_Thread(
            Sub()
                Dim Fenster As Form_Katalog = Detail_Oeffnen(Programm_Starten(), 0, 0)
                ' Clears the slots so that the empty ID of slot 1 checked below proves nothing was
                ' written.
                Variablen_Zuruecksetzen()

                For Each Laenge As String In {"", "0"}
                    ' The tab is reset to index 0 before each click, so finding index 2 afterwards
                    ' proves the click itself switched pages.
                    Fenster.TabControl1.SelectedIndex = 0
                    Fenster.TextBox_Laenge.Text = Laenge
                    ' Collects the texts of the message boxes the click raises, answering each
                    ' with Ok.
                    Dim Texte As List(Of String) = Meldungen(Sub() Fenster.ButtonUebernahme.PerformClick(), MsgBoxResult.Ok)

                    Assert.Equal({"Bitte geben Sie eine Bauteillänge ein."}, Texte)
                    Assert.Equal(2, Fenster.TabControl1.SelectedIndex)
                    ' The window stays open and slot 1 stays empty for both inputs, so no partial
                    ' entry is stored.
                    Assert.False(Fenster.IsDisposed)
                    Assert.Equal("", VB_Bauteil_WB(1).ID)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub Uebernahme_fuellt_den_ersten_freien_Platz_und_Bearbeiten_schreibt_in_denselben()
        Im_UI_Thread(
            Sub()
                Dim Zentrale As Form = Programm_Starten()
                Variablen_Zuruecksetzen()
                ' Occupying slot 1 makes slot 2 the first free one.
                VB_Bauteil_WB(1).ID = "Holz_Traufe"

                Dim Fenster As Form_Katalog = Detail_Oeffnen(Zentrale, 0, 0)
                Fenster.Auswahl_Bauteil_1.SelectedIndex = 1
                Fenster.TextBox_Bezeichnung.Text = "Sockel Nord"
                ' The length is typed rather than assigned, because the point becomes a comma on
                ' key input. That is why "12,5" is expected below.
                Tippen(Fenster.TextBox_Laenge, "12.5")
                Fenster.ButtonUebernahme.PerformClick()
                Warten(100)

                ' A successful Übernahme closes and disposes the window.
                Assert.True(Fenster.IsDisposed)
                Assert.Equal("Holz_Traufe", VB_Bauteil_WB(1).ID)
                With VB_Bauteil_WB(2)
                    Assert.Equal(Detail, .ID)
                    Assert.Equal("Sockel Nord", .Bezeichnung)
                    Assert.Equal("12,5", .Laenge)
                    ' 2-1-1-1: (80 - 10) / 1000
                    Assert.Equal(0.07, CDbl(.Phi), 3)
                    ' The slot stores the zero-based SelectedIndex of each choice, not the
                    ' one-based key digits.
                    Assert.Equal(1, .Auswahl1)
                    Assert.Equal(0, .Auswahl2)
                End With

                ' Bearbeiten öffnet Platz 2 mit seinen Werten und schreibt dorthin zurück.
                Dim Bearbeiten As Form_Katalog = Detail_Oeffnen(Zentrale, 2, 1)
                Assert.Equal("Sockel Nord", Bearbeiten.TextBox_Bezeichnung.Text)
                Assert.Equal("12,5", Bearbeiten.TextBox_Laenge.Text)
                Assert.Equal(1, Bearbeiten.Auswahl_Bauteil_1.SelectedIndex)
                Assert.Equal("0,07", Bearbeiten.Phi_Wert1.Text)

                ' "8" has no separator, so setting Text directly is enough.
                Bearbeiten.TextBox_Laenge.Text = "8"
                Bearbeiten.Auswahl_Bauteil_2.SelectedIndex = 1
                Bearbeiten.ButtonUebernahme.PerformClick()
                Warten(100)

                Assert.Equal("8", VB_Bauteil_WB(2).Laenge)
                Assert.Equal(1, VB_Bauteil_WB(2).Auswahl2)
                ' 2-2-1-1: (130 - 10) / 1000
                Assert.Equal(0.12, CDbl(VB_Bauteil_WB(2).Phi), 3)
                ' Slot 3 stays empty, which shows that editing wrote back into slot 2 instead of
                ' taking a new slot.
                Assert.Equal("", VB_Bauteil_WB(3).ID)
            End Sub)
    End Sub

End Class
