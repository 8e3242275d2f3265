''' <summary>
''' Builds a printable thermal-bridge report in a C1 print document: one summary page, then one data
''' sheet for each bridge entry whose ID is neither empty nor "Manuell". Loading the form starts a
''' timer. Its single tick packs the shared VB_Bauteil_WB entries into WB_Druck and calls MakeDoc1
''' once per page before generating the document. For each data sheet, MakeDoc1 calls
''' Baustoffe_Laden, Baustoffe_Fuellen, Phi_Fuellen and later U_Wert_Fuellen. Each of these reads
''' BauteilDaten.dat in the bridge's folder and leaves its results in class-level arrays and fields
''' that the drawing code then reads. These fields are shared and overwritten sheet by sheet, so a
''' helper that swallows an exception leaves the previous sheet's values in place.
''' </summary>
Public Class Form_Ausdruck
    ''' <summary>
    ''' Base material table of the current sheet: slots 1 to 8 hold the name, Dichte, Lambda and
    ''' Dicke of each layer, and slot 0 is never filled. Baustoffe_Laden refills it from section
    ''' Bauteil, Baustoffe_Fuellen overwrites the chosen slots, and both the legend and
    ''' U_Wert_Fuellen read it afterwards.
    ''' </summary>
    Dim VB_Bauteil_Name(8) As String                 'Variable für Systemstring
    Dim VB_Bauteil_Dichte(8) As Single               'Variable für Systemzahl
    Dim VB_Bauteil_Lambda(8) As Single               'Variable für Systemzahl
    Dim VB_Bauteil_Dicke(8) As Single                'Variable für Systemzahl

    ''' <summary>
    ''' Option table of Variable 1, rows 1 to 15. Baustoffe_Fuellen copies row Auswahl_1 of it into
    ''' one base slot.
    ''' </summary>
    Dim VB_Bauteil_Name_Variable_1(15) As String     'Variable für Systemstring
    Dim VB_Bauteil_Dichte_Variable_1(15) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Lambda_Variable_1(15) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Dicke_Variable_1(15) As Single    'Variable für Systemzahl
    ''' <summary>
    ''' Option table of Variable 2, rows 1 to 10. It is read in the same loop as Variables 3 and 4
    ''' because all three tables have the same size.
    ''' </summary>
    Dim VB_Bauteil_Name_Variable_2(10) As String     'Variable für Systemstring
    Dim VB_Bauteil_Dichte_Variable_2(10) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Lambda_Variable_2(10) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Dicke_Variable_2(10) As Single    'Variable für Systemzahl
    ''' <summary>
    ''' Option table of Variable 3, rows 1 to 10, used when AnzahlVariablen is at least 3.
    ''' </summary>
    Dim VB_Bauteil_Name_Variable_3(10) As String     'Variable für Systemstring
    Dim VB_Bauteil_Dichte_Variable_3(10) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Lambda_Variable_3(10) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Dicke_Variable_3(10) As Single    'Variable für Systemzahl
    ''' <summary>
    ''' Option table of Variable 4, rows 1 to 10, used when AnzahlVariablen is at least 4.
    ''' </summary>
    Dim VB_Bauteil_Name_Variable_4(10) As String     'Variable für Systemstring
    Dim VB_Bauteil_Dichte_Variable_4(10) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Lambda_Variable_4(10) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Dicke_Variable_4(10) As Single    'Variable für Systemzahl

    ''' <summary>
    ''' U values of the two sections of the sheet. U_Wert_Fuellen sets them to 1 / resistance,
    ''' rounded to two decimals, or to 0 when the section has no surface resistances. Only values
    ''' above 0 are printed.
    ''' </summary>
    Dim VB_UWert_1 As Single                         'Variable U1 für Betrachtung in der Rückseite
    Dim VB_UWert_2 As Single                         'Variable U2 für Betrachtung in der Rückseite
    ''' <summary>
    ''' Proof type taken from the Art- key by Phi_Fuellen. MakeDoc1 chooses the text layout of the
    ''' proof box with it.
    ''' </summary>
    Dim VB_WB_Typ As Single                          'Variable für die Art der Wärmebrückenbetrachtung in der Rückseite
    ''' <summary>
    ''' Text_1 to Text_6 are the up to six text lines of the proof box. Every handled case of
    ''' Phi_Fuellen assigns all six, so no text from an earlier sheet survives a recognised type.
    ''' </summary>
    Dim VB_WB_Typ_Text_1 As String                   'Variable für die Art der Wärmebrückenbetrachtung in der Rückseite
    Dim VB_WB_Typ_Text_2 As String                   'Variable für die Art der Wärmebrückenbetrachtung in der Rückseite
    Dim VB_WB_Typ_Text_3 As String                   'Variable für die Art der Wärmebrückenbetrachtung in der Rückseite
    Dim VB_WB_Typ_Text_4 As String                   'Variable für die Art der Wärmebrückenbetrachtung in der Rückseite
    Dim VB_WB_Typ_Text_5 As String                   'Variable für die Art der Wärmebrückenbetrachtung in der Rückseite
    Dim VB_WB_Typ_Text_6 As String                   'Variable für die Art der Wärmebrückenbetrachtung in der Rückseite
    ''' <summary>
    ''' Print list: entries 1 upwards hold the bridges to print, packed without gaps. Entry 0 is
    ''' never written; the summary page is triggered by k = 0 instead.
    ''' </summary>
    Dim WB_Druck(100) As Modul_Variablen.VarWB       'Array WB_Druck für Spaltenaufteilung Wärmebrückennummern

    ''' <summary>
    ''' Reads the base table and all four option tables of one catalogue folder into the class-level
    ''' arrays. Every stored number is divided by 1000, so a stored 1800 becomes 1.8. The defaults
    ''' passed for missing keys are an empty name and 0. Any exception ends reading at that point
    ''' and is swallowed, so entries not yet read keep the values of the previously printed sheet.
    ''' </summary>
    Private Sub Baustoffe_Laden(ByVal WB_Verzeichnis As String)
        ' Ermittelt variabel die Wärmebrückendaten
        Try
            ' The path joins the application folder, Daten\DIN and the bridge's folder name. Every
            ' helper in this form opens this same file.
            Dim VB_Datei_Einstellungen As New Waermebrueckenkatalog.IniReader(My.Application.Info.DirectoryPath & "\Daten\DIN\" & WB_Verzeichnis & "\BauteilDaten.dat")

            ' The Single counter is used directly as an array index and is converted to an integer
            ' index implicitly.
            Dim i As Single

            'Variablen Baustoff auslesen
            For i = 1 To 8
                ' Keys Name-1 to Name-8 in section Bauteil map one to one onto the array slots.
                VB_Bauteil_Name(i) = VB_Datei_Einstellungen.ReadString("Bauteil", "Name-" & i, "")
                VB_Bauteil_Dichte(i) = VB_Datei_Einstellungen.ReadSingle("Bauteil", "Dichte-" & i, "0") / 1000
                VB_Bauteil_Lambda(i) = VB_Datei_Einstellungen.ReadSingle("Bauteil", "Lambda-" & i, "0") / 1000
                VB_Bauteil_Dicke(i) = VB_Datei_Einstellungen.ReadSingle("Bauteil", "Dicke-" & i, "0") / 1000
            Next

            'Variable ausw. Baustoffe aus BauteilDaten.dat für Variable 1 auslesen
            For i = 1 To 15
                ' Variable 1 uses keys Name-Variable-1 to Name-Variable-15 in section Variable-1,
                ' with the same 1000 scaling for the numbers.
                VB_Bauteil_Name_Variable_1(i) = VB_Datei_Einstellungen.ReadString("Variable-1", "Name-Variable-" & i, "")
                VB_Bauteil_Dichte_Variable_1(i) = VB_Datei_Einstellungen.ReadSingle("Variable-1", "Dichte-Variable-" & i, "0") / 1000
                VB_Bauteil_Lambda_Variable_1(i) = VB_Datei_Einstellungen.ReadSingle("Variable-1", "Lambda-Variable-" & i, "0") / 1000
                VB_Bauteil_Dicke_Variable_1(i) = VB_Datei_Einstellungen.ReadSingle("Variable-1", "Dicke-Variable-" & i, "0") / 1000
            Next

            'Variable ausw. Baustoffe aus BauteilDaten.dat für Variable 2 auslesen
            For i = 1 To 10
                ' Sections Variable-2 to Variable-4 share this loop, so an exception on any read
                ' here stops filling all three tables.
                VB_Bauteil_Name_Variable_2(i) = VB_Datei_Einstellungen.ReadString("Variable-2", "Name-Variable-" & i, "")
                VB_Bauteil_Name_Variable_3(i) = VB_Datei_Einstellungen.ReadString("Variable-3", "Name-Variable-" & i, "")
                VB_Bauteil_Name_Variable_4(i) = VB_Datei_Einstellungen.ReadString("Variable-4", "Name-Variable-" & i, "")

                VB_Bauteil_Dichte_Variable_2(i) = VB_Datei_Einstellungen.ReadSingle("Variable-2", "Dichte-Variable-" & i, "0") / 1000
                VB_Bauteil_Dichte_Variable_3(i) = VB_Datei_Einstellungen.ReadSingle("Variable-3", "Dichte-Variable-" & i, "0") / 1000
                VB_Bauteil_Dichte_Variable_4(i) = VB_Datei_Einstellungen.ReadSingle("Variable-4", "Dichte-Variable-" & i, "0") / 1000

                VB_Bauteil_Lambda_Variable_2(i) = VB_Datei_Einstellungen.ReadSingle("Variable-2", "Lambda-Variable-" & i, "0") / 1000
                VB_Bauteil_Lambda_Variable_3(i) = VB_Datei_Einstellungen.ReadSingle("Variable-3", "Lambda-Variable-" & i, "0") / 1000
                VB_Bauteil_Lambda_Variable_4(i) = VB_Datei_Einstellungen.ReadSingle("Variable-4", "Lambda-Variable-" & i, "0") / 1000

                VB_Bauteil_Dicke_Variable_2(i) = VB_Datei_Einstellungen.ReadSingle("Variable-2", "Dicke-Variable-" & i, "0") / 1000
                VB_Bauteil_Dicke_Variable_3(i) = VB_Datei_Einstellungen.ReadSingle("Variable-3", "Dicke-Variable-" & i, "0") / 1000
                VB_Bauteil_Dicke_Variable_4(i) = VB_Datei_Einstellungen.ReadSingle("Variable-4", "Dicke-Variable-" & i, "0") / 1000
            Next
        Catch ex As Exception
            ' Bauteildaten fehlen bzw. können nicht ausgelesen werden
        End Try
    End Sub

    ''' <summary>
    ''' Replaces base slots with the user's option rows. For each variable up to AnzahlVariablen (at
    ''' most 4 are handled), BaustofftabellenNr names the base slot and Auswahl_n names the option
    ''' row, and all four columns of that row are copied. Example: Variable-1 with
    ''' BaustofftabellenNr 3 and Auswahl_1 = 2 puts row 2 of the Variable 1 table into slot 3. It
    ''' must run after Baustoffe_Laden, which first restores the base values. When two variables
    ''' name the same slot, the later one wins.
    ''' </summary>
    Private Sub Baustoffe_Fuellen(ByVal WB_Verzeichnis As String, ByVal Auswahl_1 As Single, ByVal Auswahl_2 As Single, ByVal Auswahl_3 As Single, ByVal Auswahl_4 As Single)
        Try
            ' A separate reader on the same BauteilDaten.dat; nothing is shared with the reader in
            ' Baustoffe_Laden.
            Dim VB_Datei_Einstellungen As New Waermebrueckenkatalog.IniReader(My.Application.Info.DirectoryPath & "\Daten\DIN\" & WB_Verzeichnis & "\BauteilDaten.dat")
            Dim VB_Variable_Anzahl As String
            Dim VB_Variable_Baustofftabelle As String
            Dim VB_Variable_Baustoffzeile As Single

            ' AnzahlVariablen defaults to 1 and is kept as text. The comparisons below convert it
            ' back to a number, so a count above 4 acts like 4, and 0 or less changes no slot.
            VB_Variable_Anzahl = VB_Datei_Einstellungen.ReadLong("Allgemein", "AnzahlVariablen", 1)

            ' The four blocks differ only in section name, Auswahl parameter and option arrays.
            If VB_Variable_Anzahl >= 1 Then
                ' BaustofftabellenNr defaults to 1, so a variable without this key overwrites slot
                ' 1.
                VB_Variable_Baustofftabelle = VB_Datei_Einstellungen.ReadLong("Variable-1", "BaustofftabellenNr", 1)
                ' Auswahl values arrive already raised by 1 from Timer1_Tick, so a stored
                ' selection of 0 picks row 1. An index outside a table (a slot above 8, or a row
                ' above 15 for Variable 1 or above 10 for the others) throws. The Catch then skips
                ' this variable and every later one.
                VB_Variable_Baustoffzeile = Auswahl_1

                ' CInt turns the slot text and the Single row into integer indexes; a fractional
                ' row rounds to the nearest integer, with halves going to even.
                VB_Bauteil_Name(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Name_Variable_1(CInt(VB_Variable_Baustoffzeile))
                VB_Bauteil_Dichte(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Dichte_Variable_1(CInt(VB_Variable_Baustoffzeile))
                VB_Bauteil_Lambda(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Lambda_Variable_1(CInt(VB_Variable_Baustoffzeile))
                VB_Bauteil_Dicke(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Dicke_Variable_1(CInt(VB_Variable_Baustoffzeile))
            End If

            ' Same copy for Variable 2; its table has only rows 1 to 10.
            If VB_Variable_Anzahl >= 2 Then
                VB_Variable_Baustofftabelle = VB_Datei_Einstellungen.ReadLong("Variable-2", "BaustofftabellenNr", 1)
                VB_Variable_Baustoffzeile = Auswahl_2

                VB_Bauteil_Name(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Name_Variable_2(CInt(VB_Variable_Baustoffzeile))
                VB_Bauteil_Dichte(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Dichte_Variable_2(CInt(VB_Variable_Baustoffzeile))
                VB_Bauteil_Lambda(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Lambda_Variable_2(CInt(VB_Variable_Baustoffzeile))
                VB_Bauteil_Dicke(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Dicke_Variable_2(CInt(VB_Variable_Baustoffzeile))
            End If

            ' Same copy for Variable 3 from section Variable-3.
            If VB_Variable_Anzahl >= 3 Then
                VB_Variable_Baustofftabelle = VB_Datei_Einstellungen.ReadLong("Variable-3", "BaustofftabellenNr", 1)
                VB_Variable_Baustoffzeile = Auswahl_3

                VB_Bauteil_Name(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Name_Variable_3(CInt(VB_Variable_Baustoffzeile))
                VB_Bauteil_Dichte(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Dichte_Variable_3(CInt(VB_Variable_Baustoffzeile))
                VB_Bauteil_Lambda(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Lambda_Variable_3(CInt(VB_Variable_Baustoffzeile))
                VB_Bauteil_Dicke(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Dicke_Variable_3(CInt(VB_Variable_Baustoffzeile))
            End If

            ' Same copy for Variable 4 from section Variable-4.
            If VB_Variable_Anzahl >= 4 Then
                VB_Variable_Baustofftabelle = VB_Datei_Einstellungen.ReadLong("Variable-4", "BaustofftabellenNr", 1)
                VB_Variable_Baustoffzeile = Auswahl_4

                VB_Bauteil_Name(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Name_Variable_4(CInt(VB_Variable_Baustoffzeile))
                VB_Bauteil_Dichte(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Dichte_Variable_4(CInt(VB_Variable_Baustoffzeile))
                VB_Bauteil_Lambda(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Lambda_Variable_4(CInt(VB_Variable_Baustoffzeile))
                VB_Bauteil_Dicke(CInt(VB_Variable_Baustofftabelle)) = VB_Bauteil_Dicke_Variable_4(CInt(VB_Variable_Baustoffzeile))
            End If
        Catch ex As Exception
            ' Bauteildaten fehlen bzw. können nicht ausgelesen werden
        End Try
    End Sub

    ''' <summary>
    ''' Computes U1 and U2 from the current base table. Each section's resistance starts at
    ''' (UWert-RSI + UWert-RSE) / 1000, and each slot i whose UWert-Wert-i flag is "1" adds
    ''' (Dicke(i) / 1000) / Lambda(i). Example: RSI 130 and RSE 40 give 0.17, and one flagged layer
    ''' with Dicke 240 and Lambda 0.8 adds 0.3, so R = 0.47 and U = 2.13. It must run after
    ''' Baustoffe_Fuellen so the chosen materials are counted.
    ''' </summary>
    Private Sub U_Wert_Fuellen(ByVal WB_Verzeichnis As String)
        ' The reader is created before the Try, so anything its construction throws reaches the
        ' Catch in MakeDoc1 instead of the one below.
        Dim VB_Datei_Einstellungen As New Waermebrueckenkatalog.IniReader(My.Application.Info.DirectoryPath & "\Daten\DIN\" & WB_Verzeichnis & "\BauteilDaten.dat")
        Dim VB_Widerstand_1 As Single
        Dim VB_Widerstand_2 As Single
        Dim i As Single

        Try
            ' The resistances are read as text, with 0 as the default, and converted with the
            ' current culture. A value that is not a number throws, which leaves U1 and U2 (or
            ' only U2, if the second section fails) as the previous sheet set them.
            VB_Widerstand_1 = (System.Convert.ToSingle(VB_Datei_Einstellungen.ReadString("UWert-1", "UWert-RSI", 0)) + System.Convert.ToSingle(VB_Datei_Einstellungen.ReadString("UWert-1", "UWert-RSE", 0))) / 1000
            ' A sum of surface resistances that is not positive marks the section as absent: U
            ' becomes 0 and is not printed.
            If VB_Widerstand_1 > 0 Then
                'Lese den Wert von den Positionen 1-8 ein.
                For i = 1 To 8
                    ' Only the exact flag "1" includes a layer; any other value or a missing key
                    ' leaves the slot out.
                    If VB_Datei_Einstellungen.ReadString("UWert-1", "UWert-Wert-" & i, 0) = "1" Then
                        ' Single division does not throw: a zero Lambda with a non-zero thickness
                        ' makes the sum infinite, and U then comes out as 0.
                        VB_Widerstand_1 = VB_Widerstand_1 + (VB_Bauteil_Dicke(i) / 1000) / VB_Bauteil_Lambda(i)
                    End If
                Next i
                ' FormatNumber rounds to two decimals as text, and assigning that to the Single
                ' field converts it back, so the stored U is already rounded; 1 / 0.47 is stored
                ' as 2.13.
                VB_UWert_1 = FormatNumber(1 / VB_Widerstand_1, 2)

            Else
                ' This zero is what MakeDoc1 tests to hide the U1 line.
                VB_UWert_1 = 0
            End If

            ' U2 repeats the same steps with section UWert-2, over the same eight base slots and
            ' their current values.
            VB_Widerstand_2 = (System.Convert.ToSingle(VB_Datei_Einstellungen.ReadString("UWert-2", "UWert-RSI", 0)) + System.Convert.ToSingle(VB_Datei_Einstellungen.ReadString("UWert-2", "UWert-RSE", 0))) / 1000
            If VB_Widerstand_2 > 0 Then
                'Lese den Wert von den Positionen 1-8 ein.
                For i = 1 To 8
                    If VB_Datei_Einstellungen.ReadString("UWert-2", "UWert-Wert-" & i, 0) = "1" Then
                        VB_Widerstand_2 = VB_Widerstand_2 + (VB_Bauteil_Dicke(i) / 1000) / VB_Bauteil_Lambda(i)
                    End If
                Next i
                VB_UWert_2 = FormatNumber(1 / VB_Widerstand_2, 2)
            Else
                VB_UWert_2 = 0
            End If
        Catch ex As Exception
            ' Bauteildaten fehlen bzw. können nicht ausgelesen werden
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the proof type and builds the text lines of the proof box for one combination of
    ''' option rows. The four selections form a key such as "2-1-1-1", which picks the Art-,
    ''' Wert-Variable-, Text1- or Text3- entries in section Phi. Types 0 to 7 and 9 are handled. For
    ''' any other Art value no field is assigned, so VB_WB_Typ and the six texts keep the previous
    ''' sheet's content.
    ''' </summary>
    Private Sub Phi_Fuellen(ByVal WB_Verzeichnis As String, ByVal Auswahl_1 As Single, ByVal Auswahl_2 As Single, ByVal Auswahl_3 As Single, ByVal Auswahl_4 As Single)
        Dim VB_Auswahl_1 As Single
        Dim VB_Auswahl_2 As Single
        Dim VB_Auswahl_3 As Single
        Dim VB_Auswahl_4 As Single
        Dim VB_WB_Kennung As String

        Dim VB_Datei_Einstellungen As Waermebrueckenkatalog.IniReader
        Dim VB_WB_Art As Single

        Try
            ' Unlike U_Wert_Fuellen, the reader is created inside the Try, so a failure here is
            ' swallowed and the proof fields stay unchanged.
            VB_Datei_Einstellungen = New Waermebrueckenkatalog.IniReader(My.Application.Info.DirectoryPath & "\Daten\DIN\" & WB_Verzeichnis & "\BauteilDaten.dat")

            ' A selection of 0 is treated as 1, so each position of the key is at least 1.
            VB_Auswahl_1 = Auswahl_1
            If VB_Auswahl_1 = 0 Then VB_Auswahl_1 = 1
            VB_Auswahl_2 = Auswahl_2
            If VB_Auswahl_2 = 0 Then VB_Auswahl_2 = 1
            VB_Auswahl_3 = Auswahl_3
            If VB_Auswahl_3 = 0 Then VB_Auswahl_3 = 1
            VB_Auswahl_4 = Auswahl_4
            If VB_Auswahl_4 = 0 Then VB_Auswahl_4 = 1

            ' Whole Single values concatenate without decimals, so selections 2, 1, 1, 1 give the
            ' key "2-1-1-1".
            VB_WB_Kennung = VB_Auswahl_1 & "-" & VB_Auswahl_2 & "-" & VB_Auswahl_3 & "-" & VB_Auswahl_4
            ' A missing Art entry reads as 0, which selects the case where no proof is possible.
            VB_WB_Art = VB_Datei_Einstellungen.ReadSingle("Phi", "Art-" & VB_WB_Kennung, "0")

            ' Each case sets VB_WB_Typ and all six text fields, so a handled type fully replaces
            ' the previous sheet's box.
            Select Case VB_WB_Art
                Case 0
                    VB_WB_Typ = VB_WB_Art
                    VB_WB_Typ_Text_1 = "Nachweis der Gleichwertigkeit über:"
                    VB_WB_Typ_Text_2 = "Keine Nachweisführung möglich."
                    VB_WB_Typ_Text_3 = ""
                    VB_WB_Typ_Text_4 = ""
                    VB_WB_Typ_Text_5 = ""
                    VB_WB_Typ_Text_6 = ""
                Case 1
                    VB_WB_Typ = VB_WB_Art
                    VB_WB_Typ_Text_1 = "Nachweis der Gleichwertigkeit:"
                    VB_WB_Typ_Text_2 = "Über den Wärmedurchlaßwiderstand"
                    VB_WB_Typ_Text_3 = "Wärmebrückenverlustkoeffizient nach DIN EN ISO 10211-2"
                    ' The printed coefficient is this combination's Wert-Variable entry minus the
                    ' Wert-Variable-0-0-0-0 reference, divided by 1000. Example: 150 and 50 give
                    ' 0.1, formatted with the regional default number of decimals and followed by
                    ' W/(mK).
                    VB_WB_Typ_Text_4 = FormatNumber((VB_Datei_Einstellungen.ReadSingle("Phi", "Wert-Variable-" & VB_WB_Kennung, "0") - VB_Datei_Einstellungen.ReadSingle("Phi", "Wert-Variable-0-0-0-0", "0")) / 1000, ) & " W/(mK)"
                    ' Type 1 takes its explanation line from a Text3- key. Types 2, 5, 6, 7 and 9
                    ' use Text1- instead.
                    VB_WB_Typ_Text_5 = VB_Datei_Einstellungen.ReadString("Phi", "Text3-" & VB_WB_Kennung, "")
                    VB_WB_Typ_Text_6 = ""
                Case 2
                    VB_WB_Typ = VB_WB_Art
                    VB_WB_Typ_Text_1 = "Nachweis der Gleichwertigkeit über:"
                    VB_WB_Typ_Text_2 = "Gleiche Detailausbildung wie DIN 4108 Bbl. 2"
                    VB_WB_Typ_Text_3 = "Wärmebrückenverlustkoeffizient nach DIN EN ISO 10211"
                    VB_WB_Typ_Text_4 = FormatNumber((VB_Datei_Einstellungen.ReadSingle("Phi", "Wert-Variable-" & VB_WB_Kennung, "0") - VB_Datei_Einstellungen.ReadSingle("Phi", "Wert-Variable-0-0-0-0", "0")) / 1000, ) & " W/(mK)"
                    VB_WB_Typ_Text_5 = VB_Datei_Einstellungen.ReadString("Phi", "Text1-" & VB_WB_Kennung, "")
                    VB_WB_Typ_Text_6 = ""
                ' Type 3 compares a required value with the computed one instead of showing one
                ' coefficient with an explanation.
                Case 3
                    VB_WB_Typ = VB_WB_Art
                    VB_WB_Typ_Text_1 = "Nachweis der Gleichwertigkeit über:"
                    VB_WB_Typ_Text_2 = "Wärmebrückenverlustkoeffizient nach DIN 4108 Bbl. 2 bzw. DIN EN ISO 10211"
                    VB_WB_Typ_Text_3 = "Erforderlicher Wärmebrückenverlustkoeffizient"
                    ' The required value comes from Vorgabe_Phi in section Allgemein, scaled by
                    ' 1000 like the other values. The computed difference goes into the sixth
                    ' text, so type 3 is the only type that fills all six lines.
                    VB_WB_Typ_Text_4 = FormatNumber(VB_Datei_Einstellungen.ReadSingle("Allgemein", "Vorgabe_Phi", "0") / 1000, ) & " W/(mK)"
                    VB_WB_Typ_Text_5 = "Vorhandener Wärmebrückenverlustkoeffizient"
                    VB_WB_Typ_Text_6 = FormatNumber((VB_Datei_Einstellungen.ReadSingle("Phi", "Wert-Variable-" & VB_WB_Kennung, "0") - VB_Datei_Einstellungen.ReadSingle("Phi", "Wert-Variable-0-0-0-0", "0")) / 1000, ) & " W/(mK)"
                ' Type 4 sets only a heading, but MakeDoc1 draws no text at all for this type.
                Case 4
                    VB_WB_Typ = VB_WB_Art
                    VB_WB_Typ_Text_1 = "Nachweis der Gleichwertigkeit über:"
                    VB_WB_Typ_Text_2 = ""
                    VB_WB_Typ_Text_3 = ""
                    VB_WB_Typ_Text_4 = ""
                    VB_WB_Typ_Text_5 = ""
                    VB_WB_Typ_Text_6 = ""
                Case 5
                    VB_WB_Typ = VB_WB_Art
                    VB_WB_Typ_Text_1 = "Nachweis der Gleichwertigkeit über:"
                    VB_WB_Typ_Text_2 = "Gleiche Detailausbildung wie DIN 4108 Bbl. 2"
                    VB_WB_Typ_Text_3 = "Wärmebrückenverlustkoeffizient"
                    VB_WB_Typ_Text_4 = FormatNumber((VB_Datei_Einstellungen.ReadSingle("Phi", "Wert-Variable-" & VB_WB_Kennung, "0") - VB_Datei_Einstellungen.ReadSingle("Phi", "Wert-Variable-0-0-0-0", "0")) / 1000, ) & " W/(mK)"
                    VB_WB_Typ_Text_5 = VB_Datei_Einstellungen.ReadString("Phi", "Text1-" & VB_WB_Kennung, "")
                    VB_WB_Typ_Text_6 = ""
                Case 6
                    VB_WB_Typ = VB_WB_Art
                    VB_WB_Typ_Text_1 = "Nachweis der Gleichwertigkeit über:"
                    VB_WB_Typ_Text_2 = "Bagatellregelung: Nachweis der Gleichwertigkeit entfällt"
                    VB_WB_Typ_Text_3 = "Wärmebrückenverlustkoeffizient"
                    VB_WB_Typ_Text_4 = FormatNumber((VB_Datei_Einstellungen.ReadSingle("Phi", "Wert-Variable-" & VB_WB_Kennung, "0") - VB_Datei_Einstellungen.ReadSingle("Phi", "Wert-Variable-0-0-0-0", "0")) / 1000, ) & " W/(mK)"
                    VB_WB_Typ_Text_5 = VB_Datei_Einstellungen.ReadString("Phi", "Text1-" & VB_WB_Kennung, "")
                    VB_WB_Typ_Text_6 = ""
                Case 7
                    VB_WB_Typ = VB_WB_Art
                    VB_WB_Typ_Text_1 = "Nachweis der Gleichwertigkeit über:"
                    VB_WB_Typ_Text_2 = "Detail nicht im DIN 4108 Beiblatt 2 enthalten"
                    VB_WB_Typ_Text_3 = "Wärmebrückenverlustkoeffizient"
                    VB_WB_Typ_Text_4 = FormatNumber((VB_Datei_Einstellungen.ReadSingle("Phi", "Wert-Variable-" & VB_WB_Kennung, "0") - VB_Datei_Einstellungen.ReadSingle("Phi", "Wert-Variable-0-0-0-0", "0")) / 1000, ) & " W/(mK)"
                    VB_WB_Typ_Text_5 = VB_Datei_Einstellungen.ReadString("Phi", "Text1-" & VB_WB_Kennung, "")
                    VB_WB_Typ_Text_6 = ""
                ' Type 8 has no case and, like any other unlisted value, leaves all proof fields
                ' untouched.
                Case 9
                    VB_WB_Typ = VB_WB_Art
                    VB_WB_Typ_Text_1 = "Nachweis der Gleichwertigkeit über:"
                    VB_WB_Typ_Text_2 = "Keine Gleichwertigkeit zu DIN 4108 Bbl. 2"
                    VB_WB_Typ_Text_3 = "Wärmebrückenverlustkoeffizient nach DIN EN ISO 10211-2"
                    VB_WB_Typ_Text_4 = FormatNumber((VB_Datei_Einstellungen.ReadSingle("Phi", "Wert-Variable-" & VB_WB_Kennung, "0") - VB_Datei_Einstellungen.ReadSingle("Phi", "Wert-Variable-0-0-0-0", "0")) / 1000, ) & " W/(mK)"
                    VB_WB_Typ_Text_5 = VB_Datei_Einstellungen.ReadString("Phi", "Text1-" & VB_WB_Kennung, "")
                    VB_WB_Typ_Text_6 = ""
            End Select
        Catch ex As Exception
            ' Bauteildaten fehlen bzw. können nicht ausgelesen werden
        End Try
    End Sub

    ''' <summary>
    ''' Sets the caption from the resources and hands the report building to Timer1, so the work
    ''' runs from the message loop after Load has returned.
    ''' </summary>
    Private Sub Form_Ausdruck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.Form_Ausdruck

        Timer1.Start()

    End Sub

    ''' <summary>
    ''' Runs once and builds the whole report: it packs the print list from VB_Bauteil_WB, asks
    ''' MakeDoc1 for the summary page and one sheet per listed bridge, then generates
    ''' C1PrintDocument1. MakeDoc1 handles its own errors, so a failed sheet does not stop the later
    ''' pages.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Stopping the timer first keeps the report from being built again on the next
            ' interval.
            Timer1.Stop()

            Dim i As Single
            Dim j As Single
            Dim k As Single
            Dim z As Integer

            ' Clears entries 1 to 100 so a rerun leaves no stale bridges. WB_Nummer is not
            ' cleared, but entries with an empty ID are skipped below anyway.
            For i = 1 To 100
                WB_Druck(i).Bezeichnung = ""
                WB_Druck(i).ID = ""
                WB_Druck(i).Laenge = 0
                WB_Druck(i).Auswahl1 = 0
                WB_Druck(i).Auswahl2 = 0
                WB_Druck(i).Auswahl3 = 0
                WB_Druck(i).Auswahl4 = 0
            Next

            'Wärmebrückennummern aufnehmen
            i = 1
            ' Packs the bridges into consecutive entries from 1 upwards. Example: bridges at
            ' positions 3 and 7 become entries 1 and 2 with WB_Nummer 3 and 7, so the printed
            ' sheet number stays the position in VB_Bauteil_WB.
            For j = 1 To 100
                ' Entries with no ID or with ID "Manuell" are left out of the list. The ID is
                ' later passed on as the catalogue folder name.
                If VB_Bauteil_WB(j).ID <> "" And VB_Bauteil_WB(j).ID <> "Manuell" Then
                    WB_Druck(i).Bezeichnung = VB_Bauteil_WB(j).Bezeichnung
                    ' WB_Nummer keeps the original position j; it becomes the sheet title number
                    ' and the outline label.
                    WB_Druck(i).WB_Nummer = j
                    WB_Druck(i).ID = VB_Bauteil_WB(j).ID
                    WB_Druck(i).Laenge = VB_Bauteil_WB(j).Laenge
                    WB_Druck(i).Auswahl1 = VB_Bauteil_WB(j).Auswahl1
                    WB_Druck(i).Auswahl2 = VB_Bauteil_WB(j).Auswahl2
                    WB_Druck(i).Auswahl3 = VB_Bauteil_WB(j).Auswahl3
                    WB_Druck(i).Auswahl4 = VB_Bauteil_WB(j).Auswahl4
                    ' i advances only for copied bridges, which keeps the list free of gaps.
                    i = i + 1
                End If
            Next

            'Wärmebrückenblätter erstellen via MakeDoc
            z = 1
            ' k runs from 0 so that the summary page comes first, before any bridge sheet.
            For k = 0 To 100
                ' k = 0 always produces the summary page. After the last packed bridge, the empty
                ' entries are skipped.
                If WB_Druck(k).ID <> "" Or k = 0 Then
                    ' z is the printed page number and k selects the summary (0) or a sheet. Each
                    ' Auswahl is raised by 1 to match the option rows, which start at 1.
                    MakeDoc1(C1PrintDocument1, z, k, WB_Druck(k).WB_Nummer, WB_Druck(k).Bezeichnung, WB_Druck(k).Laenge, WB_Druck(k).ID, WB_Druck(k).Auswahl1 + 1, WB_Druck(k).Auswahl2 + 1, WB_Druck(k).Auswahl3 + 1, WB_Druck(k).Auswahl4 + 1)

                    ' z grows for every requested page, so the summary is page 1 and the n-th
                    ' bridge sheet is page n + 1, even when an earlier sheet fails and is left
                    ' out.
                    z = z + 1
                End If
            Next

            ' Generate lays out every page added above and is called once, after the last MakeDoc1
            ' call.
            C1PrintDocument1.Generate()

            ' The cursor goes back to normal only after Generate, so the wait cursor covers the
            ' whole build.
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' hier wird nichts getan
        End Try
    End Sub

    ''' <summary>
    ''' Draws one page into doc: the summary table when NR is 0, otherwise the data sheet of one
    ''' bridge from the catalogue folder WB_Verzeichnis. Positions are written in millimetres on an
    ''' A4 page and scaled by Spalte and Zeile. The page is a single RenderGraphics that is added to
    ''' the body and the outline only at the end, so an exception shows a message and drops just
    ''' this page.
    ''' </summary>
    Private Sub MakeDoc1(ByVal doc As C1.C1Preview.C1PrintDocument, ByVal Seitennummer As Integer, ByVal NR As String, ByVal WB_Nummer As Single, ByVal Bezeichnung As String, ByVal Laenge As String, ByVal WB_Verzeichnis As String, ByVal Auswahl_1 As Single, ByVal Auswahl_2 As Single, ByVal Auswahl_3 As Single, ByVal Auswahl_4 As Single)
        ' Row counter of the summary table. It is local, so it starts at 0 on every call.
        Dim Zeilen_Nr As Single

        Try
            Dim Line As Single
            Dim Spalte As Single
            Dim Zeile As Single

            ' Create a page layout and change some of it's properties
            Dim pl As New C1.C1Preview.PageLayout
            ' The same A4 layout with a 20 mm left, 5 mm right and 10 mm top and bottom margin is
            ' built again on every call.
            pl.PageSettings = New C1.C1Preview.C1PageSettings
            pl.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
            pl.PageSettings.LeftMargin = "20mm"
            pl.PageSettings.RightMargin = "5mm"
            pl.PageSettings.TopMargin = "10mm"
            pl.PageSettings.BottomMargin = "10mm"
            ' Assign the layout to the document's layouts collection with some IDs
            doc.PageLayouts.FirstPage = pl
            doc.PageLayouts.EvenPages = pl
            doc.PageLayouts.OddPages = pl

            ' A4 is 210 × 297 mm, or 8.27 × 11.69 inches, so these factors turn millimetres into
            ' hundredths of an inch, about 3.94 per mm. Example: x = 20 mm becomes 78.8.
            Spalte = 827 / 210
            Zeile = 1169 / 297

            ' The G fonts serve the header and data sheet texts: FontG8 the material legend,
            ' FontG3 the small notes, and FontG9 the fifth line of the proof box.
            Dim FontG1 As New System.Drawing.Font("Arial", 11, FontStyle.Bold)
            Dim FontG2 As New System.Drawing.Font("Arial", 11, FontStyle.Regular)
            Dim FontG3 As New System.Drawing.Font("Arial", 6, FontStyle.Regular)
            Dim FontG4 As New System.Drawing.Font("Arial", 13, FontStyle.Bold)
            Dim FontG5 As New System.Drawing.Font("Arial Black", 13, FontStyle.Underline)
            Dim FontG6 As New System.Drawing.Font("Arial", 9, FontStyle.Regular)
            Dim FontG8 As New System.Drawing.Font("Arial", 8, FontStyle.Regular)
            Dim FontG9 As New System.Drawing.Font("Arial", 8, FontStyle.Regular)
            Dim FontG10 As New System.Drawing.Font("Arial Black", 8, FontStyle.Underline)
            Dim Font4 As New System.Drawing.Font("Arial", 10, FontStyle.Regular)
            Dim Font5 As New System.Drawing.Font("Arial Black", 10, FontStyle.Underline)
            Dim Font6 As New System.Drawing.Font("Arial", 12, FontStyle.Regular)
            Dim Font7 As New System.Drawing.Font("Arial Black", 12, FontStyle.Underline)
            Dim Font8 As New System.Drawing.Font("Arial", 14, FontStyle.Regular)
            Dim Font9 As New System.Drawing.Font("Arial Black", 14, FontStyle.Underline)
            Dim Font1 As New System.Drawing.Font("Arial", 8, FontStyle.Regular)

            Dim VB_Text_Projekt As String = "Projekt:"
            Dim VB_Text_Laenge As String
            ' The project name, program label, office line, area and licensee all come from the
            ' shared VB_Allgemein record.
            Dim VB_Projektname As String = VB_Allgemein.Projektname
            Dim VB_Text_Seite As String
            Dim VB_Buerozeile As String
            Dim VB_Text_Datum As String = "Datum:"
            ' The date printed is today's date in the regional short format.
            Dim VB_Datum As String = FormatDateTime(Now, DateFormat.ShortDate)
            Dim VB_Programmlabel As String = VB_Allgemein.ProgrammLabel
            Dim VB_Text_Bauteil As String = "Bauteil: " & Bezeichnung
            VB_Text_Laenge = "Bauteillänge: " & Laenge & " m"
            VB_Text_Seite = "Seite " & Seitennummer
            VB_Buerozeile = VB_Allgemein.Buerozeile

            ' NR arrives as text. Select Case converts it to compare with numbers, so "0" selects
            ' the summary and any positive number selects a data sheet.
            Select Case NR
                Case 0
                    Dim g As C1.C1Preview.RenderGraphics
                    g = New C1.C1Preview.RenderGraphics()
                    Dim VB_Text_Zusammenstellung As String = "Wärmebrückenaufstellung:"

                    ' The header band is 180 mm wide and 16 mm high, starting at 20 mm and 7 mm,
                    ' the same as on the data sheets.
                    g.Graphics.FillRectangle(New System.Drawing.SolidBrush(Color.WhiteSmoke), 20 * Spalte, 7 * Zeile, 180 * Spalte, 16 * Zeile)
                    g.Graphics.DrawRectangle(New System.Drawing.Pen(System.Drawing.Color.Black, 1), 20 * Spalte, 7 * Zeile, 180 * Spalte, 16 * Zeile)

                    g.Graphics.DrawString(VB_Text_Projekt, FontG1, New System.Drawing.SolidBrush(Color.Black), 25 * Spalte, 8 * Zeile)
                    g.Graphics.DrawString(VB_Projektname, FontG2, New System.Drawing.SolidBrush(Color.Black), 45 * Spalte, 8 * Zeile)
                    g.Graphics.DrawString(VB_Text_Datum, FontG1, New System.Drawing.SolidBrush(Color.Black), 160 * Spalte, 8 * Zeile)
                    g.Graphics.DrawString(VB_Datum, FontG2, New System.Drawing.SolidBrush(Color.Black), 178 * Spalte, 8 * Zeile)
                    ' 110 mm is the middle of the 20–200 mm band, so subtracting half the measured
                    ' width centres the label.
                    g.Graphics.DrawString(VB_Programmlabel, FontG1, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Programmlabel, FontG1).Width * 0.5, 12.666 * Zeile)


                    g.Graphics.DrawString(VB_Text_Zusammenstellung, FontG5, New System.Drawing.SolidBrush(Color.Black), 20 * Spalte, 26 * Zeile)


                    ' Columns: names are left-aligned at 25 mm, the length is right-aligned at 135
                    ' mm, Psi at 160 mm and length times Psi at 185 mm. The last column has no
                    ' heading.
                    g.Graphics.DrawString("Bezeichnung", Font1, New System.Drawing.SolidBrush(Color.Black), 25 * Spalte, 35 * Zeile)
                    ' Right alignment subtracts the measured width of the same text from the
                    ' column's right edge.
                    g.Graphics.DrawString("Länge [m]", Font1, New System.Drawing.SolidBrush(Color.Black), 135 * Spalte - g.Graphics.MeasureString("Länge [m]", Font1).Width, 35 * Zeile)
                    g.Graphics.DrawString("Psi [W/(mK)]", Font1, New System.Drawing.SolidBrush(Color.Black), 160 * Spalte - g.Graphics.MeasureString("Psi [W/(mK)]", Font1).Width, 35 * Zeile)
                    g.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 1), 25 * Spalte, CInt(39 * Zeile), 190 * Spalte, CInt(39 * Zeile))

                    ' Unlike the print list, this table includes every position with any ID,
                    ' "Manuell" entries too.
                    For Line = 1 To 100
                        ' An empty ID marks an unused position, which takes no row.
                        If VB_Bauteil_WB(Line).ID <> "" Then
                            Zeilen_Nr = Zeilen_Nr + 1
                            ' Row n is drawn at (36 + 4n) mm, so the first row sits at 40 mm, 1 mm
                            ' below the rule at 39 mm, and the third at 48 mm.
                            g.Graphics.DrawString(VB_Bauteil_WB(Line).Bezeichnung, Font1, New System.Drawing.SolidBrush(Color.Black), 25 * Spalte, (36 + Zeilen_Nr * 4) * Zeile)
                            g.Graphics.DrawString(FormatNumber(VB_Bauteil_WB(Line).Laenge, 2), Font1, New System.Drawing.SolidBrush(Color.Black), 135 * Spalte - g.Graphics.MeasureString(FormatNumber(VB_Bauteil_WB(Line).Laenge, 2, , , ), Font1).Width, (36 + Zeilen_Nr * 4) * Zeile)
                            g.Graphics.DrawString(FormatNumber(VB_Bauteil_WB(Line).Phi, 3), Font1, New System.Drawing.SolidBrush(Color.Black), 160 * Spalte - g.Graphics.MeasureString(FormatNumber(VB_Bauteil_WB(Line).Phi, 3, , , ), Font1).Width, (36 + Zeilen_Nr * 4) * Zeile)
                            ' The last column is length times Psi with three decimals, e.g. 2.5 m
                            ' × 0.12 W/(mK) gives 0.300.
                            g.Graphics.DrawString(FormatNumber(VB_Bauteil_WB(Line).Laenge * VB_Bauteil_WB(Line).Phi, 3), Font1, New System.Drawing.SolidBrush(Color.Black), 185 * Spalte - g.Graphics.MeasureString(FormatNumber(VB_Bauteil_WB(Line).Laenge * VB_Bauteil_WB(Line).Phi, 3, , , ), Font1).Width, (36 + Zeilen_Nr * 4) * Zeile)
                        End If
                    Next

                    ' One extra step places the closing rule 4 mm below the last row; with no rows
                    ' it lies at 40 mm.
                    Zeilen_Nr = Zeilen_Nr + 1
                    g.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 1), 25 * Spalte, CInt((36 + Zeilen_Nr * 4) * Zeile), 190 * Spalte, CInt((36 + Zeilen_Nr * 4) * Zeile))

                    ' The area and surcharge lines appear only for a positive area, which also
                    ' keeps the division below from dividing by 0.
                    If VB_Allgemein.Flaeche > 0 Then
                        Zeilen_Nr = Zeilen_Nr + 1
                        ' These lines use 35 instead of 36 as the base, so each sits 1 mm higher
                        ' than a table row with the same counter.
                        g.Graphics.DrawString("Umfassungsfläche:", Font1, New System.Drawing.SolidBrush(Color.Black), 100 * Spalte, (35 + Zeilen_Nr * 4) * Zeile)
                        g.Graphics.DrawString(FormatNumber(VB_Allgemein.Flaeche, 2), Font1, New System.Drawing.SolidBrush(Color.Black), 160 * Spalte - g.Graphics.MeasureString(FormatNumber(VB_Allgemein.Flaeche, 2, , , ), Font1).Width, (35 + Zeilen_Nr * 4) * Zeile)
                        g.Graphics.DrawString("m²", Font1, New System.Drawing.SolidBrush(Color.Black), 170 * Spalte, (35 + Zeilen_Nr * 4) * Zeile)

                        Zeilen_Nr = Zeilen_Nr + 1
                        g.Graphics.DrawString("Wärmebrückenzuschlag:", Font1, New System.Drawing.SolidBrush(Color.Black), 100 * Spalte, (35 + Zeilen_Nr * 4) * Zeile)
                        ' The surcharge is VB_UWB_Wert divided by the area, shown with four
                        ' decimals; 12.5 over 250 m² gives 0.0500.
                        g.Graphics.DrawString(FormatNumber(VB_UWB_Wert / VB_Allgemein.Flaeche, 4), Font1, New System.Drawing.SolidBrush(Color.Black), 160 * Spalte - g.Graphics.MeasureString(FormatNumber(VB_UWB_Wert / VB_Allgemein.Flaeche, 4, , , ), Font1).Width, (35 + Zeilen_Nr * 4) * Zeile)
                        g.Graphics.DrawString("W/(m²K)", Font1, New System.Drawing.SolidBrush(Color.Black), 170 * Spalte, (35 + Zeilen_Nr * 4) * Zeile)

                    End If
                    ' The footer rule at 270 mm matches the data sheets. The summary has no page
                    ' number, unlike the data sheets.
                    g.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 1), 20 * Spalte, 270 * Zeile, 200 * Spalte, 270 * Zeile)

                    ' The office line is centred on 110 mm just below the rule.
                    g.Graphics.DrawString(VB_Buerozeile, FontG2, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Buerozeile, FontG2).Width * 0.5, 272 * Zeile)

                    ' Adding it to Outlines links the entry Zusammenstellung to this page in the
                    ' preview.
                    doc.Body.Children.Add(g)
                    doc.Outlines.Add("Zusammenstellung", g)

                ' Case Is > 0 handles every positive NR. A negative value would match neither case
                ' and add no page.
                Case Is > 0

                    Dim g As C1.C1Preview.RenderGraphics
                    g = New C1.C1Preview.RenderGraphics()


                    ' The bridge's folder holds Bild-1.gif to Bild-3.gif, BauteilDaten.dat and
                    ' BauteilDaten.rtf.
                    Dim VB_Detail_Pfad As String = My.Application.Info.DirectoryPath & "\Daten\DIN\" & WB_Verzeichnis
                    ' This is the same data file the helpers open separately; here only the
                    ' component names in section Allgemein are read.
                    Dim VB_Einstellungen As New Waermebrueckenkatalog.IniReader(My.Application.Info.DirectoryPath & "\Daten\DIN\" & WB_Verzeichnis & "\BauteilDaten.dat")
                    Dim VB_Variable_WB_Nummer As String
                    Dim VB_Variable_WB_Bauteil_1 As String
                    Dim VB_Variable_WB_Bauteil_2 As String
                    Dim VB_Variable_WB_Bauteil_3 As String
                    Dim VB_Variable_WB_Bauteil_4 As String
                    Dim VB_Variable_WB_Beschreibung As String
                    Dim VB_Variable_WB_Beschreibung_2 As String
                    Dim VB_Variable_WB_Beschreibung_3 As String
                    Dim VB_Variable_WB_Beschreibung_4 As String
                    Dim VB_Variable_WB_Beschreibung_5 As String
                    Dim VB_Variable_WB_Beschreibung_6 As String

                    ' The sheet number is the bridge's position in VB_Bauteil_WB, not its page
                    ' number.
                    VB_Variable_WB_Nummer = "Wärmebrückenkatalog Datenblatt Nr.: " & WB_Nummer
                    VB_Variable_WB_Bauteil_1 = VB_Einstellungen.ReadString("Allgemein", "Bauteilname-1", "")
                    VB_Variable_WB_Bauteil_2 = VB_Einstellungen.ReadString("Allgemein", "Bauteilname-2", "")
                    VB_Variable_WB_Bauteil_3 = VB_Einstellungen.ReadString("Allgemein", "Bauteilname-3", "")
                    VB_Variable_WB_Bauteil_4 = VB_Einstellungen.ReadString("Allgemein", "Bauteilname-4", "")

                    ' Used only to turn the RTF file into plain text. It is never shown. LoadFile
                    ' throws if the file is missing, which drops the sheet with a message.
                    Dim RichTextBox1 As New System.Windows.Forms.RichTextBox
                    RichTextBox1.LoadFile(My.Application.Info.DirectoryPath & "\Daten\DIN\" & WB_Verzeichnis & "\BauteilDaten.rtf")

                    ' Order matters: Baustoffe_Laden resets the base table from the file,
                    ' Baustoffe_Fuellen then puts in the chosen option rows, and Phi_Fuellen sets
                    ' the proof type and texts for the same selections.
                    Call Baustoffe_Laden(WB_Verzeichnis)
                    Call Baustoffe_Fuellen(WB_Verzeichnis, Auswahl_1, Auswahl_2, Auswahl_3, Auswahl_4)
                    Call Phi_Fuellen(WB_Verzeichnis, Auswahl_1, Auswahl_2, Auswahl_3, Auswahl_4)

                    ' Copies of the shared proof fields, taken right after Phi_Fuellen so the
                    ' drawing below uses this sheet's texts.
                    VB_Variable_WB_Beschreibung = VB_WB_Typ_Text_1
                    VB_Variable_WB_Beschreibung_2 = VB_WB_Typ_Text_2
                    VB_Variable_WB_Beschreibung_3 = VB_WB_Typ_Text_3
                    VB_Variable_WB_Beschreibung_4 = VB_WB_Typ_Text_4
                    VB_Variable_WB_Beschreibung_5 = VB_WB_Typ_Text_5
                    VB_Variable_WB_Beschreibung_6 = VB_WB_Typ_Text_6

                    Dim VB_Name_var As String
                    Dim VB_Name_var_1 As String
                    Dim VB_Name_var_2 As String
                    Dim VB_Name_var_3 As String
                    Dim VB_Name_var_4 As String
                    Dim VB_Name_var_5 As String
                    Dim VB_Name_var_6 As String
                    Dim VB_Name_var_7 As String
                    Dim VB_Name_var_8 As String
                    Dim VB_Name_var_9 As String
                    Dim VB_Name_var_10 As String
                    Dim VB_Name_var_11 As String
                    Dim VB_Name_var_12 As String
                    Dim VB_Name_var_13 As String
                    Dim VB_Name_var_14 As String
                    Dim VB_Name_var_15 As String
                    Dim VB_Name_var_16 As String
                    Dim VB_Name_var_17 As String
                    Dim VB_Name_var_18 As String
                    Dim VB_Name_var_19 As String
                    Dim VB_Name_var_20 As String
                    Dim VB_Name_var_21 As String
                    Dim VB_Name_var_22 As String
                    Dim VB_Name_var_23 As String
                    Dim VB_Name_var_24 As String
                    Dim VB_Name_var_25 As String
                    Dim VB_Name_var_26 As String
                    Dim VB_Name_var_27 As String
                    Dim VB_Name_var_28 As String
                    Dim VB_Name_var_29 As String
                    Dim VB_Name_var_30 As String
                    Dim VB_Name_var_31 As String
                    Dim VB_Bauteil_Beschreibung As String

                    VB_Bauteil_Beschreibung = "Bei den Grafiken handelt es sind um Systemgrafiken und " & "nicht um Ausführungszeichnungen. Als Grundlage wurde die " & "DIN 4108 Bbl 2:2006-03 berücksichtigt."

                    ' The RTF's plain text becomes the material description in the middle bottom
                    ' cell. The control is disposed right after, because only the text is needed.
                    Dim VB_Baustoffe_Name As String = RichTextBox1.Text
                    RichTextBox1.Dispose()


                    ' Legend rows 1 to 8 each have a number, a name, Dichte with no decimals and
                    ' Lambda with two. The values are taken after the option rows were put in.
                    VB_Name_var = "1"
                    VB_Name_var_1 = VB_Bauteil_Name(1)
                    ' With 0 decimals the value is rounded and grouped by regional settings;
                    ' 1799.6 prints as 1,800 under an English setting.
                    VB_Name_var_2 = FormatNumber(VB_Bauteil_Dichte(1), 0, , , )
                    VB_Name_var_3 = FormatNumber(VB_Bauteil_Lambda(1), 2, , , )
                    VB_Name_var_4 = "2"
                    VB_Name_var_5 = VB_Bauteil_Name(2)
                    VB_Name_var_6 = FormatNumber(VB_Bauteil_Dichte(2), 0, , , )
                    VB_Name_var_7 = FormatNumber(VB_Bauteil_Lambda(2), 2, , , )
                    VB_Name_var_8 = "3"
                    VB_Name_var_9 = VB_Bauteil_Name(3)
                    VB_Name_var_10 = FormatNumber(VB_Bauteil_Dichte(3), 0, , , )
                    VB_Name_var_11 = FormatNumber(VB_Bauteil_Lambda(3), 2, , , )
                    VB_Name_var_12 = "4"
                    VB_Name_var_13 = VB_Bauteil_Name(4)
                    VB_Name_var_14 = FormatNumber(VB_Bauteil_Dichte(4), 0, , , )
                    VB_Name_var_15 = FormatNumber(VB_Bauteil_Lambda(4), 2, , , )
                    VB_Name_var_16 = "5"
                    VB_Name_var_17 = VB_Bauteil_Name(5)
                    VB_Name_var_18 = FormatNumber(VB_Bauteil_Dichte(5), 0, , , )
                    VB_Name_var_19 = FormatNumber(VB_Bauteil_Lambda(5), 2, , , )
                    VB_Name_var_20 = "6"
                    VB_Name_var_21 = VB_Bauteil_Name(6)
                    VB_Name_var_22 = FormatNumber(VB_Bauteil_Dichte(6), 0, , , )
                    VB_Name_var_23 = FormatNumber(VB_Bauteil_Lambda(6), 2, , , )
                    VB_Name_var_24 = "7"
                    VB_Name_var_25 = VB_Bauteil_Name(7)
                    VB_Name_var_26 = FormatNumber(VB_Bauteil_Dichte(7), 0, , , )
                    VB_Name_var_27 = FormatNumber(VB_Bauteil_Lambda(7), 2, , , )
                    VB_Name_var_28 = "8"
                    VB_Name_var_29 = VB_Bauteil_Name(8)
                    VB_Name_var_30 = FormatNumber(VB_Bauteil_Dichte(8), 0, , , )
                    VB_Name_var_31 = FormatNumber(VB_Bauteil_Lambda(8), 2, , , )


                    ' U values are computed from the base table as it stands after
                    ' Baustoffe_Fuellen, so chosen option layers count.
                    Call U_Wert_Fuellen(WB_Verzeichnis)

                    ' Both strings are built even when a value is 0, but each is drawn further
                    ' down only when its value is above 0.
                    Dim VB_U_Wert_1 As String = "U1 = " & FormatNumber(VB_UWert_1, 2, , , ) & " W/(m²K)"
                    Dim VB_U_Wert_2 As String = "U2 = " & FormatNumber(VB_UWert_2, 2, , , ) & " W/(m²K)"

                    ' The header band is the same as on the summary page, plus the component name
                    ' and length lines.
                    g.Graphics.FillRectangle(New System.Drawing.SolidBrush(Color.WhiteSmoke), 20 * Spalte, 7 * Zeile, 180 * Spalte, 16 * Zeile)
                    g.Graphics.DrawRectangle(New System.Drawing.Pen(System.Drawing.Color.Black, 1), 20 * Spalte, 7 * Zeile, 180 * Spalte, 16 * Zeile)

                    g.Graphics.DrawString(VB_Text_Projekt, FontG1, New System.Drawing.SolidBrush(Color.Black), 25 * Spalte, 8 * Zeile)
                    g.Graphics.DrawString(VB_Projektname, FontG2, New System.Drawing.SolidBrush(Color.Black), 45 * Spalte, 8 * Zeile)

                    g.Graphics.DrawString(VB_Text_Datum, FontG1, New System.Drawing.SolidBrush(Color.Black), 160 * Spalte, 8 * Zeile)
                    g.Graphics.DrawString(VB_Datum, FontG2, New System.Drawing.SolidBrush(Color.Black), 178 * Spalte, 8 * Zeile)
                    g.Graphics.DrawString(VB_Programmlabel, FontG1, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Programmlabel, FontG1).Width * 0.5, 12.666 * Zeile)

                    ' The component name sits on the left and the length on the right of the lower
                    ' header row, both at 17.333 mm.
                    g.Graphics.DrawString(VB_Text_Bauteil, FontG1, New System.Drawing.SolidBrush(Color.Black), 25 * Spalte, 17.333 * Zeile)

                    g.Graphics.DrawString(VB_Variable_WB_Nummer, FontG5, New System.Drawing.SolidBrush(Color.Black), 20 * Spalte, 26 * Zeile)

                    ' The four component names from section Allgemein sit in two columns, at 20
                    ' and 40 mm, on two rows, at 34 and 42 mm.
                    g.Graphics.DrawString(VB_Variable_WB_Bauteil_1, FontG1, New System.Drawing.SolidBrush(Color.Black), 20 * Spalte, 34 * Zeile)
                    g.Graphics.DrawString(VB_Variable_WB_Bauteil_2, FontG1, New System.Drawing.SolidBrush(Color.Black), 40 * Spalte, 34 * Zeile)
                    g.Graphics.DrawString(VB_Variable_WB_Bauteil_3, FontG1, New System.Drawing.SolidBrush(Color.Black), 20 * Spalte, 42 * Zeile)
                    g.Graphics.DrawString(VB_Variable_WB_Bauteil_4, FontG1, New System.Drawing.SolidBrush(Color.Black), 40 * Spalte, 42 * Zeile)

                    g.Graphics.DrawString(VB_Text_Laenge, FontG1, New System.Drawing.SolidBrush(Color.Black), 160 * Spalte, 17.333 * Zeile)


                    'Zeichnungsbilder einfügen
                    Using Bild As System.Drawing.Image = System.Drawing.Image.FromFile(IO.Path.GetFullPath(VB_Detail_Pfad & "\Bild-2.gif"))
                        ' The main drawing fills 80–200 mm by 50–162 mm. Using disposes each image
                        ' after drawing, so the GIF file is not held open.
                        g.Graphics.DrawImage(Bild, 80 * Spalte, 50 * Zeile, 120 * Spalte, 112 * Zeile)
                    End Using
                    g.Graphics.DrawRectangle(New System.Drawing.Pen(System.Drawing.Color.Black, 1), 80 * Spalte, 50 * Zeile, 120 * Spalte, 112 * Zeile)

                    ' Bild-1 fills the lower left cell, 20–80 mm by 162–218 mm. Bild-3 below fills
                    ' the lower right cell, 140–200 mm.
                    Using Bild As System.Drawing.Image = System.Drawing.Image.FromFile(IO.Path.GetFullPath(VB_Detail_Pfad & "\Bild-1.gif"))
                        g.Graphics.DrawImage(Bild, 20 * Spalte, 162 * Zeile, 60 * Spalte, 56 * Zeile)
                    End Using
                    g.Graphics.DrawRectangle(New System.Drawing.Pen(System.Drawing.Color.Black, 1), 20 * Spalte, 162 * Zeile, 60 * Spalte, 56 * Zeile)

                    Using Bild As System.Drawing.Image = System.Drawing.Image.FromFile(IO.Path.GetFullPath(VB_Detail_Pfad & "\Bild-3.gif"))
                        g.Graphics.DrawImage(Bild, 140 * Spalte, 162 * Zeile, 60 * Spalte, 56 * Zeile)
                    End Using
                    g.Graphics.DrawRectangle(New System.Drawing.Pen(System.Drawing.Color.Black, 1), 140 * Spalte, 162 * Zeile, 60 * Spalte, 56 * Zeile)

                    'Baustoffvorlage links oben einfügen
                    g.Graphics.DrawImage(My.Resources.Baustoffe_Vorlage_Gif, 20 * Spalte, 50 * Zeile, 60 * Spalte, 95 * Zeile)
                    ' The material template is drawn 95 mm high but framed 112 mm high, leaving
                    ' 145–162 mm free below it for the U value lines.
                    g.Graphics.DrawRectangle(New System.Drawing.Pen(System.Drawing.Color.Black, 1), 20 * Spalte, 50 * Zeile, 60 * Spalte, 112 * Zeile)

                    ' Text area for the RTF description, 1 mm inside the middle bottom cell, which
                    ' spans 80–140 mm.
                    Dim VB_rect As New System.Drawing.RectangleF(81 * Spalte, 163 * Zeile, 58 * Spalte, 54 * Zeile)
                    ' LineLimit draws only whole lines that fit the rectangle, so text longer than
                    ' its cell is cut at the last full line. The legend cells reuse this format.
                    Dim VB_SF As New System.Drawing.StringFormat(System.Drawing.StringFormatFlags.LineLimit)

                    ' The description uses the 6 pt font and wraps inside VB_rect.
                    g.Graphics.DrawString(VB_Baustoffe_Name, FontG3, New System.Drawing.SolidBrush(Color.Black), VB_rect, VB_SF)
                    g.Graphics.DrawRectangle(New System.Drawing.Pen(System.Drawing.Color.Black, 1), 80 * Spalte, 162 * Zeile, 60 * Spalte, 56 * Zeile)

                    ' U1 and U2 are centred on 50 mm, the middle of the left column, at 146 and
                    ' 154 mm.
                    If VB_UWert_1 > 0 Then
                        g.Graphics.DrawString(VB_U_Wert_1, FontG4, New System.Drawing.SolidBrush(Color.Black), 50 * Spalte - g.Graphics.MeasureString(VB_U_Wert_1, FontG4).Width * 0.5, 146 * Zeile)
                    End If
                    If VB_UWert_2 > 0 Then
                        g.Graphics.DrawString(VB_U_Wert_2, FontG4, New System.Drawing.SolidBrush(Color.Black), 50 * Spalte - g.Graphics.MeasureString(VB_U_Wert_2, FontG4).Width * 0.5, 154 * Zeile)

                    End If

                    'Beschreibung
                    g.Graphics.DrawString(VB_Bauteil_Beschreibung, FontG3, New System.Drawing.SolidBrush(Color.Black), 25 * Spalte, 266 * Zeile)
                    ' Footer: the note at 266 mm, the rule at 270 mm, the office line centred at
                    ' 272 mm and the page number at 185 mm across and 278 mm down.
                    g.Graphics.DrawLine(New System.Drawing.Pen(System.Drawing.Color.Black, 1), 20 * Spalte, 270 * Zeile, 200 * Spalte, 270 * Zeile)

                    g.Graphics.DrawString(VB_Text_Seite, FontG1, New System.Drawing.SolidBrush(Color.Black), 185 * Spalte, 278 * Zeile)
                    g.Graphics.DrawString(VB_Buerozeile, FontG2, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Buerozeile, FontG2).Width * 0.5, 272 * Zeile)


                    ' The logo is drawn only when the licensee name equals this fixed text
                    ' exactly.
                    If VB_Allgemein.Lizenznehmer = "Gallebex Technologie und Forschungsgesellschaft mbH" Then
                        g.Graphics.DrawImage(My.Resources.logo_gallebex, 177 * Spalte, 28 * Zeile, 20 * Spalte, 15 * Zeile)
                    End If

                    ' Legend row 1 sits at 65 mm and each row is 8 mm high. The number is at 21.5
                    ' mm, and the name goes in a 30 mm wide cell at 26 mm.
                    Dim VB_Rectangle_1 As New System.Drawing.RectangleF(CSng(21.5 * Spalte), 65 * Zeile, 5 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_2 As New System.Drawing.RectangleF(CSng(26 * Spalte), 65 * Zeile, 30 * Spalte, 8 * Zeile)
                    ' The left edge of the Dichte cell moves left by half the measured width,
                    ' which centres the text on 62 mm; Lambda is centred on 74 mm the same way.
                    Dim VB_Rectangle_3 As New System.Drawing.RectangleF(CSng(62 * Spalte - g.Graphics.MeasureString(VB_Name_var_2, FontG8).Width * 0.5), 65 * Zeile, 10 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_4 As New System.Drawing.RectangleF(CSng(74 * Spalte - g.Graphics.MeasureString(VB_Name_var_3, FontG8).Width * 0.5), 65 * Zeile, 10 * Spalte, 8 * Zeile)
                    ' All legend cells use VB_SF, so a name too long for its 30 × 8 mm cell keeps
                    ' only the lines that fit fully.
                    g.Graphics.DrawString(VB_Name_var, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_1, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_1, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_2, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_2, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_3, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_3, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_4, VB_SF)

                    ' Rows 2 to 8 repeat the pattern 8 mm lower each, ending with row 8 at 121 mm.
                    Dim VB_Rectangle_5 As New System.Drawing.RectangleF(CSng(21.5 * Spalte), 73 * Zeile, 5 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_6 As New System.Drawing.RectangleF(CSng(26 * Spalte), 73 * Zeile, 30 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_7 As New System.Drawing.RectangleF(CSng(62 * Spalte - g.Graphics.MeasureString(VB_Name_var_6, FontG8).Width * 0.5), 73 * Zeile, 10 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_8 As New System.Drawing.RectangleF(CSng(74 * Spalte - g.Graphics.MeasureString(VB_Name_var_7, FontG8).Width * 0.5), 73 * Zeile, 10 * Spalte, 8 * Zeile)
                    g.Graphics.DrawString(VB_Name_var_4, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_5, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_5, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_6, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_6, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_7, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_7, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_8, VB_SF)

                    Dim VB_Rectangle_9 As New System.Drawing.RectangleF(CSng(21.5 * Spalte), 81 * Zeile, 5 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_10 As New System.Drawing.RectangleF(CSng(26 * Spalte), 81 * Zeile, 30 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_11 As New System.Drawing.RectangleF(CSng(62 * Spalte - g.Graphics.MeasureString(VB_Name_var_10, FontG8).Width * 0.5), 81 * Zeile, 10 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_12 As New System.Drawing.RectangleF(CSng(74 * Spalte - g.Graphics.MeasureString(VB_Name_var_11, FontG8).Width * 0.5), 81 * Zeile, 10 * Spalte, 8 * Zeile)
                    g.Graphics.DrawString(VB_Name_var_8, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_9, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_9, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_10, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_10, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_11, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_11, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_12, VB_SF)


                    Dim VB_Rectangle_13 As New System.Drawing.RectangleF(CSng(21.5 * Spalte), 89 * Zeile, 5 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_14 As New System.Drawing.RectangleF(CSng(26 * Spalte), 89 * Zeile, 30 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_15 As New System.Drawing.RectangleF(CSng(62 * Spalte - g.Graphics.MeasureString(VB_Name_var_14, FontG8).Width * 0.5), 89 * Zeile, 10 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_16 As New System.Drawing.RectangleF(CSng(74 * Spalte - g.Graphics.MeasureString(VB_Name_var_15, FontG8).Width * 0.5), 89 * Zeile, 10 * Spalte, 8 * Zeile)
                    g.Graphics.DrawString(VB_Name_var_12, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_13, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_13, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_14, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_14, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_15, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_15, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_16, VB_SF)

                    Dim VB_Rectangle_17 As New System.Drawing.RectangleF(CSng(21.5 * Spalte), 97 * Zeile, 5 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_18 As New System.Drawing.RectangleF(CSng(26 * Spalte), 97 * Zeile, 30 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_19 As New System.Drawing.RectangleF(CSng(62 * Spalte - g.Graphics.MeasureString(VB_Name_var_18, FontG8).Width * 0.5), 97 * Zeile, 10 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_20 As New System.Drawing.RectangleF(CSng(74 * Spalte - g.Graphics.MeasureString(VB_Name_var_19, FontG8).Width * 0.5), 97 * Zeile, 10 * Spalte, 8 * Zeile)
                    g.Graphics.DrawString(VB_Name_var_16, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_17, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_17, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_18, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_18, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_19, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_19, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_20, VB_SF)

                    Dim VB_Rectangle_21 As New System.Drawing.RectangleF(CSng(21.5 * Spalte), 105 * Zeile, 5 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_22 As New System.Drawing.RectangleF(CSng(26 * Spalte), 105 * Zeile, 30 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_23 As New System.Drawing.RectangleF(CSng(62 * Spalte - g.Graphics.MeasureString(VB_Name_var_22, FontG8).Width * 0.5), 105 * Zeile, 10 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_24 As New System.Drawing.RectangleF(CSng(74 * Spalte - g.Graphics.MeasureString(VB_Name_var_23, FontG8).Width * 0.5), 105 * Zeile, 10 * Spalte, 8 * Zeile)
                    g.Graphics.DrawString(VB_Name_var_20, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_21, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_21, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_22, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_22, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_23, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_23, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_24, VB_SF)

                    Dim VB_Rectangle_25 As New System.Drawing.RectangleF(CSng(21.5 * Spalte), 113 * Zeile, 5 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_26 As New System.Drawing.RectangleF(CSng(26 * Spalte), 113 * Zeile, 30 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_27 As New System.Drawing.RectangleF(CSng(62 * Spalte - g.Graphics.MeasureString(VB_Name_var_26, FontG8).Width * 0.5), 113 * Zeile, 10 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_28 As New System.Drawing.RectangleF(CSng(74 * Spalte - g.Graphics.MeasureString(VB_Name_var_27, FontG8).Width * 0.5), 113 * Zeile, 10 * Spalte, 8 * Zeile)
                    g.Graphics.DrawString(VB_Name_var_24, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_25, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_25, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_26, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_26, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_27, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_27, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_28, VB_SF)

                    Dim VB_Rectangle_29 As New System.Drawing.RectangleF(CSng(21.5 * Spalte), 121 * Zeile, 5 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_30 As New System.Drawing.RectangleF(CSng(26 * Spalte), 121 * Zeile, 30 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_31 As New System.Drawing.RectangleF(CSng(62 * Spalte - g.Graphics.MeasureString(VB_Name_var_30, FontG8).Width * 0.5), 121 * Zeile, 10 * Spalte, 8 * Zeile)
                    Dim VB_Rectangle_32 As New System.Drawing.RectangleF(CSng(74 * Spalte - g.Graphics.MeasureString(VB_Name_var_31, FontG8).Width * 0.5), 121 * Zeile, 10 * Spalte, 8 * Zeile)
                    g.Graphics.DrawString(VB_Name_var_28, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_29, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_29, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_30, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_30, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_31, VB_SF)
                    g.Graphics.DrawString(VB_Name_var_31, FontG8, New System.Drawing.SolidBrush(Color.Black), VB_Rectangle_32, VB_SF)


                    Select Case VB_WB_Typ
                        ' Type 0 shows only the heading and the line saying no proof is possible.
                        Case 0 'Nachweis der Gleichwertigkeit über:
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung, Font7).Width * 0.5, 220 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_2, Font4, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_2, Font4).Width * 0.5, 229 * Zeile)
                        Case 1 'Nachweis der Gleichwertigkeit:
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung, Font7).Width * 0.5, 220 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_2, Font4, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_2, Font4).Width * 0.5, 229 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_3, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_3, Font7).Width * 0.5, 238 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_4, Font8, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_4, Font8).Width * 0.5, 247 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_5, FontG9, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_5, FontG9).Width * 0.5, 256 * Zeile)
                        Case 2 'Nachweis der Gleichwertigkeit über...
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung, Font7).Width * 0.5, 220 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_2, Font4, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_2, Font4).Width * 0.5, 229 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_3, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_3, Font7).Width * 0.5, 238 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_4, Font8, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_4, Font8).Width * 0.5, 247 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_5, FontG9, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_5, FontG9).Width * 0.5, 256 * Zeile)
                        Case 3 'Nachweis der Gleichwertigkeit über:
                            ' Type 3 alternates larger underlined headings (third and fifth texts)
                            ' with regular values (fourth and sixth texts), 6 to 8 mm apart.
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung, Font7).Width * 0.5, 220 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_2, Font4, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_2, Font4).Width * 0.5, 228 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_3, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_3, Font7).Width * 0.5, 234 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_4, Font4, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_4, Font4).Width * 0.5, 242 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_5, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_5, Font7).Width * 0.5, 248 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_6, Font4, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_6, Font4).Width * 0.5, 256 * Zeile)
                        ' Type 4 draws nothing, so the heading set by Phi_Fuellen never appears.
                        Case 4
                        Case 5 'Nachweis der Gleichwertigkeit über...
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung, Font7).Width * 0.5, 220 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_2, Font4, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_2, Font4).Width * 0.5, 229 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_3, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_3, Font7).Width * 0.5, 238 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_4, Font8, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_4, Font8).Width * 0.5, 247 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_5, FontG9, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_5, FontG9).Width * 0.5, 256 * Zeile)
                        Case 6 'Nachweis der Gleichwertigkeit über...
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung, Font7).Width * 0.5, 220 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_2, Font4, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_2, Font4).Width * 0.5, 229 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_3, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_3, Font7).Width * 0.5, 238 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_4, Font8, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_4, Font8).Width * 0.5, 247 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_5, FontG9, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_5, FontG9).Width * 0.5, 256 * Zeile)
                        Case 7 'Nachweis der Gleichwertigkeit über...
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung, Font7).Width * 0.5, 220 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_2, Font4, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_2, Font4).Width * 0.5, 229 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_3, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_3, Font7).Width * 0.5, 238 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_4, Font8, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_4, Font8).Width * 0.5, 247 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_5, FontG9, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_5, FontG9).Width * 0.5, 256 * Zeile)
                        ' Type 9 uses the same five-line layout as types 1, 2 and 5 to 7, with the
                        ' coefficient in the larger 14 pt font.
                        Case 9  'Wärmebrückenart 9
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung, Font7).Width * 0.5, 220 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_2, Font4, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_2, Font4).Width * 0.5, 229 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_3, Font7, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_3, Font7).Width * 0.5, 238 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_4, Font8, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_4, Font8).Width * 0.5, 247 * Zeile)
                            g.Graphics.DrawString(VB_Variable_WB_Beschreibung_5, FontG9, New System.Drawing.SolidBrush(Color.Black), 110 * Spalte - g.Graphics.MeasureString(VB_Variable_WB_Beschreibung_5, FontG9).Width * 0.5, 256 * Zeile)
                    End Select

                    ' The proof box frame spans 218 to 263 mm and is drawn for every type.
                    g.Graphics.DrawRectangle(New System.Drawing.Pen(System.Drawing.Color.Black, 1), 20 * Spalte, 218 * Zeile, 180 * Spalte, 45 * Zeile)

                    ' The page is added only after every drawing step has succeeded. Any exception
                    ' earlier, such as a missing GIF or RTF file, leaves this bridge without a
                    ' data sheet, and the Catch below names the error.
                    doc.Body.Children.Add(g)
                    doc.Outlines.Add("Wärmebrücke Nr." & WB_Nummer, g)

            End Select

        Catch ex As Exception
            ' Err is filled from the caught exception, so the message shows its number and text.
            ' The page number is the z value from Timer1_Tick, and Timer1_Tick goes on with the
            ' next page.
            MsgBox("Es ist ein Fehler beim Erstellen der Seite " & Seitennummer & " des Ausdrucks aufgetreten!" & vbCrLf & vbCrLf & "Fehlernummer: " & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Fehler")
        End Try

    End Sub


End Class
