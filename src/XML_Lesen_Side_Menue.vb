''' <summary>
''' Nimmt beim Lesen von NavDaten.XML einen Wert auf und legt ihn im Datensatz XML_Nr von
''' VB_NavLabel unter dem Feld ab, das XML_Typ nennt.
''' </summary>
Public Class XML_Lesen_Side_Menue

    Public XML_Nr As Single
    Public XML_Typ As String
    Public XML_Wert As String

    Public Sub XML_NavDaten_Zuweisen()
        Select Case XML_Typ
            Case "Art"
                VB_NavLabel(XML_Nr).Art = XML_Wert
            Case "Aktiv"
                VB_NavLabel(XML_Nr).Aktiv = XML_Wert
            Case "Bezeichnung"
                VB_NavLabel(XML_Nr).Bezeichnung = XML_Wert
            Case "Verzeichnis"
                VB_NavLabel(XML_Nr).Verzeichnis = XML_Wert
            Case "Anzahl"
                VB_NavLabel(XML_Nr).Anzahl = XML_Wert
            Case "Bauteil"
                VB_NavLabel(XML_Nr).Bauteil = XML_Wert
            Case "Bereich"
                VB_NavLabel(XML_Nr).Bereich = XML_Wert
            Case "Katalog"
                VB_NavLabel(XML_Nr).Katalog = XML_Wert
        End Select
    End Sub

End Class
