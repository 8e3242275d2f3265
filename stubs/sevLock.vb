' Stand-in for the sevLock licence library (sevLock_* functions and the enums eErrorCode and
' eUserData), written from its callers in Form_Zentrale (Registrierung_pruefen,
' Registrierung_aktivieren, KeyFileLesen, LizenzLöschen_Click). It never licenses: every key file
' is refused, so the program always runs as the demo with its start count.
' The count, the last start and the expired flag are kept in sevLock.dat beside this assembly, so
' a fresh build starts a fresh trial.

Public Enum eErrorCode
    ErrorCode_WrongDate = 1
    ErrorCode_InvalidKeyFile = 2
End Enum

Public Enum eUserData
    UserName
    UserCompany
End Enum

Public Module sevLock

    Private nLetzterFehler As eErrorCode

    ' Datei mit Startanzahl, letztem Start (Ticks) und Ablauf-Merker, je eine Zeile
    Private Function Datei() As String
        Return IO.Path.Combine(IO.Path.GetDirectoryName(GetType(sevLock).Assembly.Location), "sevLock.dat")
    End Function

    Private Sub Lesen(ByRef nStarts As Integer, ByRef dLetzterStart As Date, ByRef bAbgelaufen As Boolean)
        nStarts = 0
        dLetzterStart = Date.MinValue
        bAbgelaufen = False
        If IO.File.Exists(Datei()) Then
            Dim Zeilen() As String = IO.File.ReadAllLines(Datei())
            nStarts = CInt(Zeilen(0))
            dLetzterStart = New Date(CLng(Zeilen(1)))
            bAbgelaufen = CBool(Zeilen(2))
        End If
    End Sub

    Private Sub Schreiben(ByVal nStarts As Integer, ByVal dLetzterStart As Date, ByVal bAbgelaufen As Boolean)
        IO.File.WriteAllLines(Datei(), New String() {CStr(nStarts), CStr(dLetzterStart.Ticks), CStr(bAbgelaufen)})
    End Sub

    ' Lizenzgeber, Lizenznehmer und Schlüssel: ohne Lizenzprüfung gibt es hier nichts zu prüfen.
    Public Sub sevLock_Init(ByVal Firma As String, ByVal Lizenznehmer As String, ByVal Schluessel As String)
    End Sub

    ' Zählt den Start; liegt die Uhr vor dem letzten Start, gibt es False mit ErrorCode_WrongDate.
    Public Function sevLock_StartUp(ByVal Anwendung As String) As Boolean
        Dim nStarts As Integer, dLetzterStart As Date, bAbgelaufen As Boolean
        Lesen(nStarts, dLetzterStart, bAbgelaufen)
        If Date.Now < dLetzterStart Then
            nLetzterFehler = eErrorCode.ErrorCode_WrongDate
            Schreiben(nStarts + 1, dLetzterStart, bAbgelaufen)
            Return False
        End If
        nLetzterFehler = 0
        Schreiben(nStarts + 1, Date.Now, bAbgelaufen)
        Return True
    End Function

    Public Function sevLock_LastErrorCode() As eErrorCode
        Return nLetzterFehler
    End Function

    ' Keine Lizenzdatei wird angenommen.
    Public Function sevLock_ReadKeyFile(ByVal strDatei As String, ByVal Nummer As Integer) As Long
        nLetzterFehler = eErrorCode.ErrorCode_InvalidKeyFile
        Return nLetzterFehler
    End Function

    Public Function sevLock_IsRegistered() As Boolean
        Return False
    End Function

    ' Ohne Lizenz gibt es keinen Lizenznehmer.
    Public Function sevLock_GetUserData(ByVal Feld As eUserData) As String
        Return ""
    End Function

    Public Function sevLock_StartedCount() As Integer
        Dim nStarts As Integer, dLetzterStart As Date, bAbgelaufen As Boolean
        Lesen(nStarts, dLetzterStart, bAbgelaufen)
        Return nStarts
    End Function

    Public Sub sevLock_SetExpired(ByVal Abgelaufen As Boolean)
        Dim nStarts As Integer, dLetzterStart As Date, bAbgelaufen As Boolean
        Lesen(nStarts, dLetzterStart, bAbgelaufen)
        Schreiben(nStarts, dLetzterStart, Abgelaufen)
    End Sub

    Public Function sevLock_HasExpired() As Boolean
        Dim nStarts As Integer, dLetzterStart As Date, bAbgelaufen As Boolean
        Lesen(nStarts, dLetzterStart, bAbgelaufen)
        Return bAbgelaufen
    End Function

    ' Entfernt eine gespeicherte Lizenz; da keine Lizenzdatei angenommen wird, ist keine
    ' gespeichert. Startanzahl und Ablauf-Merker bleiben.
    Public Sub sevLock_RemoveData(ByVal Nummer As Integer)
    End Sub

End Module
