''' <summary>
''' Die Registrierprüfung mit dem sevLock-Stand-in: Demo mit Startzähler, Ablauf nach zehn Starts,
''' Lizenzdatei einlesen lässt das Programm eine Demo.
''' </summary>
Public Class LizenzTests

    ''' <summary>
    ''' Startet das Programm erneut, ohne den Testzeitraum zurückzusetzen, und gibt die Meldungen
    ''' des Starts zurück.
    ''' </summary>
    Private Function Wieder_Starten(ByRef Zentrale As Form_Zentrale) As List(Of String)
        Dim Fenster As Form_Zentrale = Global.Waermebrueckenkatalog.My.MyProject.Forms.Form_Zentrale
        Zentrale = Fenster
        Return Meldungen(Sub()
                             Fenster.Show()
                             Warten(500)
                         End Sub)
    End Function

    ''' <summary>
    ''' Schließt das Hauptfenster wie ein Anwender, der die Frage nach dem Verlassen bejaht.
    ''' </summary>
    Private Function Beenden(ByVal Zentrale As Form_Zentrale) As List(Of String)
        Return Meldungen(Sub() Zentrale.Close(), MsgBoxResult.Yes)
    End Function

    <Fact>
    Public Sub Demo_zaehlt_zehn_Starts_und_der_elfte_endet_ohne_Frage()
        Im_UI_Thread(
            Sub()
                Dim Zentrale As Form_Zentrale = Programm_Starten()
                For Start As Integer = 1 To 10
                    If Start > 1 Then Assert.Empty(Wieder_Starten(Zentrale))
                    Assert.True(Zentrale.PanelDemoversion.Visible)
                    Assert.Equal(CStr(Start), Zentrale.Label_Aktuell_Starts.Text)
                    Assert.Equal("10", Zentrale.Label_max_Starts.Text)
                    Assert.StartsWith("Sie können diese Version noch " & (11 - Start) & " mal testen.", Zentrale.Label_Hinweis_Starts.Text)
                    Assert.Equal(10 - Start, Zentrale.ProgressBar.Value)
                    Zentrale.Button_Demo_starten.PerformClick()
                    Assert.False(Zentrale.PanelDemoversion.Visible)
                    Assert.Single(Beenden(Zentrale))
                Next

                ' Der elfte Start meldet den Ablauf und schließt, ohne zu fragen oder das Projekt zu speichern.
                Dim Projektdatei As String = IO.Path.Combine(Programmordner, "ProjektDaten.dat")
                IO.File.Delete(Projektdatei)
                Dim Texte As List(Of String) = Wieder_Starten(Zentrale)
                Assert.Equal({"Die Testzeit ist abgelaufen!" & vbCrLf & vbCrLf & "Die Software wird beendet."}, Texte)
                Assert.True(Zentrale.IsDisposed)
                Assert.False(IO.File.Exists(Projektdatei))
            End Sub)
    End Sub

    <Fact>
    Public Sub Lizenzdatei_einlesen_kopiert_nach_Key_Key_und_bleibt_Demo()
        Dim Schluessel As String = IO.Path.Combine(IO.Path.GetTempPath(), "LizenzTests.Key")
        Dim KeyKey As String = IO.Path.Combine(Programmordner, "Key.Key")
        IO.File.WriteAllText(Schluessel, "Lizenznehmer=Muster" & vbCrLf & "Schluessel=1234-5678")
        IO.File.Delete(KeyKey)
        Try
            Im_UI_Thread(
                Sub()
                    Dim Zentrale As Form_Zentrale = Programm_Starten()
                    Assert.Empty(Meldungen(Sub() Zentrale.Button_Lizenzdatei_laden.PerformClick(), Dateiname:=Schluessel))
                    Assert.Equal(IO.File.ReadAllText(Schluessel), IO.File.ReadAllText(KeyKey))
                    Assert.Equal("", VB_Allgemein.Lizenznehmer & VB_Allgemein.Lizenznummer)
                    Assert.DoesNotContain("Lizenznehmer", Zentrale.StripStatusLizenz.Text)

                    ' Beim nächsten Start wird Key.Key gelesen und abgelehnt: wieder die Demo.
                    Beenden(Zentrale)
                    Wieder_Starten(Zentrale)
                    Assert.True(Zentrale.PanelDemoversion.Visible)
                End Sub)
        Finally
            IO.File.Delete(Schluessel)
            IO.File.Delete(KeyKey)
        End Try
    End Sub

    <Fact>
    Public Sub Zurueckgestellte_Uhr_gibt_eine_Warnung_und_bleibt_Demo()
        Im_UI_Thread(
            Sub()
                Dim Zentrale As Form_Zentrale = Programm_Starten()
                Beenden(Zentrale)
                ' Der letzte Start liegt für den Stand-in einen Tag in der Zukunft.
                Dim Zaehler As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(sevLock).Assembly.Location), "sevLock.dat")
                IO.File.WriteAllLines(Zaehler, {"1", CStr(Now.AddDays(1).Ticks), "False"})
                Assert.Equal({"ACHTUNG! Systemdatum wurde zurückgesetzt!"}, Wieder_Starten(Zentrale))
                Assert.True(Zentrale.PanelDemoversion.Visible)
            End Sub)
    End Sub

End Class
