''' <summary>
''' Variablen, die alle Formulare gemeinsam nutzen: Programmeinstellungen, Navigationsdaten und
''' die Wärmebrücken des Projekts.
''' </summary>
Module Modul_Variablen

    ''' <summary>
    ''' Eine Wärmebrücke der Zusammenstellung. Laenge und Phi nehmen den Text auf, den der
    ''' Anwender eingibt, und werden erst beim Rechnen als Zahl gelesen.
    ''' </summary>
    Public Structure VarWB
        Dim Bezeichnung As String
        Dim Laenge As String
        Dim Phi As String
        Dim ID As String
        Dim Auswahl1 As Single
        Dim Auswahl2 As Single
        Dim Auswahl3 As Single
        Dim Auswahl4 As Single
        Dim WB_Nummer As Single
    End Structure

    Public Structure VarAllgemein
        Dim Hersteller As Single
        Dim Buerozeile As String
        Dim Versionsnummer As String
        Dim Landeskennung As Single
        Dim Landesnamen As String
        Dim Landesmultiplikator As Single
        Dim ProgrammLabel As String
        Dim HerstellerLabel As String
        Dim Copyright As String
        Dim Anzahl_WB As Single
        Dim Lizenznehmer As String
        Dim Lizenznummer As String
        Dim Projektname As String
        Dim Flaeche As Single
    End Structure

    ''' <summary>
    ''' Ein Eintrag aus NavDaten.XML (Art: Frame, Ueberschrift oder Position).
    ''' </summary>
    Public Structure VarNavLabel
        Dim Art As String
        Dim Aktiv As Single
        Dim Bezeichnung As String
        Dim Verzeichnis As String
        Dim Anzahl As Single
        Dim Bauteil As Single
        Dim Bereich As Single
        Dim Katalog As Single
    End Structure

    Public VB_Allgemein As VarAllgemein
    Public VB_NavLabel(500) As VarNavLabel
    ''' <summary>
    ''' Plätze 1 bis 100 halten die Wärmebrücken, Platz 0 dient der Zusammenstellung beim
    ''' Verschieben als Zwischenspeicher.
    ''' </summary>
    Public VB_Bauteil_WB(100) As VarWB
    ''' <summary>
    ''' Summe aus Länge × Psi aller Wärmebrücken, berechnet in der Zusammenstellung.
    ''' </summary>
    Public VB_UWB_Wert As Single

    ''' <summary>
    ''' Leert das Projekt: alle Wärmebrücken, Projektname und Umfassungsfläche.
    ''' </summary>
    Public Sub Variablen_Zuruecksetzen()
        Dim i As Integer
        For i = 0 To 100
            VB_Bauteil_WB(i).Bezeichnung = ""
            VB_Bauteil_WB(i).Laenge = 0
            VB_Bauteil_WB(i).Phi = 0
            VB_Bauteil_WB(i).ID = ""
            VB_Bauteil_WB(i).Auswahl1 = 0
            VB_Bauteil_WB(i).Auswahl2 = 0
            VB_Bauteil_WB(i).Auswahl3 = 0
            VB_Bauteil_WB(i).Auswahl4 = 0
            VB_Bauteil_WB(i).WB_Nummer = 0
        Next
        VB_Allgemein.Projektname = ""
        VB_Allgemein.Flaeche = 0
        VB_Allgemein.Anzahl_WB = 0
        VB_UWB_Wert = 0
    End Sub

End Module
