' Lets the user pick a variant for up to four variable building materials and then shows the
' resulting material table, pictures, U-values and Phi value. Every method opens the same
' BauteilDaten.dat below the VB_Verzeichnis_WB directory and reads keys that are built from the
' selected list positions. Baustoffe_Fuellen writes the chosen variants into the shared VB_Bauteil
' arrays. U_Wert_Fuellen only reads those arrays, so it reflects the current selection only if
' Baustoffe_Fuellen has run first. A change in any of the four lists calls Alles_Aktualisieren,
' but only while VB_Einlesen is 1.
Partial Public Class Form_Katalog
    Inherits System.Windows.Forms.Form


    '-----------------------------------------------------------------------------------------------
    ' Bauteile eintragen
    '-----------------------------------------------------------------------------------------------
    Private Sub Baustoffe_Fuellen()

        Dim strBaustofftabellenNr As String
        ' Holds the number of variable materials as text. The >= comparisons below convert it back
        ' to a number. If the key is missing, ReadLong's default of 1 means Variable-1 is still
        ' applied.
        Dim strAnzahlVariablen As String
        ' A Single used as an array index. Selected positions are whole numbers, so the conversion
        ' to an index is exact.
        Dim sngBaustoffAuswahlNummer As Single
        Dim IniFile_Wert As New IniReader(My.Application.Info.DirectoryPath & "\Daten\DIN\" & VB_Verzeichnis_WB & "\BauteilDaten.dat")


        ' Anzahl der Variablen in der ini-Datei einlesen:
        strAnzahlVariablen = IniFile_Wert.ReadLong("Allgemein", "AnzahlVariablen", 1)


        ' Variable Baustoff 1 eintragen, sofern es vorhanden ist:
        If strAnzahlVariablen >= 1 Then
            ' BaustofftabellenNr names the slot of the VB_Bauteil arrays that this variable
            ' material overwrites. strBaustofftabellenNr holds that number, and CSng turns it back
            ' into the index. Two variables pointing at the same slot leave the later one in place.
            strBaustofftabellenNr = IniFile_Wert.ReadLong("Variable-1", "BaustofftabellenNr", 1)
            ' Maps the list position to an array element: list entry 0 becomes element 1, and the
            ' third entry (index 2) becomes element 3. With no selection, SelectedIndex is -1, so
            ' element 0 is read.
            sngBaustoffAuswahlNummer = Auswahl_Bauteil_1.SelectedIndex + 1
            ' The name, density, lambda and thickness for a slot are all taken from the same
            ' variant element, which keeps the four arrays in step for that slot.
            VB_Bauteil_Name(CSng(strBaustofftabellenNr)) = VB_Bauteil_Name_Variable_1(sngBaustoffAuswahlNummer)
            VB_Bauteil_Dichte(CSng(strBaustofftabellenNr)) = VB_Bauteil_Dichte_Variable_1(sngBaustoffAuswahlNummer)
            VB_Bauteil_Lambda(CSng(strBaustofftabellenNr)) = VB_Bauteil_Lambda_Variable_1(sngBaustoffAuswahlNummer)
            VB_Bauteil_Dicke(CSng(strBaustofftabellenNr)) = VB_Bauteil_Dicke_Variable_1(sngBaustoffAuswahlNummer)
        End If


        ' Variable Baustoff 2 eintragen, sofern es vorhanden ist:
        If strAnzahlVariablen >= 2 Then
            ' Same steps as Variable-1, but driven by the second list. If BaustofftabellenNr is
            ' missing here, the default 1 makes this variant overwrite slot 1 as well.
            strBaustofftabellenNr = IniFile_Wert.ReadLong("Variable-2", "BaustofftabellenNr", 1)
            sngBaustoffAuswahlNummer = Auswahl_Bauteil_2.SelectedIndex + 1
            VB_Bauteil_Name(CSng(strBaustofftabellenNr)) = VB_Bauteil_Name_Variable_2(sngBaustoffAuswahlNummer)
            VB_Bauteil_Dichte(CSng(strBaustofftabellenNr)) = VB_Bauteil_Dichte_Variable_2(sngBaustoffAuswahlNummer)
            VB_Bauteil_Lambda(CSng(strBaustofftabellenNr)) = VB_Bauteil_Lambda_Variable_2(sngBaustoffAuswahlNummer)
            VB_Bauteil_Dicke(CSng(strBaustofftabellenNr)) = VB_Bauteil_Dicke_Variable_2(sngBaustoffAuswahlNummer)
        End If


        ' Variable Baustoff 3 eintragen, sofern es vorhanden ist:
        If strAnzahlVariablen >= 3 Then
            ' Third variable material, driven by the third list and its own Variable-3 section.
            strBaustofftabellenNr = IniFile_Wert.ReadLong("Variable-3", "BaustofftabellenNr", 1)
            sngBaustoffAuswahlNummer = Auswahl_Bauteil_3.SelectedIndex + 1
            VB_Bauteil_Name(CSng(strBaustofftabellenNr)) = VB_Bauteil_Name_Variable_3(sngBaustoffAuswahlNummer)
            VB_Bauteil_Dichte(CSng(strBaustofftabellenNr)) = VB_Bauteil_Dichte_Variable_3(sngBaustoffAuswahlNummer)
            VB_Bauteil_Lambda(CSng(strBaustofftabellenNr)) = VB_Bauteil_Lambda_Variable_3(sngBaustoffAuswahlNummer)
            VB_Bauteil_Dicke(CSng(strBaustofftabellenNr)) = VB_Bauteil_Dicke_Variable_3(sngBaustoffAuswahlNummer)
        End If


        ' Variable Baustoff 4 eintragen, sofern es vorhanden ist:
        If strAnzahlVariablen >= 4 Then
            ' Fourth variable material, driven by the fourth list. It runs only when
            ' AnzahlVariablen is 4 or more.
            strBaustofftabellenNr = IniFile_Wert.ReadLong("Variable-4", "BaustofftabellenNr", 1)
            sngBaustoffAuswahlNummer = Auswahl_Bauteil_4.SelectedIndex + 1
            VB_Bauteil_Name(CSng(strBaustofftabellenNr)) = VB_Bauteil_Name_Variable_4(sngBaustoffAuswahlNummer)
            VB_Bauteil_Dichte(CSng(strBaustofftabellenNr)) = VB_Bauteil_Dichte_Variable_4(sngBaustoffAuswahlNummer)
            VB_Bauteil_Lambda(CSng(strBaustofftabellenNr)) = VB_Bauteil_Lambda_Variable_4(sngBaustoffAuswahlNummer)
            VB_Bauteil_Dicke(CSng(strBaustofftabellenNr)) = VB_Bauteil_Dicke_Variable_4(sngBaustoffAuswahlNummer)
        End If


        ' Werte für die Labels im Auswahlfenster festlegen:
        Bild_Baustoffe_Label_Bezeichnung_1.Text = VB_Bauteil_Name(1)
        ' Only slots 1 to 8 are shown. Thickness gets no label; it is used by U_Wert_Fuellen.
        Bild_Baustoffe_Label_Bezeichnung_2.Text = VB_Bauteil_Name(2)
        Bild_Baustoffe_Label_Bezeichnung_3.Text = VB_Bauteil_Name(3)
        Bild_Baustoffe_Label_Bezeichnung_4.Text = VB_Bauteil_Name(4)
        Bild_Baustoffe_Label_Bezeichnung_5.Text = VB_Bauteil_Name(5)
        Bild_Baustoffe_Label_Bezeichnung_6.Text = VB_Bauteil_Name(6)
        Bild_Baustoffe_Label_Bezeichnung_7.Text = VB_Bauteil_Name(7)
        Bild_Baustoffe_Label_Bezeichnung_8.Text = VB_Bauteil_Name(8)
        ' The density values are put into Text by implicit conversion, with no fixed number
        ' format.
        Bild_Baustoffe_Label_Dichte_1.Text = VB_Bauteil_Dichte(1)
        Bild_Baustoffe_Label_Dichte_2.Text = VB_Bauteil_Dichte(2)
        Bild_Baustoffe_Label_Dichte_3.Text = VB_Bauteil_Dichte(3)
        Bild_Baustoffe_Label_Dichte_4.Text = VB_Bauteil_Dichte(4)
        Bild_Baustoffe_Label_Dichte_5.Text = VB_Bauteil_Dichte(5)
        Bild_Baustoffe_Label_Dichte_6.Text = VB_Bauteil_Dichte(6)
        Bild_Baustoffe_Label_Dichte_7.Text = VB_Bauteil_Dichte(7)
        Bild_Baustoffe_Label_Dichte_8.Text = VB_Bauteil_Dichte(8)
        Bild_Baustoffe_Label_Lambda_1.Text = VB_Bauteil_Lambda(1)
        Bild_Baustoffe_Label_Lambda_2.Text = VB_Bauteil_Lambda(2)
        Bild_Baustoffe_Label_Lambda_3.Text = VB_Bauteil_Lambda(3)
        Bild_Baustoffe_Label_Lambda_4.Text = VB_Bauteil_Lambda(4)
        Bild_Baustoffe_Label_Lambda_5.Text = VB_Bauteil_Lambda(5)
        Bild_Baustoffe_Label_Lambda_6.Text = VB_Bauteil_Lambda(6)
        Bild_Baustoffe_Label_Lambda_7.Text = VB_Bauteil_Lambda(7)
        Bild_Baustoffe_Label_Lambda_8.Text = VB_Bauteil_Lambda(8)


    End Sub


    '-----------------------------------------------------------------------------------------------
    ' Bilder entsprechend laden
    '-----------------------------------------------------------------------------------------------
    Private Sub Bilder_Laden()

        ' Holds which of the four lists ("1" to "4") decides between the normal and the
        ' alternative picture set. An empty value always selects the normal set.
        Dim VarAustauschBauteil As String
        Dim VarVerzeichnis As String
        Dim Variable_IniDatei As New IniReader(My.Application.Info.DirectoryPath & "\Daten\DIN\" & VB_Verzeichnis_WB & "\BauteilDaten.dat")
        ' The pictures shown so far; each one that a new picture replaces is released at the end.
        Dim Alte_Bilder() As System.Drawing.Image = {PictureBox1.Image, PictureBox2.Image, PictureBox3.Image}


        ' Bildverzeichnis festlegen:
        VarVerzeichnis = My.Application.Info.DirectoryPath & "\Daten\DIN\" & VB_Verzeichnis_WB


        ' Variable aus der Ini-Datei einlesen, die definiert wo ausgetauscht wird und wenn sich die   
        ' Bilder tauschen, in welchem Bild es falsch ist:
        VarAustauschBauteil = Variable_IniDatei.ReadString("Austauschbild", "Bauteil", "")


        ' Bilder laden:
        If VarAustauschBauteil = "" Then
            ' PictureBox1 shows Bild-2 and PictureBox2 shows Bild-1. The -2 variants below keep
            ' the same crossed order. Bitmap.FromFile keeps the file open for as long as the image
            ' exists.
            PictureBox1.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-2.gif"))
            PictureBox2.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-1.gif"))
            PictureBox3.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-3.gif"))
        End If


        ' Example: with Bauteil=1 and the second entry of list 1 selected, the key read is
        ' "Auswahl-2". Only the value "1" loads the -2 pictures; any other value, or a missing key
        ' (default "0"), loads the normal set.
        If VarAustauschBauteil = "1" Then
            If Variable_IniDatei.ReadString("Austauschbild", "Auswahl-" & (Auswahl_Bauteil_1.SelectedIndex + 1), "0") = "1" Then
                PictureBox1.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-2-2.gif"))
                PictureBox2.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-1-2.gif"))
                PictureBox3.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-3-2.gif"))
            Else
                PictureBox1.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-2.gif"))
                PictureBox2.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-1.gif"))
                PictureBox3.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-3.gif"))
            End If
        End If


        ' Same decision, but keyed on the selection in the second list.
        If VarAustauschBauteil = "2" Then
            If Variable_IniDatei.ReadString("Austauschbild", "Auswahl-" & (Auswahl_Bauteil_2.SelectedIndex + 1), "0") = "1" Then
                PictureBox1.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-2-2.gif"))
                PictureBox2.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-1-2.gif"))
                PictureBox3.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-3-2.gif"))
            Else
                PictureBox1.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-2.gif"))
                PictureBox2.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-1.gif"))
                PictureBox3.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-3.gif"))
            End If
        End If


        ' Same decision, but keyed on the selection in the third list.
        If VarAustauschBauteil = "3" Then
            If Variable_IniDatei.ReadString("Austauschbild", "Auswahl-" & (Auswahl_Bauteil_3.SelectedIndex + 1), "0") = "1" Then
                PictureBox1.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-2-2.gif"))
                PictureBox2.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-1-2.gif"))
                PictureBox3.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-3-2.gif"))
            Else
                PictureBox1.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-2.gif"))
                PictureBox2.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-1.gif"))
                PictureBox3.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-3.gif"))
            End If
        End If


        ' Same decision, but keyed on the selection in the fourth list. For any other Bauteil
        ' value (for example "5"), no branch runs and the old pictures stay in place.
        If VarAustauschBauteil = "4" Then
            If Variable_IniDatei.ReadString("Austauschbild", "Auswahl-" & (Auswahl_Bauteil_4.SelectedIndex + 1), "0") = "1" Then
                PictureBox1.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-2-2.gif"))
                PictureBox2.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-1-2.gif"))
                PictureBox3.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-3-2.gif"))
            Else
                PictureBox1.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-2.gif"))
                PictureBox2.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-1.gif"))
                PictureBox3.Image = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(VarVerzeichnis & "\Bild-3.gif"))
            End If
        End If

        ' Old images are released only after the new ones are assigned, so no box paints a
        ' disposed image. The IsNot checks keep any image that is still shown, as happens when no
        ' branch replaced it.
        For Each Bild As System.Drawing.Image In Alte_Bilder
            If Bild IsNot Nothing AndAlso Bild IsNot PictureBox1.Image AndAlso Bild IsNot PictureBox2.Image AndAlso Bild IsNot PictureBox3.Image Then Bild.Dispose()
        Next

    End Sub


    '-----------------------------------------------------------------------------------------------
    ' U-Wert in die Textboxen schreiben
    '-----------------------------------------------------------------------------------------------
    Private Sub U_Wert_Fuellen()

        ' Accumulates the total resistance: Rsi plus Rse plus each selected layer's thickness
        ' divided by lambda. The U-value is its reciprocal.
        Dim sngUWert_RSI_RSE As Single
        Dim sngVariable As Single
        ' Both U-value runs read from this one reader, from the sections UWert-1 and UWert-2.
        Dim Section_U_Wert As New IniReader(My.Application.Info.DirectoryPath & "\Daten\DIN\" & VB_Verzeichnis_WB & "\BauteilDaten.dat")


        ' Rse und Rsi auf einen wert überprüfen:
        ' Bei dieser überprüfung wird der Wärmeübergangswiderstandswert Rsi eingelesen und auch 
        ' gleich mit einer Variable in m verrechnet. Ebenso wird Rse direkt verrechnet, sofern der Wert in der 
        ' Datei vorhanden ist:
        sngUWert_RSI_RSE = (Convert.ToSingle(Section_U_Wert.ReadString("UWert-1", "UWert-RSI", 0)) + Convert.ToSingle(Section_U_Wert.ReadString("UWert-1", "UWert-RSE", 0))) / 1000


        ' Durchgehen der Materialien
        For sngVariable = 1 To 8
            ' A layer counts only if its flag UWert-Wert-n reads exactly "1". A missing flag falls
            ' back to 0 and excludes the layer. Example: with RSI 130 and RSE 40 the start is
            ' 0.17; a flagged layer with thickness 240 and lambda 0.8 adds 0.3; the total is 0.47
            ' and the label shows 1/0.47 = 2.13.
            If Section_U_Wert.ReadString("UWert-1", "UWert-Wert-" & sngVariable, 0) = "1" Then
                ' The Single division does not throw: a flagged slot with lambda 0 makes the sum
                ' Infinity, and the U-value then shows 0.
                sngUWert_RSI_RSE = sngUWert_RSI_RSE + ((VB_Bauteil_Dicke(sngVariable) / 1000) / VB_Bauteil_Lambda(sngVariable))
            End If
        Next


        ' U-Wert berechnen:
        Bild_Baustoffe_Label_UWert_1.Text = FormatNumber((1 / sngUWert_RSI_RSE), 2)


        ' Durchlauf Baustoff 2
        sngUWert_RSI_RSE = (Convert.ToSingle(Section_U_Wert.ReadString("UWert-2", "UWert-RSI", 0)) + Convert.ToSingle(Section_U_Wert.ReadString("UWert-2", "UWert-RSE", 0))) / 1000


        ' Durchgehen der Materialien
        For sngVariable = 1 To 8
            ' Same layer loop for the second U-value, using the flags from section UWert-2.
            If Section_U_Wert.ReadString("UWert-2", "UWert-Wert-" & sngVariable, 0) = "1" Then
                sngUWert_RSI_RSE = sngUWert_RSI_RSE + ((VB_Bauteil_Dicke(sngVariable) / 1000) / VB_Bauteil_Lambda(sngVariable))
            End If
        Next


        ' U-Wert berechnen:
        Bild_Baustoffe_Label_UWert_2.Text = FormatNumber((1 / sngUWert_RSI_RSE), 2)
        ' The box stays hidden unless the second resistance sum is exactly 0, which happens when
        ' no RSI, RSE or flagged layer contributes. In that case 1/0 would give Infinity, so the
        ' label is cleared and the box is shown instead.
        Kasten_UWert_2.Visible = False
        If sngUWert_RSI_RSE = 0 Then
            Bild_Baustoffe_Label_UWert_2.Text = ""
            Kasten_UWert_2.Visible = True
        End If

    End Sub


    '-----------------------------------------------------------------------------------------------
    ' Abbruch durch klick
    '-----------------------------------------------------------------------------------------------
    Private Sub ButtonAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbrechen.Click

        ' Only closes the form. Values already written to the shared arrays by Baustoffe_Fuellen
        ' stay as they are.
        Me.Close()

    End Sub


    '-----------------------------------------------------------------------------------------------
    ' Auswahl der Box Click
    '-----------------------------------------------------------------------------------------------
    Private Sub Auswahl_Bauteil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Auswahl_Bauteil_1.SelectedIndexChanged, Auswahl_Bauteil_2.SelectedIndexChanged, Auswahl_Bauteil_3.SelectedIndexChanged, Auswahl_Bauteil_4.SelectedIndexChanged

        ' One handler serves all four lists, so a change in any of them refreshes everything. When
        ' VB_Einlesen is not 1, the selection changes but nothing is recomputed.
        If VB_Einlesen = 1 Then Alles_Aktualisieren()

    End Sub


    '---------------------------------------------------------------------------------------------------
    ' Phi-Wert einsetzen
    '---------------------------------------------------------------------------------------------------
    Private Sub Phi_Fuellen()

        ' Alle Gruppen ausblenden und positionieren:
        GroupPhi0.Visible = False
        GroupPhi1.Visible = False
        GroupPhi2.Visible = False
        GroupPhi3.Visible = False
        GroupPhi4.Visible = False
        GroupPhi9.Visible = False
        ' All groups share the same position, so whichever group a case makes visible appears in
        ' the same place. Each matched case shows exactly one group.
        GroupPhi0.Left = 8
        GroupPhi1.Left = 8
        GroupPhi2.Left = 8
        GroupPhi3.Left = 8
        GroupPhi4.Left = 8
        GroupPhi9.Left = 8
        GroupPhi0.Top = 88
        GroupPhi1.Top = 88
        GroupPhi2.Top = 88
        GroupPhi3.Top = 88
        GroupPhi4.Top = 88
        GroupPhi9.Top = 88

        ' List positions turned into the parts of the key used for every Phi lookup.
        Dim sngbauteil1 As Single
        Dim sngbauteil2 As Single
        Dim sngbauteil3 As Single
        Dim sngbauteil4 As Single
        Dim strAbfrage As String
        Dim sngPhi_Art_Abfrage As Single
        Dim IniFile_Phi As New IniReader(My.Application.Info.DirectoryPath & "\Daten\DIN\" & VB_Verzeichnis_WB & "\BauteilDaten.dat")


        ' Zusammenstellen der Variablen für die Abfrage:
        sngbauteil1 = Auswahl_Bauteil_1.SelectedIndex + 1
        ' No selection (-1 + 1 = 0) is treated as the first entry. Example: positions 1, 0, none
        ' and 2 give parts 2, 1, 1 and 3.
        If sngbauteil1 = 0 Then sngbauteil1 = 1
        sngbauteil2 = Auswahl_Bauteil_2.SelectedIndex + 1
        If sngbauteil2 = 0 Then sngbauteil2 = 1
        sngbauteil3 = Auswahl_Bauteil_3.SelectedIndex + 1
        If sngbauteil3 = 0 Then sngbauteil3 = 1
        sngbauteil4 = Auswahl_Bauteil_4.SelectedIndex + 1
        If sngbauteil4 = 0 Then sngbauteil4 = 1
        ' Whole-number Singles join without decimals, for example "2-1-1-3". Each part is at least
        ' 1, so this key can never be "0-0-0-0".
        strAbfrage = sngbauteil1 & "-" & sngbauteil2 & "-" & sngbauteil3 & "-" & sngbauteil4
        ' Phi is the combination's value minus the "0-0-0-0" base value, both divided by 1000.
        ' Example: 120 and 50 give 0.12 - 0.05 = 0.07. Missing keys count as 0.
        VB_Bauteil_Phi = (IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & strAbfrage, "0") / 1000) - (IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & "0-0-0-0", "0") / 1000)


        ' Einlesen der Phi-Art aus der Ini-Datei:
        sngPhi_Art_Abfrage = IniFile_Phi.ReadSingle("Phi", "Art-" & strAbfrage, "0")


        ' Button entsperren:
        ButtonUebernahme.Enabled = True


        ' The Art key picks the display group. A missing key reads as 0. Values with no Case (8,
        ' above 9, or fractions) leave every group hidden while the button stays enabled.
        Select Case sngPhi_Art_Abfrage
            Case 0
                ' -- für Bauteile, die in der Datei nicht vorhanden sind:
                GroupPhi0.Visible = True
                ' Case 0 is the only path that disables the button, which was enabled just above
                ' for every other value.
                ButtonUebernahme.Enabled = False
            Case 1
                ' -- Detailausbildung wie in DIN 4108 Bbl. 2 dargestellt:
                GroupPhi1.Visible = True
                ' Recomputes the same difference stored in VB_Bauteil_Phi. Digits -1 in
                ' FormatNumber uses the system's default number of decimals.
                Phi_Wert1.Text = FormatNumber((IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & strAbfrage, "0") / 1000) - (IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & "0-0-0-0", "0") / 1000), -1)
                Phi_Text1_1.Text = IniFile_Phi.ReadString("Phi", "Text1-" & strAbfrage, "")
                Phi_Text2_1.Text = IniFile_Phi.ReadString("Phi", "Text2-" & strAbfrage, "")
                Phi_Text3_1.Text = IniFile_Phi.ReadString("Phi", "Text3-" & strAbfrage, "")
            Case 2
                ' -- gleiche Detailausbildung wie in DIN 4108 Bbl. 2 dargestellt:
                GroupPhi2.Visible = True
                ' GroupPhi2 is shared by cases 2, 5, 6 and 7. Each of these cases sets both
                ' labels, so text from a previous selection never remains.
                Label_Art_1.Text = "Gleiche Detailausbildung wie DIN 4108 Bbl. 2"
                Label_Art_2.Text = "Wärmebrückenverlust- koeffizient nach DIN EN ISO 10211-2"
                Phi_Wert2.Text = FormatNumber((IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & strAbfrage, "0") / 1000) - (IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & "0-0-0-0", "0") / 1000), -1)
                Phi_Text1_2.Text = IniFile_Phi.ReadString("Phi", "Text1-" & strAbfrage, "")
            Case 3
                ' -- bei WSG und Rollladenkasten:
                GroupPhi3.Visible = True
                Phi_Wert3.Text = FormatNumber((IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & strAbfrage, "0") / 1000) - (IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & "0-0-0-0", "0") / 1000), -1)
                ' The default Phi from section Allgemein is divided by 1000 and assigned without
                ' FormatNumber, so it appears in the plain Single text form.
                Phi_Wert3Norm.Text = (IniFile_Phi.ReadSingle("Allgemein", "Vorgabe_Phi", "0") / 1000)
            Case 4
                ' --- bei Fensterverlust auf der Ebene eines Fensters:
                GroupPhi4.Visible = True
                Phi_Wert4.Text = FormatNumber((IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & strAbfrage, "0") / 1000) - (IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & "0-0-0-0", "0") / 1000), -1)
                ' Both fields of GroupPhi4 get the same computed difference.
                Phi_Wert4_2.Text = FormatNumber((IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & strAbfrage, "0") / 1000) - (IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & "0-0-0-0", "0") / 1000), -1)
                Phi_Wert4Norm.Text = IniFile_Phi.ReadSingle("Allgemein", "Vorgabe_Phi", "0") / 1000
                Phi_Text1_4.Text = IniFile_Phi.ReadString("Phi", "Text1-" & strAbfrage, "")
            Case 5
                ' --- bei Fensterverlust auf der Ebene eines Fensters sowie den Verlust am Sturz:
                GroupPhi2.Visible = True
                Label_Art_1.Text = "Gleiche Detailausbildung wie DIN 4108 Bbl. 2"
                Label_Art_2.Text = "Wärmebrückenverlust- koeffizient nach DIN EN ISO 10211-2"
                Phi_Wert2.Text = FormatNumber((IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & strAbfrage, "0") / 1000) - (IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & "0-0-0-0", "0") / 1000), -1)
                Phi_Text1_2.Text = IniFile_Phi.ReadString("Phi", "Text1-" & strAbfrage, "")
            Case 6
                ' -- Bagatell:
                GroupPhi2.Visible = True
                ' Same group as case 2, with different heading texts. The value and Text1 come
                ' from the same keys as in case 2.
                Label_Art_1.Text = "Bagatellregelung: Nachweis der Gleichwertigkeit entfällt"
                Label_Art_2.Text = "Wärmebrückenverlust- koeffizient"
                Phi_Wert2.Text = FormatNumber((IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & strAbfrage, "0") / 1000) - (IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & "0-0-0-0", "0") / 1000), -1)
                Phi_Text1_2.Text = IniFile_Phi.ReadString("Phi", "Text1-" & strAbfrage, "")
            Case 7
                ' -- nicht im Beiblatt 2 enthalten:
                GroupPhi2.Visible = True
                ' Same group again. Only the two label texts differ from cases 2 and 6.
                Label_Art_1.Text = "Detail nicht im DIN 4108 Beiblatt 2 enthalten"
                Label_Art_2.Text = "Wärmebrückenverlust- koeffizient"
                Phi_Wert2.Text = FormatNumber((IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & strAbfrage, "0") / 1000) - (IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & "0-0-0-0", "0") / 1000), -1)
                Phi_Text1_2.Text = IniFile_Phi.ReadString("Phi", "Text1-" & strAbfrage, "")
            Case 9
                ' -- fehlerhafte Detailausbildung:
                GroupPhi9.Visible = True
                ' Group 9 shows the value and the first text line, using the same keys as the
                ' other cases.
                Phi_Wert9.Text = FormatNumber((IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & strAbfrage, "0") / 1000) - (IniFile_Phi.ReadSingle("Phi", "Wert-Variable-" & "0-0-0-0", "0") / 1000), -1)
                Phi_Text1_9.Text = IniFile_Phi.ReadString("Phi", "Text1-" & strAbfrage, "")
        End Select


    End Sub


End Class
