Imports System.Reflection
Imports System.Threading

' Die Formulare teilen sich Modul_Variablen und die Dateien im Programmordner: Tests laufen nacheinander.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Hilfen, um das Programm in Tests so zu bedienen, wie es ein Anwender tut: Formulare laufen auf
''' einem eigenen STA-Thread, Meldungen und Dateidialoge werden beantwortet statt offen zu bleiben.
''' </summary>
Public Module TestHelfer

    ''' <summary>
    ''' Typname des Startbilds, das zuletzt erschienen ist (Meldungen schließt es sofort).
    ''' </summary>
    Public Gezeigtes_Startbild As String

    ''' <summary>
    ''' Der Ordner, in dem das Programm seine Daten sucht (My.Application.Info.DirectoryPath).
    ''' </summary>
    Public ReadOnly Property Programmordner As String
        Get
            Return Waermebrueckenkatalog.My.MyProject.Application.Info.DirectoryPath
        End Get
    End Property

    ''' <summary>
    ''' Führt die Aktion auf einem neuen STA-Thread aus und schließt danach alle Fenster, die sie
    ''' offen gelassen hat. Eine Ausnahme der Aktion wird im Test-Thread erneut ausgelöst.
    ''' </summary>
    Public Sub Im_UI_Thread(ByVal Aktion As Action)
        Dim Fehler As Exception = Nothing
        Dim Thread As New Thread(
            Sub()
                Try
                    Aktion()
                Catch ex As Exception
                    Fehler = ex
                Finally
                    Meldungen(AddressOf Fenster_Schliessen, MsgBoxResult.Yes)
                End Try
            End Sub)
        Thread.SetApartmentState(ApartmentState.STA)
        Thread.Start()
        Thread.Join()
        If Fehler IsNot Nothing Then Throw New Exception(Fehler.Message, Fehler)
    End Sub

    Private Sub Fenster_Schliessen()
        For Each Fenster As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
            If Not Fenster.IsDisposed Then Fenster.Close()
            Warten(20)
        Next
        For Each Fenster As Form In Application.OpenForms.Cast(Of Form).ToList()
            Fenster.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Lässt die Ereignisse der Formulare für die angegebene Zeit laufen.
    ''' </summary>
    Public Sub Warten(ByVal Millisekunden As Integer)
        Dim Ende As Date = Now.AddMilliseconds(Millisekunden)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Now < Ende
    End Sub

    ''' <summary>
    ''' Führt die Aktion aus und beantwortet jede Meldung (MsgBox), die währenddessen erscheint, mit
    ''' der Antwort. Ein Dateidialog bekommt den Dateinamen und wird bestätigt, ohne Dateiname
    ''' abgebrochen. Eine InputBox bekommt die Eingabe und wird bestätigt. Startbilder werden
    ''' sofort geschlossen. Gibt die Texte der Meldungen zurück.
    ''' </summary>
    Public Function Meldungen(ByVal Aktion As Action, Optional ByVal Antwort As MsgBoxResult = MsgBoxResult.Ok, Optional ByVal Dateiname As String = Nothing, Optional ByVal Eingabe As String = Nothing) As List(Of String)
        Dim Texte As New List(Of String)
        Dim Waechter As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler Waechter.Tick,
            Sub()
                For Each Fenster As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not Fenster.Visible Then Continue For
                    Select Case Fenster.GetType().Name
                        Case "MessageBoxForm"
                            Texte.Add(CStr(Fenster.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Fenster)))
                            Fenster.DialogResult = CType(Antwort, DialogResult)
                        Case "DialogForm"
                            Dim Felder As List(Of Control) = Alle_Steuerelemente(Fenster)
                            If Dateiname Is Nothing Then
                                Fenster.DialogResult = DialogResult.Cancel
                            Else
                                Felder.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Dateiname
                                Felder.OfType(Of Button).First(Function(b) b.Text.Contains("Open") OrElse b.Text.Contains("Save")).PerformClick()
                            End If
                        Case "Form"
                            ' Die InputBox der Laufzeit ist ein schlichtes Form mit Textfeld und OK.
                            If Eingabe IsNot Nothing Then
                                Fenster.Controls.OfType(Of TextBox).First().Text = Eingabe
                                Fenster.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                            End If
                        Case Else
                            If TypeOf Fenster Is Waermebrueckenkatalog.Form_SplashScreen Then
                                Gezeigtes_Startbild = Fenster.GetType().Name
                                Fenster.Close()
                            End If
                    End Select
                Next
            End Sub
        Waechter.Start()
        Try
            Aktion()
        Finally
            Waechter.Stop()
            Waechter.Dispose()
        End Try
        Return Texte
    End Function

    ''' <summary>
    ''' Führt den Auslöser aus und bedient das modale Fenster vom Typ T, sobald es offen ist (wie
    ''' Meldungen, dazu dieses eine Fenster). Gibt die Texte der Meldungen zurück.
    ''' </summary>
    Public Function Im_Dialog(Of T As Form)(ByVal Ausloeser As Action, ByVal Bedienung As Action(Of T)) As List(Of String)
        Dim Waechter As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler Waechter.Tick,
            Sub()
                Dim Dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                If Dialog IsNot Nothing Then
                    Waechter.Stop()
                    Bedienung(Dialog)
                End If
            End Sub
        Waechter.Start()
        Try
            Return Meldungen(Ausloeser)
        Finally
            Waechter.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Tippt den Text Zeichen für Zeichen in das leere oder ganz markierte Feld: KeyPress sieht jede
    ''' Taste, und was es nicht abfängt, setzt das Feld an der Schreibmarke ein.
    ''' </summary>
    Public Sub Tippen(ByVal Feld As TextBox, ByVal Text As String)
        Dim Taste As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        Feld.SelectAll()
        For Each Zeichen As Char In Text
            Dim Ereignis As New KeyPressEventArgs(Zeichen)
            Taste.Invoke(Feld, New Object() {Ereignis})
            If Not Ereignis.Handled Then Feld.SelectedText = Ereignis.KeyChar
        Next
    End Sub

    Private Function Alle_Steuerelemente(ByVal Eltern As Control) As List(Of Control)
        Dim Liste As New List(Of Control)
        For Each Kind As Control In Eltern.Controls
            Liste.Add(Kind)
            Liste.AddRange(Alle_Steuerelemente(Kind))
        Next
        Return Liste
    End Function

    ''' <summary>
    ''' Startet das Programm wie ein Anwender nach der Installation: neuer Testzeitraum, Hauptfenster
    ''' geladen, Startbild geschlossen. Meldungstexte nimmt die Liste auf, wenn eine übergeben wird.
    ''' </summary>
    Public Function Programm_Starten(Optional ByVal Meldungstexte As List(Of String) = Nothing) As Waermebrueckenkatalog.Form_Zentrale
        Gezeigtes_Startbild = Nothing
        IO.File.Delete(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(sevLock).Assembly.Location), "sevLock.dat"))
        Dim Zentrale As Waermebrueckenkatalog.Form_Zentrale = Waermebrueckenkatalog.My.MyProject.Forms.Form_Zentrale
        Dim Texte As List(Of String) = Meldungen(Sub()
                                                      Zentrale.Show()
                                                      Warten(500)
                                                  End Sub)
        If Meldungstexte IsNot Nothing Then Meldungstexte.AddRange(Texte)
        Return Zentrale
    End Function

End Module
