Imports System.Reflection

''' <summary>
''' Die Zusammenstellung (Form_Zusammenstellung) und ihr Ausdruck (Form_Ausdruck): Zuschlag im
''' Label, Verschieben der Plätze und die Seiten der Druckvorschau.
''' </summary>
Public Class ZusammenstellungTests

    ''' <summary>
    ''' Writes directly into the shared VB_Bauteil_WB array, which the window reads when it opens,
    ''' so places must be filled before Zusammenstellung_Oeffnen is called. Length and Psi are
    ''' strings with decimal commas.
    ''' </summary>
    Private Sub Platz_Belegen(ByVal Platz As Integer, ByVal Bezeichnung As String, ByVal Laenge As String, ByVal Phi As String, ByVal ID As String)
        VB_Bauteil_WB(Platz).Bezeichnung = Bezeichnung
        VB_Bauteil_WB(Platz).Laenge = Laenge
        VB_Bauteil_WB(Platz).Phi = Phi
        VB_Bauteil_WB(Platz).ID = ID
    End Sub

    ''' <summary>
    ''' Öffnet die Zusammenstellung wie das Menü des Hauptfensters.
    ''' </summary>
    Private Function Zusammenstellung_Oeffnen(ByVal Zentrale As Form_Zentrale) As Form_Zusammenstellung
        Zentrale.ZusammenstellungToolStripMenuItem.PerformClick()
        ' Lets the menu handler load the window before its default instance from My.Forms is
        ' returned.
        Warten(300)
        Return Waermebrueckenkatalog.My.MyProject.Forms.Form_Zusammenstellung
    End Function

    <Fact>
    Public Sub Label_zeigt_Zuschlag_aus_Laenge_mal_Psi_durch_Flaeche()
        Im_UI_Thread(
            Sub()
                Dim Zentrale As Form_Zentrale = Programm_Starten()
                Platz_Belegen(1, "Sockel", "10", "0,05", "Manuell")
                Platz_Belegen(2, "Fenster", "4", "0,1", "Manuell")
                ' The area is shared state too; 300 m² is the divisor of the surcharge checked
                ' below.
                VB_Allgemein.Flaeche = 300
                Dim Fenster As Form_Zusammenstellung = Zusammenstellung_Oeffnen(Zentrale)

                ' (10 × 0,05 + 4 × 0,1) / 300 = 0,9 / 300
                Assert.Equal("Wärmebrückenzusammenstellung - Wärmebrückenzuschlag: 0,0030 W/(m²K) - Umfassungsfläche: 300,00 m²", Fenster.LabelWB.Text)
                ' Row 3 holds place 2, since place n sits in row n + 1. Its columns are number,
                ' name, length with two decimals and Psi with three.
                Assert.Equal({"2", "Fenster", "4,00", "0,100"}, Enumerable.Range(0, 4).Select(Function(Spalte) Fenster.C1FlexGrid.TextMatrix(3, Spalte)).ToArray())
                ' Row 101 is numbered 100, so all 100 places are listed even when they are empty.
                Assert.Equal("100", Fenster.C1FlexGrid.TextMatrix(101, 0))
            End Sub)
    End Sub

    <Fact>
    Public Sub Ohne_Flaeche_verweist_das_Label_auf_die_Projektdaten()
        Im_UI_Thread(
            Sub()
                Dim Zentrale As Form_Zentrale = Programm_Starten()
                Platz_Belegen(1, "Sockel", "10", "0,05", "Manuell")
                ' With zero area no surcharge can be computed, so the label points to the project
                ' data instead.
                VB_Allgemein.Flaeche = 0
                Dim Fenster As Form_Zusammenstellung = Zusammenstellung_Oeffnen(Zentrale)

                Assert.Equal("Wärmebrückenzusammenstellung - keine Umfassungsfläche definiert (Datei / Projektdaten)", Fenster.LabelWB.Text)
                ' Ein Klick auf das Label öffnet die Projektdaten, wo die Fläche eingetragen wird.
                Dim Klick As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
                Klick.Invoke(Fenster.LabelWB, New Object() {EventArgs.Empty})
                Warten(200)
                ' Form_Projekt is the window where the area is entered.
                Assert.True(Waermebrueckenkatalog.My.MyProject.Forms.Form_Projekt.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Verschieben_tauscht_Nachbarn_aber_nicht_ueber_Platz_1_und_100_hinaus()
        Im_UI_Thread(
            Sub()
                Dim Zentrale As Form_Zentrale = Programm_Starten()
                Platz_Belegen(1, "Erste", "1", "0,01", "Manuell")
                Platz_Belegen(2, "Zweite", "2", "0,02", "Manuell")
                Platz_Belegen(100, "Letzte", "3", "0,03", "Manuell")
                Dim Fenster As Form_Zusammenstellung = Zusammenstellung_Oeffnen(Zentrale)
                Dim Tabelle As C1.Win.C1FlexGrid.Classic.C1FlexGridClassic = Fenster.C1FlexGrid

                ' Platz n steht in Zeile n + 1.
                Tabelle.Row = 2
                ' Place 1 cannot move up.
                Fenster.ToolStripButtonHoch.PerformClick()
                Tabelle.Row = 101
                ' Place 100 cannot move down.
                Fenster.ToolStripButtonRunter.PerformClick()
                ' Ohne Auswahl steht die Kopfzeile 1 an; ihre leere Nummer verschiebt nichts.
                Tabelle.Row = 1
                Fenster.ToolStripButtonRunter.PerformClick()
                ' None of the three attempts changed any place.
                Assert.Equal({"Erste", "Zweite", "Letzte"}, {VB_Bauteil_WB(1).Bezeichnung, VB_Bauteil_WB(2).Bezeichnung, VB_Bauteil_WB(100).Bezeichnung})

                Tabelle.Row = 2
                ' Moving row 2 down swaps place 1 with place 2, both in the data and in the grid.
                Fenster.ToolStripButtonRunter.PerformClick()
                Assert.Equal({"Zweite", "Erste"}, {VB_Bauteil_WB(1).Bezeichnung, VB_Bauteil_WB(2).Bezeichnung})
                Assert.Equal("Erste", Tabelle.TextMatrix(3, 1))
                ' Die Auswahl wandert mit.
                Assert.Equal(3, Tabelle.Row)
            End Sub)
    End Sub

    <Fact>
    Public Sub Zweimal_falsche_Laenge_in_der_alten_Eingabe_gibt_0()
        Im_UI_Thread(
            Sub()
                Dim Zentrale As Form_Zentrale = Programm_Starten()
                ' The ID Manuell-Alt sends Bearbeiten to the older input-box editing.
                Platz_Belegen(1, "Altbau", "3", "0,2", "Manuell-Alt")
                VB_Allgemein.Flaeche = 100
                Dim Fenster As Form_Zusammenstellung = Zusammenstellung_Oeffnen(Zentrale)

                Fenster.C1FlexGrid.Row = 2
                ' Every input box receives viel, which is no number, and each message is answered
                ' with Ok.
                Dim Texte As List(Of String) = Meldungen(Sub() Fenster.ToolStripButtonBearbeiten.PerformClick(), Eingabe:="viel")

                ' Two messages come from the two rejected length entries, after which the length
                ' falls back to 0.
                Assert.Equal(2, Texte.Count)
                ' The row then shows viel as the name, 0,00 as the length and 0,000 as Psi, so
                ' this place contributes nothing.
                Assert.Equal({"viel", "0,00", "0,000"}, Enumerable.Range(1, 3).Select(Function(Spalte) Fenster.C1FlexGrid.TextMatrix(2, Spalte)).ToArray())
                ' With a length of 0, the surcharge over 100 m² comes out as 0,0000.
                Assert.StartsWith("Wärmebrückenzusammenstellung - Wärmebrückenzuschlag: 0,0000 W/(m²K)", Fenster.LabelWB.Text)
                ' The cursor must be back to the default once the edit is done.
                Assert.Equal(Cursors.Default, Fenster.Cursor)
            End Sub)
    End Sub

    <Fact>
    Public Sub Druckvorschau_hat_Uebersicht_und_ein_Datenblatt_je_Katalogbruecke()
        ' Einem Detail fehlt ein Bild: sein Datenblatt bleibt aus, und eine Meldung sagt es.
        Dim Ohne_Bild As String = IO.Path.Combine(Programmordner, "Daten", "DIN", "Ohne_Bild")
        ' Copies every file of the WDVS_Sockel detail except Bild-3.gif, giving a detail whose
        ' image is missing. Overwrite is allowed so that leftovers from an aborted run do not stop
        ' the copy.
        IO.Directory.CreateDirectory(Ohne_Bild)
        For Each Datei As String In IO.Directory.GetFiles(IO.Path.Combine(Programmordner, "Daten", "DIN", "WDVS_Sockel"))
            If IO.Path.GetFileName(Datei) <> "Bild-3.gif" Then IO.File.Copy(Datei, IO.Path.Combine(Ohne_Bild, IO.Path.GetFileName(Datei)), True)
        Next
        Try
            Im_UI_Thread(
                Sub()
                    Dim Zentrale As Form_Zentrale = Programm_Starten()
                    Platz_Belegen(1, "Sockel", "10", "0,05", "WDVS_Sockel")
                    Platz_Belegen(2, "Eigene Ecke", "4", "0,1", "Manuell")
                    Platz_Belegen(3, "Fenster", "12,5", "0,04", "WDVS_Fenster")
                    ' Place 4 points to the copy that lacks its image.
                    Platz_Belegen(4, "Ecke", "2", "0,1", "Ohne_Bild")
                    VB_Allgemein.Flaeche = 300
                    Dim Fenster As Form_Zusammenstellung = Zusammenstellung_Oeffnen(Zentrale)

                    ' Taken from My.Forms before the click so that its outline tree can be watched
                    ' while the preview builds.
                    Dim Ausdruck As Form_Ausdruck = Waermebrueckenkatalog.My.MyProject.Forms.Form_Ausdruck
                    Dim Gliederung As TreeView = Ausdruck.C1PrintPreviewControl1.PreviewOutlineView
                    Dim Texte As List(Of String) = Meldungen(
                        Sub()
                            Fenster.ToolStripPDF.PerformClick()
                            Dim Ende As Date = Now.AddSeconds(20)
                            ' Polls for up to 20 seconds until the outline has nodes, because the
                            ' preview is filled in after the click returns.
                            Do While Gliederung.Nodes.Count = 0 AndAlso Now < Ende
                                Warten(100)
                            Loop
                        End Sub)

                    ' "Manuell" bekommt kein Datenblatt; die Blätter tragen die Nummer des Platzes.
                    Assert.Equal({"Zusammenstellung", "Wärmebrücke Nr.1", "Wärmebrücke Nr.3"}, Gliederung.Nodes.Cast(Of TreeNode).Select(Function(Knoten) Knoten.Text).ToArray())
                    ' The three body children match the three outline entries: the summary plus
                    ' two sheets.
                    Assert.Equal(3, Ausdruck.C1PrintDocument1.Body.Children.Count)
                    ' Exactly one message appears, and it names the missing image.
                    Assert.Contains("Bild-3.gif", Texte.Single())
                End Sub)
        Finally
            ' Removes the copied detail even if the test fails, so it cannot show up in later
            ' runs.
            IO.Directory.Delete(Ohne_Bild, True)
        End Try
    End Sub

End Class
