Imports System.Reflection

''' <summary>
''' Form_Suchen mit den ausgelieferten Details: Filter nach Bereich, Typ und Katalog, Vorschau mit
''' Variantenanzahl, Öffnen der gewählten Zeile, gemerkte Filterwahl.
''' </summary>
Public Class SuchenTests

    ''' <summary>
    ''' Display texts of the three catalogue details, in the order the list shows them when every
    ''' filter is on.
    ''' </summary>
    Private Const Sockel As String = "Bild 18: Sockel, Kellerdecke"
    Private Const Fenster As String = "Bild 57: Fensterlaibung"
    Private Const Traufe As String = "Bild 88: Traufe, Steildach"

    ''' <summary>
    ''' xUnit creates a new instance for each test, so the stored filter choice is cleared before
    ''' every test.
    ''' </summary>
    Public Sub New()
        ' Die Filterwahl steht in der Registry; ohne Reste früherer Läufe sind alle Filter an.
        If GetAllSettings("WBK-2006", "Suchen") IsNot Nothing Then DeleteSetting("WBK-2006", "Suchen")
    End Sub

    ''' <summary>
    ''' Öffnet Suchen über das Menü des Hauptfensters.
    ''' </summary>
    Private Function Suchen_Oeffnen(ByVal Zentrale As Form_Zentrale) As Form_Suchen
        Zentrale.SuchenToolStripMenuItem.PerformClick()
        ' Lets the menu handler run so that the MDI child exists before it is looked up; Single
        ' fails if none or two are open.
        Warten(100)
        Return Zentrale.MdiChildren.OfType(Of Form_Suchen).Single()
    End Function

    Private Function Zeilen(ByVal Suchen As Form_Suchen) As String()
        Return Suchen.ListBoxAuswahl.Items.Cast(Of String).ToArray()
    End Function

    Private Function Kaestchen(ByVal Gruppe As GroupBox, ByVal Text As String) As CheckBox
        ' Single throws if the group has no check box, or more than one, with exactly this text,
        ' so a renamed filter fails the test.
        Return Gruppe.Controls.OfType(Of CheckBox).Single(Function(k) k.Text = Text)
    End Function

    ''' <summary>
    ''' Klickt ein Filterkästchen wie der Anwender: es wechselt den Haken und löst Click aus.
    ''' </summary>
    Private Sub Klicken(ByVal Gruppe As GroupBox, ByVal Text As String)
        ' OnClick is protected, so it is reached through reflection; setting Checked directly
        ' would not raise Click.
        GetType(CheckBox).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Kaestchen(Gruppe, Text), {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Suchen_listet_die_Details_zeigt_die_Varianten_und_oeffnet_die_gewaehlte_Zeile()
        Im_UI_Thread(
            Sub()
                Dim Zentrale As Form_Zentrale = Programm_Starten()
                Dim Suchen As Form_Suchen = Suchen_Oeffnen(Zentrale)
                Assert.Equal({Sockel, Fenster, Traufe}, Zeilen(Suchen))
                Assert.Equal("Auswahl (3)", Suchen.GroupBoxAuswahl.Text)
                ' Six variants are shown across all three rows; once the second row is chosen, the
                ' preview counts only its 2 variants.
                Assert.Equal("Vorschau (6 Varianten)", Suchen.GroupBoxVorschau.Text)

                Suchen.ListBoxAuswahl.SelectedIndex = 1
                Assert.Equal("Vorschau (2 Varianten)", Suchen.GroupBoxVorschau.Text)
                ' Selecting index 1 also fills the preview labels with the Fenster detail.
                Assert.Equal("Bild 57", Suchen.Datenbanklabel_0.Text)

                Suchen.ButtonOeffnen.PerformClick()
                Warten(200)
                ' Opening closes the search window and shows the chosen detail in a catalogue MDI
                ' child.
                Assert.True(Suchen.IsDisposed)
                Assert.Equal("Bild 57", Zentrale.MdiChildren.OfType(Of Form_Katalog).Single().Datenbanklabel_0.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Bereich_Typ_und_Katalog_grenzen_die_Liste_ein()
        Im_UI_Thread(
            Sub()
                Dim Suchen As Form_Suchen = Suchen_Oeffnen(Programm_Starten())
                Klicken(Suchen.GroupBoxBereich, "Holzbau")
                ' Unchecking the area Holzbau drops only Traufe, and the group title follows the
                ' new count.
                Assert.Equal({Sockel, Fenster}, Zeilen(Suchen))
                Assert.Equal("Auswahl (2)", Suchen.GroupBoxAuswahl.Text)

                ' A second click re-checks Holzbau, so the full list is back before the type
                ' filter is tested.
                Klicken(Suchen.GroupBoxBereich, "Holzbau")
                Klicken(Suchen.GroupBoxTyp, "Fenster")
                Assert.Equal({Sockel, Traufe}, Zeilen(Suchen))

                Klicken(Suchen.GroupBoxTyp, "Fenster")
                ' Once both boxes are checked again, catalogue index 2 keeps only Traufe.
                Suchen.ComboBoxKatalog.SelectedIndex = 2
                Assert.Equal({Traufe}, Zeilen(Suchen))
                Assert.True(Suchen.ButtonOeffnen.Enabled)

                ' Bleibt keine Zeile, gibt es nichts zu öffnen.
                Klicken(Suchen.GroupBoxBereich, "Holzbau")
                Assert.Empty(Zeilen(Suchen))
                Assert.False(Suchen.ButtonOeffnen.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Filterwahl_gilt_beim_naechsten_Suchen_wieder()
        Im_UI_Thread(
            Sub()
                Dim Zentrale As Form_Zentrale = Programm_Starten()
                Dim Suchen As Form_Suchen = Suchen_Oeffnen(Zentrale)
                ' Area, type and catalogue are all changed before cancelling, so each kind of
                ' filter is checked for being stored.
                Klicken(Suchen.GroupBoxBereich, "Holzbau")
                Klicken(Suchen.GroupBoxTyp, "Sockel")
                Suchen.ComboBoxKatalog.SelectedIndex = 1
                ' The choice is kept even though the window is left with Cancel.
                Suchen.ButtonAbbrechen.PerformClick()
                Warten(100)

                Suchen = Suchen_Oeffnen(Zentrale)
                Assert.False(Kaestchen(Suchen.GroupBoxBereich, "Holzbau").Checked)
                Assert.False(Kaestchen(Suchen.GroupBoxTyp, "Sockel").Checked)
                Assert.Equal(1, Suchen.ComboBoxKatalog.SelectedIndex)
                ' With Holzbau and Sockel off and catalogue 1 selected, only Fenster remains.
                Assert.Equal({Fenster}, Zeilen(Suchen))
            End Sub)
    End Sub

    <Fact>
    Public Sub Mehr_als_50_Bereiche_und_Typen_zeigen_die_ersten_50_und_lassen_sich_schliessen()
        Dim Datei As String = IO.Path.Combine(Programmordner, "NavDaten.dat")
        ' The data file is read into memory first, so Finally can restore it byte for byte even
        ' when the test fails.
        Dim Inhalt As Byte() = IO.File.ReadAllBytes(Datei)
        Try
            Dim Ini As New IniReader(Datei)
            ' Both counts are raised past the 50 check boxes that the form builds.
            Ini.Write("Allgemein", "Frameanzahl", "51")
            Ini.Write("Allgemein", "Artanzahl", "51")
            Im_UI_Thread(
                Sub()
                    Dim Suchen As Form_Suchen = Suchen_Oeffnen(Programm_Starten())
                    ' Only 50 area boxes exist although the file declares 51, and the detail list
                    ' itself is unaffected.
                    Assert.Equal(50, Suchen.GroupBoxBereich.Controls.OfType(Of CheckBox).Count())
                    Assert.Equal({Sockel, Fenster, Traufe}, Zeilen(Suchen))
                    ' Cancel disposes the form at once, without waiting for events.
                    Suchen.ButtonAbbrechen.PerformClick()
                    Assert.True(Suchen.IsDisposed)
                End Sub)
        Finally
            IO.File.WriteAllBytes(Datei, Inhalt)
        End Try
    End Sub

End Class
