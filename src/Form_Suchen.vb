Imports System.ComponentModel
Imports Microsoft.VisualBasic.Compatibility

Public Class Form_Suchen

    ''' <summary>
    ''' Slots 1 to 50 are used and slot 0 stays empty; of a Frameanzahl or Artanzahl above 50 only
    ''' the first 50 get a box.
    ''' </summary>
    Dim CheckBoxTyp(50) As CheckBox
    Dim CheckBoxBereich(50) As CheckBox
    Dim VB_Einlesen As Single

    'ruft die entsprechende Funktion auf um die Listbox mit Eintraegen zu fuellen
    Private Sub Form_Suchen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag stays 0 while the form is built, because setting ComboBoxKatalog.SelectedIndex
        ' in ComboKatalog_fuellen raises SelectedIndexChanged; the handlers only fill the table
        ' once the flag is 1, so it is filled once, below, after all filters exist.
        VB_Einlesen = 0
        Call ListboxBereich_fuellen()
        Call ListboxTyp_fuellen()
        Call ComboKatalog_fuellen()
        Call Tabelle_Fuellen()
        VB_Einlesen = 1
    End Sub
    'Ruft die Funktion zum Fuellen der Tabelle auf
    Private Sub CheckBoxBereich_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If VB_Einlesen = 1 Then
            Call Tabelle_Fuellen()
        End If
    End Sub
    'Ruft die Funktion zum Fuellen der Tabelle auf
    Private Sub CheckBoxTyp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If VB_Einlesen = 1 Then
            Call Tabelle_Fuellen()
        End If
    End Sub
    'Speichert die Aktuellen Einstellungen in der Registry
    Protected Overrides Sub OnClosing(ByVal e As CancelEventArgs)
        ' The choices are read back from the same registry keys the next time the form loads.
        MyBase.OnClosing(e)
        Dim Stelle_C, Stelle_C_Max As Single

        'Inifile eroeffnen
        Dim IniFile As New IniReader(My.Application.Info.DirectoryPath & "\NavDaten.dat")

        'Aktuelle Anzahl der zur verfuegung stehennden Eintraege einlesen
        Stelle_C_Max = IniFile.ReadLong("Allgemein", "Frameanzahl", 1)
        If Stelle_C_Max > UBound(CheckBoxBereich) Then Stelle_C_Max = UBound(CheckBoxBereich)

        'Die Checkboxen koennen nicht statisch angelegt werden und müssen daher Dynamisch durch
        'ein Array angemeldet werden deshalb müssen den Werten die im Ini stehen mit Zahlen
        'welche die Stelle im Array beschriben zugeordnet werden. Beispiel Checkbox(1).text

        'Checkboxen auswerten
        For Stelle_C = 1 To Stelle_C_Max

            ' Every slot up to the count is saved, including boxes set to 0 or 2, which are
            ' unchecked and are stored as False.
            SaveSetting("WBK-2006", "Suchen", "Frame" & Stelle_C, CheckBoxBereich(Stelle_C).Checked)

        Next Stelle_C

        'Aktuelle Anzahl der zur verfuegung stehennden Eintraege einlesen
        Stelle_C_Max = IniFile.ReadLong("Allgemein", "Artanzahl", 1)
        If Stelle_C_Max > UBound(CheckBoxTyp) Then Stelle_C_Max = UBound(CheckBoxTyp)

        'Checkboxen auswerten
        For Stelle_C = 1 To Stelle_C_Max

            SaveSetting("WBK-2006", "Suchen", "Art" & Stelle_C, CheckBoxTyp(Stelle_C).Checked)

        Next Stelle_C

        'Schreibt den aktuellen Wert in die Registry
        SaveSetting("WBK-2006", "Suchen", "Katalog", ComboBoxKatalog.SelectedIndex)

    End Sub
    'Fuellt automatisch die Checkboxen mit Leben ein Prinzip ist kopiert aus dem Hauptmodul
    'Die Checkboxen werden dynamisch angelegt
    Private Sub ListboxBereich_fuellen()
        Dim Art, Stelle_C, Stelle_C_Max As Single
        Try
            'Inifile eroeffnen
            Dim IniFile As New IniReader(My.Application.Info.DirectoryPath & "\NavDaten.dat")

            'Aktuelle Anzahl der zur verfuegung stehennden Eintraege einlesen
            Stelle_C_Max = IniFile.ReadLong("Allgemein", "Frameanzahl", 1)
            If Stelle_C_Max > UBound(CheckBoxBereich) Then Stelle_C_Max = UBound(CheckBoxBereich)

            For Stelle_I As Integer = 1 To Stelle_C_Max

                'Dynamisch Checkbox auf das Commandfeldderscheinen lassen
                CheckBoxBereich(Stelle_I) = New CheckBox
                GroupBoxBereich.Controls.Add(CheckBoxBereich(Stelle_I))
                With CheckBoxBereich(Stelle_I)
                    .Left = 8
                    ' Row 1 sits at 19 and row 2 at 38.
                    .Top = 19 * Stelle_I
                    .AutoSize = False
                    .BackColor = Color.Transparent
                    .Width = 150
                    'Ruft am anfang eine Funktion auf welche auf die Tabellen zugreift um die alten Eintraege neu einzulesen
                    AddHandler .Click, AddressOf CheckBoxBereich_Click
                End With

            Next Stelle_I


            For Stelle_C = 1 To Stelle_C_Max

                'Katalog Status Art
                Art = IniFile.ReadSingle("Frame", "Frame-" & Stelle_C & "-Enabled", "1")
                ' An entry set to 0 gets a box without text, and one set to 2 gets a disabled box;
                ' both stay unchecked, so their entries never reach the list.
                Select Case Art
                    Case 0
                        '0 = nicht angezeigt
                        'nichts machen skipp Funktion
                    Case 1
                        '1 = angezeigt mit var Text
                        'Katalog Bachstabe Auslesen
                        CheckBoxBereich(Stelle_C).Text = IniFile.ReadString("Frame", "Frame-" & Stelle_C, "")
                        ' GetSetting returns a string; the default 1 and a stored "True" both
                        ' convert to Checked = True. The value is written back at once, so the key
                        ' exists before the form closes.
                        CheckBoxBereich(Stelle_C).Checked = GetSetting("WBK-2006", "Suchen", "Frame" & Stelle_C, 1)
                        SaveSetting("WBK-2006", "Suchen", "Frame" & Stelle_C, CheckBoxBereich(Stelle_C).Checked)
                    Case 2
                        '2 = Grau ohne text
                        'Katalog Bachstabe Auslesen
                        CheckBoxBereich(Stelle_C).Text = IniFile.ReadString("Frame", "Frame-" & Stelle_C, "")
                        'Enable False
                        CheckBoxBereich(Stelle_C).Enabled = False
                End Select

            Next Stelle_C
        Catch

        End Try
    End Sub
    'Fuellt automatisch die Checkboxen mit Leben ein Prinzip ist kopiert aus dem Hauptmodul
    'Die Checkboxen werden dynamisch angelegt
    Private Sub ListboxTyp_fuellen()
        Dim Art, Stelle_C, Stelle_C_Max As Single
        Try
            'Inifile eroeffnen
            Dim IniFile As New IniReader(My.Application.Info.DirectoryPath & "\NavDaten.dat")

            'Aktuelle Anzahl der zur verfuegung stehennden Eintraege einlesen
            Stelle_C_Max = IniFile.ReadLong("Allgemein", "Artanzahl", 1)
            If Stelle_C_Max > UBound(CheckBoxTyp) Then Stelle_C_Max = UBound(CheckBoxTyp)

            'Systemmenge durchlaufen
            For Stelle_I As Integer = 1 To Stelle_C_Max

                'Dynamisch Checkbox auf das Commandfeldderscheinen lassen
                CheckBoxTyp(Stelle_I) = New CheckBox

                GroupBoxTyp.Controls.Add(CheckBoxTyp(Stelle_I))
                With CheckBoxTyp(Stelle_I)
                    .Left = 8
                    .Top = 19 * Stelle_I
                    .AutoSize = False
                    .BackColor = Color.Transparent
                    .Width = 150
                    'Ruft am anfang eine Funktion auf welche auf die Tabellen zugreift um die alten Eintraege neu einzulesen
                    AddHandler .Click, AddressOf CheckBoxTyp_Click
                End With
            Next Stelle_I


            For Stelle_C = 1 To Stelle_C_Max

                'Katalog Status Art
                Art = IniFile.ReadSingle("Art", "Art-" & Stelle_C & "-Enabled", "1")
                Select Case Art
                    Case 0
                        '0 = nicht angezeigt
                        'nichts machen skipp Funktion
                    Case 1
                        '1 = angezeigt mit var Text
                        'Katalog Bachstabe Auslesen
                        CheckBoxTyp(Stelle_C).Text = IniFile.ReadString("Art", "Art-" & Stelle_C, "")
                        CheckBoxTyp(Stelle_C).Checked = GetSetting("WBK-2006", "Suchen", "Art" & Stelle_C, 1)
                    Case 2
                        '2 = Grau ohne text
                        'Katalog Bachstabe Auslesen
                        CheckBoxTyp(Stelle_C).Text = IniFile.ReadString("Art", "Art-" & Stelle_C, "")
                        'Enable False
                        CheckBoxTyp(Stelle_C).Enabled = False
                End Select

            Next Stelle_C

        Catch

        End Try
    End Sub
    'Fuegt die Kataloge in das Katalogs Dropdownmenue Wenn vorhanden 
    'kann unterdrueckt werden werden einfach acuh nicht angezeigt
    Private Sub ComboKatalog_fuellen()
        Dim Stelle_C As Single

        'Inifile eroeffnen
        Dim IniFile As New IniReader(My.Application.Info.DirectoryPath & "\NavDaten.dat")

        ' Index 0 is always "Alle Kataloge" and catalogue n sits at index n, which Tabelle_Fuellen
        ' compares with Katalog. If the stored index is out of range, the exception leaves nothing
        ' selected.
        Try
            'Den Wert Alle Kataloge immer anzeigen
            ComboBoxKatalog.Items.Add("Alle Kataloge")
            'Durchlaeuft alle Kataloge und schreibt die Vorhandenen in das Dropdownmenue
            For Stelle_C = 1 To IniFile.ReadSingle("Allgemein", "Katalog", "1")

                'Katalogliste auslesen in dropdown Menue
                ComboBoxKatalog.Items.Add(IniFile.ReadString("Katalog", "Katalog-" & Stelle_C, ""))

            Next Stelle_C

            'Schreibt den letzten Wert aus der Registry
            ComboBoxKatalog.SelectedIndex = GetSetting("WBK-2006", "Suchen", "Katalog", 0)

        Catch ex As Exception

        End Try
    End Sub
    'Ruft die Funktion zum Fuellen der Tabelle auf
    Private Sub ButtonAktualisieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAktualisieren.Click
        If VB_Einlesen = 1 Then
            Call Tabelle_Fuellen()
        End If
    End Sub
    'Ruft die Funktion zum Fuellen der Tabelle auf
    Private Sub ComboBoxKatalog_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxKatalog.SelectedIndexChanged
        If VB_Einlesen = 1 Then
            Call Tabelle_Fuellen()
        End If
    End Sub
    'Funktion baut den Inhalt der Listbox selbst auf
    Private Sub Tabelle_Fuellen()
        Dim Stelle_C, Stelle_C_Max, Z, Art_Aktiv As Single
        Dim Katalog_Konstruktions_Art As String

        Try
            'Inifile eroeffnen
            Dim IniFile As New IniReader(My.Application.Info.DirectoryPath & "\NavDaten.dat")

            'Aktuelle Anzahl der zur verfuegung stehennden Eintraege einlesen
            Stelle_C_Max = IniFile.ReadLong("Allgemein", "Frameanzahl", 1)

            'Multicolumn agfügter eintrage löschen
            ListBoxAuswahl.Items.Clear()

            'Zeilenindex
            Z = 0

            'Das geht bis 500 da die Katlogeäarbeitung auch bis 500 geht
            For Stelle_C = 1 To 500

                'Katalog Status Art Auslesen
                Katalog_Konstruktions_Art = VB_NavLabel(Stelle_C).Art

                Select Case Katalog_Konstruktions_Art

                    ' An entry is listed only if Aktiv is 1, the Bereich box indexed by its
                    ' Bauteil value and the Typ box indexed by its Bereich value are both checked,
                    ' and the catalogue choice is 0 or equals its Katalog. These values must lie
                    ' between 1 and the number of boxes created.
                    Case "Position"

                        'Aktiv 1=Ja
                        Art_Aktiv = VB_NavLabel(Stelle_C).Aktiv

                        'Ganze Katalogein aktiv
                        If Art_Aktiv = 1 Then

                            'Checkbox des Bereichs wurde aktiviert
                            If CheckBoxBereich(VB_NavLabel(Stelle_C).Bauteil).Checked = True Then

                                'Systemteil aktiv
                                If CheckBoxTyp(VB_NavLabel(Stelle_C).Bereich).Checked = True Then

                                    'Ueberprueft ob Der Katalog aktiv geschaltet ist (Alle Kataloge zulassen)
                                    If ComboBoxKatalog.SelectedIndex = 0 Then
                                        'Einfuegen von Daten in listenfeld
                                        ListBoxAuswahl.Items.Add(VB_NavLabel(Stelle_C).Bezeichnung)
                                        ' List rows are compacted, so item data maps row Z back to
                                        ' the VB_NavLabel index; for example, row 0 may hold entry
                                        ' 7. Z must stay equal to the index of the item just
                                        ' added.
                                        VB6.SetItemData(ListBoxAuswahl, Z, Stelle_C)
                                        Z = Z + 1
                                    ElseIf ComboBoxKatalog.SelectedIndex = VB_NavLabel(Stelle_C).Katalog Then
                                        'Einfuegen von Daten in listenfeld
                                        ListBoxAuswahl.Items.Add(VB_NavLabel(Stelle_C).Bezeichnung)
                                        VB6.SetItemData(ListBoxAuswahl, Z, Stelle_C)
                                        Z = Z + 1

                                    End If
                                End If
                            End If
                        End If
                End Select
            Next Stelle_C

            'Automatisch Selektieren
            ListBoxAuswahl.SetSelected(0, True)
            'Text Setzen
            GroupBoxAuswahl.Text = "Auswahl (" & Z & ")"
            ButtonOeffnen.Enabled = True
            Call Tabelle_Vorschlag_Auswahl_Zeile()

        Catch
            ' This is reached when no row matches, because SetSelected(0) throws on an empty list;
            ' the caption then shows the count 0 and the preview is emptied.
            ButtonOeffnen.Enabled = False
            GroupBoxAuswahl.Text = "Auswahl (" & Z & ")"
            PictureBox.Image = Nothing
            GroupBoxVorschau.Text = "Vorschau"
            Datenbanklabel_0.Text = ""
            Datenbanklabel_1.Text = ""
            Datenbanklabel_2.Text = ""
            Datenbanklabel_3.Text = ""

        End Try
    End Sub
    'Ruft die Funktion zur Aenderung der Tabelle auf
    Private Sub ListBoxAuswahl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxAuswahl.SelectedIndexChanged
        Call Tabelle_Vorschlag_Auswahl_Zeile()
    End Sub
    'Verändert die Vorschaubox und die Blaubereiche
    Private Sub Tabelle_Vorschlag_Auswahl_Zeile()
        Dim Bildordner, Bauteilverzeichnis As String
        ' SammelVariable is the product of the four Anzahl values; for example, 3, 2, 4 and 1 give
        ' 24 variants. A missing Anzahl reads as 0 and makes the product 0.
        Dim Zeilenindex, SammelVariable As Single

        ' Only error 53, file not found, shows a message; on any error, the labels set before the
        ' failure keep their new text.
        Try

            'Verzeichnisname des Bauteils
            Zeilenindex = ListBoxAuswahl.SelectedIndex

            ' The item data of the row gives the VB_NavLabel index; with no selection the index is
            ' -1 and the lookup throws into the silent Catch.
            Bauteilverzeichnis = VB_NavLabel(VB6.GetItemData(ListBoxAuswahl, Zeilenindex)).Verzeichnis

            'Inifile eroeffnen
            Dim IniFile As New IniReader(My.Application.Info.DirectoryPath & "\Daten\DIN\" & Bauteilverzeichnis & "\BauteilDaten.dat")

            'Bauteilname auslesen
            Datenbanklabel_0.Text = IniFile.ReadString("Allgemein", "Bauteilname-1", "")
            Datenbanklabel_1.Text = IniFile.ReadString("Allgemein", "Bauteilname-2", "")
            Datenbanklabel_2.Text = IniFile.ReadString("Allgemein", "Bauteilname-3", "")
            Datenbanklabel_3.Text = IniFile.ReadString("Allgemein", "Bauteilname-4", "")

            Bildordner = My.Application.Info.DirectoryPath & "\Daten\DIN\" & Bauteilverzeichnis

            'Vorschaubild laden 0 kleines Symbolbild 2=Bild
            PictureBox.Image = System.Drawing.Image.FromFile(IO.Path.GetFullPath(Bildordner & "\Bild-2.gif"))

            'Anzahl der Möglichen Varianten Berechnen
            SammelVariable = _
                 IniFile.ReadSingle("Variable-1", "Anzahl", "0") * _
                 IniFile.ReadSingle("Variable-2", "Anzahl", "0") * _
                 IniFile.ReadSingle("Variable-3", "Anzahl", "0") * _
                 IniFile.ReadSingle("Variable-4", "Anzahl", "0")

            'Groupboxinhalt ergänzen
            GroupBoxVorschau.Text = "Vorschau (" & SammelVariable & " Varianten)"


        Catch ex As Exception When Err.Number = 53
            'Wenn Datei nicht vorhanden dann fehlernachricht an den Benutzer
            MsgBox("Daten nicht gefunden")
        Catch

        End Try
    End Sub
    Private Sub ButtonOeffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOeffnen.Click

        Dim Zeilenindex As Single
        Dim Bauteilverzeichnis As String

        Try

            'Verzeichnisname des Bauteils
            Zeilenindex = ListBoxAuswahl.SelectedIndex

            'Der verweis auf das Verzeichniss in welchem die Daten gefundenwerden
            Bauteilverzeichnis = VB_NavLabel(VB6.GetItemData(ListBoxAuswahl, Zeilenindex)).Verzeichnis

            ' An empty directory opens no window, but the form still closes below.
            If Bauteilverzeichnis <> "" Then

                'Öffnet die Zeichnung zum anzeigen der Fenstergröße, da diese schon von hier aus festgehalten werden kann
                'Und nicht beim lesen der Daten
                Dim NeuesFenster As New Form_Katalog(Bauteilverzeichnis, 0, 0)

                'Ein neues Infenster erzeugen
                NeuesFenster.MdiParent = My.Forms.Form_Zentrale

                ' The new window becomes a child of Form_Zentrale, so it stays open after this
                ' dialog closes.
                NeuesFenster.Show()

            End If


            ' Closing runs OnClosing, so the filter choices are saved both here and on Abbrechen.
            Me.Close()

        Catch

        End Try
    End Sub
    Private Sub ButtonAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbrechen.Click
        Me.Close()
    End Sub


End Class
