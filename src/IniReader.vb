''' <summary>
''' Liest und schreibt die INI-Dateien des Programms wie die Profilfunktionen von Windows:
''' Abschnitte und Schlüssel ohne Rücksicht auf Groß- und Kleinschreibung, fehlende Datei,
''' Abschnitt oder Schlüssel ergeben den Vorgabewert.
''' </summary>
Public Class IniReader

    Private ReadOnly Dateiname As String

    Public Sub New(ByVal Dateiname As String)
        Me.Dateiname = Dateiname
    End Sub

    Public Function ReadString(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As String) As String
        Dim Zeilen As List(Of String) = Zeilen_Lesen()
        Dim Zeile As Integer = Schluessel_Suchen(Zeilen, Section, Key)
        If Zeile < 0 Then Return DefaultValue
        Return Zeilen(Zeile).Substring(Zeilen(Zeile).IndexOf("="c) + 1).Trim()
    End Function

    Public Function ReadLong(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As Long) As Long
        Return CLng(ReadString(Section, Key, DefaultValue.ToString))
    End Function

    ''' <summary>
    ''' Zahlen stehen so in der Datei, wie das Programm sie mit ToString geschrieben hat, also in
    ''' der aktuellen Kultur.
    ''' </summary>
    Public Function ReadSingle(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As String) As Single
        Return CSng(ReadString(Section, Key, DefaultValue))
    End Function

    ''' <summary>
    ''' Legt Datei, Abschnitt oder Schlüssel an oder ersetzt den Wert; alles andere bleibt.
    ''' </summary>
    Public Sub Write(ByVal Section As String, ByVal Key As String, ByVal Value As String)
        Dim Zeilen As List(Of String) = Zeilen_Lesen()
        Dim Zeile As Integer = Schluessel_Suchen(Zeilen, Section, Key)
        If Zeile >= 0 Then
            Zeilen(Zeile) = Key & "=" & Value
        Else
            Dim Abschnitt As Integer = Abschnitt_Suchen(Zeilen, Section)
            If Abschnitt < 0 Then
                Zeilen.Add("[" & Section & "]")
                Zeilen.Add(Key & "=" & Value)
            Else
                ' Hinter den letzten nicht leeren Eintrag des Abschnitts
                Dim Ende As Integer = Abschnitt
                Dim i As Integer = Abschnitt + 1
                Do While i < Zeilen.Count AndAlso Not Ist_Abschnitt(Zeilen(i))
                    If Zeilen(i).Trim() <> "" Then Ende = i
                    i = i + 1
                Loop
                Zeilen.Insert(Ende + 1, Key & "=" & Value)
            End If
        End If
        IO.File.WriteAllLines(Dateiname, Zeilen.ToArray(), System.Text.Encoding.GetEncoding(1252))
    End Sub

    Private Function Zeilen_Lesen() As List(Of String)
        If Not IO.File.Exists(Dateiname) Then Return New List(Of String)
        Return New List(Of String)(IO.File.ReadAllLines(Dateiname, System.Text.Encoding.GetEncoding(1252)))
    End Function

    Private Shared Function Ist_Abschnitt(ByVal Zeile As String) As Boolean
        Zeile = Zeile.Trim()
        Return Zeile.StartsWith("[") AndAlso Zeile.EndsWith("]")
    End Function

    Private Shared Function Abschnitt_Suchen(ByVal Zeilen As List(Of String), ByVal Section As String) As Integer
        For i As Integer = 0 To Zeilen.Count - 1
            If Ist_Abschnitt(Zeilen(i)) AndAlso String.Equals(Zeilen(i).Trim().Trim("["c, "]"c).Trim(), Section, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    Private Shared Function Schluessel_Suchen(ByVal Zeilen As List(Of String), ByVal Section As String, ByVal Key As String) As Integer
        Dim Abschnitt As Integer = Abschnitt_Suchen(Zeilen, Section)
        If Abschnitt < 0 Then Return -1
        Dim i As Integer = Abschnitt + 1
        Do While i < Zeilen.Count AndAlso Not Ist_Abschnitt(Zeilen(i))
            Dim Gleich As Integer = Zeilen(i).IndexOf("="c)
            If Gleich > 0 AndAlso String.Equals(Zeilen(i).Substring(0, Gleich).Trim(), Key, StringComparison.OrdinalIgnoreCase) Then Return i
            i = i + 1
        Loop
        Return -1
    End Function

End Class
