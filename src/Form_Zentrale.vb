' Runs the main MDI window of the thermal-bridge catalogue: it builds the navigation bar, applies
' the settings for the configured Hersteller, runs the licence check and loads any pending project
' into the summary window. Most state lives in shared structures, not in the form: VB_Allgemein
' holds general settings, VB_NavLabel holds the menu records and VB_Bauteil_WB holds the project's
' bridge list. Project data moves between VB_Bauteil_WB and INI-style files, either
' ProjektDaten.dat, a project folder found through the registry for Hersteller 9, or user-chosen
' .WBK files. Lengths and Phi values are divided by Landesmultiplikator on reading and multiplied
' by it on writing. Closing the window asks for confirmation, saves the project and writes
' Buerozeile back to NavDaten.dat.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar


Public Class Form_Zentrale

    ''' <summary>
    ''' Flag that is only ever 0 or 1. When it is 1, OnClosing skips both the confirmation and the
    ''' save. The EnEV exit sets it because that path has already saved; the expired-trial path sets
    ''' it so the program closes without asking.
    ''' </summary>
    Dim Sofortbeenden As Single = 0

#Region " Formloads und vieles mehr "

    ''' <summary>
    ''' The call order matters. Load_SideMenue must run before Load_Allgemeines, because the window
    ''' title includes VB_Allgemein.Anzahl_WB, which is summed while the menu is built.
    ''' Load_Allgemeines must run before the licence check and before Load_Projekt, because both
    ''' branch on Hersteller and Load_Projekt also divides by Landesmultiplikator. Timer2 starts
    ''' last, so the splash dialog opens only after Load has returned.
    ''' </summary>
    Private Sub Form_Zentrale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' --- Start Variablen Initialisieren
            Variablen_Zuruecksetzen()
            ' --- Ende Variablen Initialisieren

            ' --- Start Side Menue
            Load_SideMenue()
            ' --- Ende Side Menue

            ' --- Start Allgemeines
            Load_Allgemeines()
            ' --- Ende Allgemeines


            ' --- Start Registierprüfung
            Registrierung_pruefen()
            ' --- Ende Registierprüfung


            ' --- Start Projekt
            Load_Projekt()
            ' --- Ende Projekt
            Timer2.Start()
        Catch
            ' One Catch covers all five steps. A failure in any step skips every step after it,
            ' and the number and text shown come from the VB Err object.
            MsgBox("Es ist ein Fehler beim Einlesen der Grundparameter aufgetreten!" & vbCrLf & vbCrLf & "Fehlernummer: " & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub


#End Region

#Region " Timer "

    ''' <summary>
    ''' Stopping the timer first makes this a one-shot tick. The splash then appears once, modally,
    ''' over the already visible main window. Hersteller 6 and 9 each get their own splash form, and
    ''' every other value gets the default one.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        Select Case VB_Allgemein.Hersteller
            Case 6
                Form_SplashScreen_EVA.ShowDialog()
            Case 9
                Form_SplashScreen_Solar_Computer.ShowDialog()
            Case Else
                Form_SplashScreen.ShowDialog()
        End Select

    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
    End Sub

#End Region

#Region " OnClosing "

    ''' <summary>
    ''' MyBase.OnClosing runs first, so the Closing event handlers fire before the prompt. If the
    ''' user answers No, e.Cancel keeps the window open. If the user answers Yes, the project is
    ''' saved before the window closes.
    ''' </summary>
    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnClosing(e)

        If Sofortbeenden = 0 Then
            ' MsgBox returns a MsgBoxResult, which is stored here as a Single and compared with
            ' vbNo. The padding spaces only widen the dialog.
            Dim Antwort As Single = MsgBox("                              Wollen Sie den Wärmebrückenkatalog verlassen?                              ", MsgBoxStyle.YesNo, "Achtung!!")
            If Antwort = vbNo Then ' wenn JA geklickt ist die Variable Antwort = vbYes
                e.Cancel = True ' Das Formular wird nicht geschlossen!!!
            Else
                ' --->>> Speichern des Projektes
                Save_Projekt()
                ' <<<--- Speichern des Projektes
            End If
        End If

        ' Buerozeile is written back on every pass through OnClosing, including when the close was
        ' cancelled. A Bürozeile taken from a project file therefore becomes the default that
        ' Load_Allgemeines reads at the next start.
        Dim INI_NavDaten As IniReader
        INI_NavDaten = New IniReader(My.Application.Info.DirectoryPath & "\NavDaten.dat")
        INI_NavDaten.Write("Allgemein", "Buerozeile", VB_Allgemein.Buerozeile)
    End Sub

#End Region

#Region " XML-Dateien "

    ''' <summary>
    ''' Reads Hersteller (default 1) and Buerozeile from NavDaten.dat and builds the version string
    ''' from all four assembly version parts. It then derives the country settings and applies the
    ''' branding for the configured Hersteller.
    ''' </summary>
    Private Sub Load_Allgemeines()
        Dim INI_NavDaten As IniReader
        INI_NavDaten = New IniReader(My.Application.Info.DirectoryPath & "\NavDaten.dat")

        VB_Allgemein.Hersteller = INI_NavDaten.ReadLong("Allgemein", "Hersteller", 1)
        VB_Allgemein.Buerozeile = INI_NavDaten.ReadString("Allgemein", "Buerozeile", "Keine Bürozeile definiert")
        VB_Allgemein.Versionsnummer = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
        ' LCID of the application's current culture. Only 2055, German (Switzerland), changes the
        ' country settings here.
        VB_Allgemein.Landeskennung = My.Application.Culture.LCID

        Select Case VB_Allgemein.Landeskennung
            Case 2055
                VB_Allgemein.Landesnamen = "Schweiz"
                ' Swiss project files store lengths and Phi values scaled by 10000. For example, a
                ' stored Laenge of 25000 is read as 25000 / 10000 = 2.5, and 2.5 is written back
                ' as 25000. Every other culture uses a factor of 1, so values pass through
                ' unchanged.
                VB_Allgemein.Landesmultiplikator = 10000
            Case Else
                VB_Allgemein.Landesnamen = "Deutschland"
                VB_Allgemein.Landesmultiplikator = 1
        End Select

        Select Case VB_Allgemein.Hersteller
            Case 1
                Me.BackgroundImage = Image.FromFile(IO.Path.GetFullPath(My.Application.Info.DirectoryPath & "\Daten\Bild-0.jpg"))
                VB_Allgemein.ProgrammLabel = "Wärmebrückenkatalog 2009 [ DIN 4108 Bbl 2: 2006-03 ]"
                VB_Allgemein.HerstellerLabel = ""
                ' VB_Allgemein.Anzahl_WB has already been summed by Load_SideMenue at this point,
                ' so the title shows the catalogue's total bridge count.
                Me.Text = "Wärmebrückenkatalog 2009 [ DIN 4108 Bbl 2: 2006-03 ] - Anzahl WB: " & VB_Allgemein.Anzahl_WB & " - " & VB_Allgemein.Landesnamen & ""
                VB_Allgemein.Copyright = "EVSARIO GmbH"
                StatusLabel_Copyright.Text = VB_Allgemein.Copyright
            Case 2
                Me.BackgroundImage = Image.FromFile(IO.Path.GetFullPath(My.Application.Info.DirectoryPath & "\Daten\Bild-0.jpg"))
                VB_Allgemein.ProgrammLabel = "Wärmebrückenkatalog 2009 [ DIN 4108 Bbl 2: 2006-03 ]"
                VB_Allgemein.HerstellerLabel = "CALNETRA Deutschland GmbH"
                Me.Text = "Wärmebrückenkatalog 2009 [ DIN 4108 Bbl 2: 2006-03 ] - Anzahl WB: " & VB_Allgemein.Anzahl_WB & " - " & VB_Allgemein.Landesnamen & ""
                VB_Allgemein.Copyright = "EVSARIO GmbH"
                StatusLabel_Copyright.Text = VB_Allgemein.Copyright
            Case 3
                Me.BackgroundImage = Image.FromFile(IO.Path.GetFullPath(My.Application.Info.DirectoryPath & "\Daten\Bild-2.jpg"))
                VB_Allgemein.ProgrammLabel = "Wärmebrückenkatalog 2007 [ DIN 4108 Bbl 2: 2006-03 ]"
                VB_Allgemein.HerstellerLabel = "Musterverband Baustoffe"
                Me.Text = "Wärmebrückenkatalog 2007 [ DIN 4108 Bbl 2: 2006-03 ] - Anzahl WB: " & VB_Allgemein.Anzahl_WB & " - " & VB_Allgemein.Landesnamen & ""
                VB_Allgemein.Copyright = "EVSARIO GmbH"
                StatusLabel_Copyright.Text = VB_Allgemein.Copyright
            Case 4
                Me.BackgroundImage = Image.FromFile(IO.Path.GetFullPath(My.Application.Info.DirectoryPath & "\Daten\Bild-3.jpg"))
                VB_Allgemein.ProgrammLabel = "Digitaler Wärmebrückenkatalog 2007 [ DIN 4108 Bbl 2: 2006-03 ]"
                VB_Allgemein.HerstellerLabel = "Fachbuchhaus Musterstadt"
                Me.Text = "Digitaler Wärmebrückenkatalog 2007 [ DIN 4108 Bbl 2: 2006-03 ] - Anzahl WB: " & VB_Allgemein.Anzahl_WB & " - " & VB_Allgemein.Landesnamen & ""
                VB_Allgemein.Copyright = "EVSARIO GmbH"
                StatusLabel_Copyright.Text = VB_Allgemein.Copyright
            Case 5
                Me.BackgroundImage = Image.FromFile(IO.Path.GetFullPath(My.Application.Info.DirectoryPath & "\Daten\Bild-0.jpg"))
                VB_Allgemein.ProgrammLabel = "QUADANOR Wärmebrückenkatalog 2010 [ DIN 4108 Bbl 2: 2006-03 ]"
                VB_Allgemein.HerstellerLabel = "QUADANOR Software GmbH"
                Me.Text = "QUADANOR Wärmebrückenkatalog 2010 [ DIN 4108 Bbl 2: 2006-03 ] - Anzahl WB: " & VB_Allgemein.Anzahl_WB & " - " & VB_Allgemein.Landesnamen & ""
                VB_Allgemein.Copyright = "QUADANOR Software GmbH"
                StatusLabel_Copyright.Text = VB_Allgemein.Copyright
            Case 6
                Me.BackgroundImage = Image.FromFile(IO.Path.GetFullPath(My.Application.Info.DirectoryPath & "\Daten\Bild-0.jpg"))
                VB_Allgemein.ProgrammLabel = "EVA Wärmebrückenkatalog 2010 [ DIN 4108 Bbl 2: 2006-03 ]"
                VB_Allgemein.HerstellerLabel = "Planungsbüro Beispiel"
                Me.Text = "EVA Wärmebrückenkatalog 2010 [ DIN 4108 Bbl 2: 2006-03 ] - Anzahl WB: " & VB_Allgemein.Anzahl_WB & " - " & VB_Allgemein.Landesnamen & ""
                VB_Allgemein.Copyright = "Planungsbüro Beispiel"
                StatusLabel_Copyright.Text = VB_Allgemein.Copyright
            Case 7
                Exit Sub
            Case 8
                Exit Sub
            Case 9
                Me.BackgroundImage = Image.FromFile(IO.Path.GetFullPath(My.Application.Info.DirectoryPath & "\Daten\Bild-0.jpg"))
                VB_Allgemein.ProgrammLabel = "Musterfirma-Wärmebrückenkatalog 2008 [ DIN 4108 Bbl 2: 2006-03 ]"
                VB_Allgemein.HerstellerLabel = "Musterfirma Software AG"
                Me.Text = "Musterfirma-Wärmebrückenkatalog 2008 [ DIN 4108 Bbl 2: 2006-03 ] - Anzahl WB: " & VB_Allgemein.Anzahl_WB & " - " & VB_Allgemein.Landesnamen & ""
                VB_Allgemein.Copyright = "Musterfirma Software AG"
                StatusLabel_Copyright.Text = VB_Allgemein.Copyright
        End Select

    End Sub

    ''' <summary>
    ''' Works in two passes. The first pass streams NavDaten.XML and hands each value to
    ''' XML_Lesen_Side_Menue together with its record number and element name. The second pass walks
    ''' VB_NavLabel slots 1 to 500 and turns the active records into explorer-bar groups and items.
    ''' </summary>
    Private Sub Load_SideMenue()
        Dim readXML_Side_Menue As New XML_Lesen_Side_Menue()
        Dim position As Single

        Dim reader As Xml.XmlReader = New Xml.XmlTextReader(My.Application.Info.DirectoryPath & "\NavDaten.XML")
        ' Starting at 0 makes the first NavTyp element record number 1, which matches the first
        ' slot the later loop reads.
        readXML_Side_Menue.XML_Nr = 0

        With reader
            ' XmlTextReader reports whitespace between tags as Whitespace nodes, not as Text
            ' nodes. Only real element content therefore reaches the Text branch.
            Do While .Read()
                Select Case .NodeType
                    Case Xml.XmlNodeType.Element
                        ' Each NavTyp element opens a new record by incrementing XML_Nr. Any other
                        ' element name becomes the field name for the next text value. For
                        ' example, <NavTyp><Art>Frame</Art> gives XML_Nr = 1, XML_Typ = "Art" and
                        ' XML_Wert = "Frame" before XML_NavDaten_Zuweisen is called.
                        If .Name = "NavTyp" Then
                            readXML_Side_Menue.XML_Nr = readXML_Side_Menue.XML_Nr + 1
                        Else
                            If .Name <> "" Then readXML_Side_Menue.XML_Typ = .Name
                        End If

                    Case Xml.XmlNodeType.Text
                        If .Value <> "" Then
                            readXML_Side_Menue.XML_Wert = .Value
                            readXML_Side_Menue.XML_NavDaten_Zuweisen()
                        End If

                End Select
            Loop
            ' Closing the reader releases NavDaten.XML before the bar is built.
            .Close()
        End With

        ' The loop always visits a fixed 500 slots. Slots whose Art is none of Frame, Ueberschrift
        ' or Position add nothing.
        For position = 1 To 500
            Dim Art As String
            Art = VB_NavLabel(position).Art

            If Art = "Frame" Then
                Dim Aktiv As Single = VB_NavLabel(position).Aktiv
                ' Only Aktiv = 1 adds a group. An inactive frame adds none, so the headings and
                ' positions after it are attached to the previously added group. The order of
                ' records is therefore required: an active heading or position needs an active
                ' frame somewhere before it.
                Select Case Aktiv
                    Case 0
                    Case 1

                        UltraExplorerBar.Groups.Add()
                        UltraExplorerBar.Groups(UltraExplorerBar.Groups.Count - 1).Text = VB_NavLabel(position).Bezeichnung
                End Select

            ElseIf Art = "Ueberschrift" Then
                Dim Aktiv As Single = VB_NavLabel(position).Aktiv
                ' Headings become bold, label-style items in the last group. They get no Key, so
                ' UltraExplorerBar_ItemClick ignores clicks on them.
                Select Case Aktiv
                    Case 1
                        ' Group
                        UltraExplorerBar.Groups(UltraExplorerBar.Groups.Count - 1).Items.Add()
                        UltraExplorerBar.Groups(UltraExplorerBar.Groups.Count - 1).Items(UltraExplorerBar.Groups(UltraExplorerBar.Groups.Count - 1).Items.Count - 1).Text = VB_NavLabel(position).Bezeichnung
                        UltraExplorerBar.Groups(UltraExplorerBar.Groups.Count - 1).Items(UltraExplorerBar.Groups(UltraExplorerBar.Groups.Count - 1).Items.Count - 1).Settings.Style = ItemStyle.Label
                        UltraExplorerBar.Groups(UltraExplorerBar.Groups.Count - 1).Items(UltraExplorerBar.Groups(UltraExplorerBar.Groups.Count - 1).Items.Count - 1).Settings.AppearancesSmall.Appearance.FontData.Bold = DefaultableBoolean.True
                End Select

            ElseIf Art = "Position" Then
                Dim Aktiv As Single = VB_NavLabel(position).Aktiv
                Select Case Aktiv
                    Case 1
                        UltraExplorerBar.Groups(UltraExplorerBar.Groups.Count - 1).Items.Add()
                        UltraExplorerBar.Groups(UltraExplorerBar.Groups.Count - 1).Items(UltraExplorerBar.Groups(UltraExplorerBar.Groups.Count - 1).Items.Count - 1).Text = VB_NavLabel(position).Bezeichnung
                        ' The Key holds the record's Verzeichnis. UltraExplorerBar_ItemClick
                        ' passes it to Form_Katalog, and the preview handler uses it as a folder
                        ' name under Daten\DIN.
                        UltraExplorerBar.Groups(UltraExplorerBar.Groups.Count - 1).Items(UltraExplorerBar.Groups(UltraExplorerBar.Groups.Count - 1).Items.Count - 1).Key = VB_NavLabel(position).Verzeichnis
                        UltraExplorerBar.Groups(UltraExplorerBar.Groups.Count - 1).Items(UltraExplorerBar.Groups(UltraExplorerBar.Groups.Count - 1).Items.Count - 1).Settings.AppearancesSmall.Appearance.Image = 45
                        ' Only active positions add to Anzahl_WB. The value is added rather than
                        ' assigned, so the total builds on whatever Variablen_Zuruecksetzen left
                        ' in it.
                        VB_Allgemein.Anzahl_WB = VB_Allgemein.Anzahl_WB + VB_NavLabel(position).Anzahl
                End Select
            End If

            ' This runs on every pass of the loop. The net effect is that all groups are collapsed
            ' once the bar is built.
            UltraExplorerBar.Groups.CollapseAll()
        Next

        InitCreationFilterExplorerBar()
    End Sub

    ''' <summary>
    ''' Installs a RemoveQuickCustomizeButtonCreationFilter instance as the bar's creation filter.
    ''' Infragistics consults this filter while it creates the control's UI elements.
    ''' </summary>
    Private Sub InitCreationFilterExplorerBar()
        Me.UltraExplorerBar.CreationFilter = New RemoveQuickCustomizeButtonCreationFilter()
    End Sub

#End Region

#Region " Registrierprüfung "

    '***********************************************************
    '* Name:        Registrierung_pruefen (Function)            *
    '* Stand:       17.08.2006                                  *
    '* Parameters:  Keine                                       *
    '* Returns:     Keine                                       *
    '* Applies to:  Form_Zentrale.vb                            *
    '***********************************************************

    Private Sub Registrierung_pruefen()
        ' Keeps the enum's default value when StartUp succeeds. Only a failed StartUp stores the
        ' library's last error code here.
        Dim csErrorCode As eErrorCode
        Call sevLock_Init("Evsario GmbH", "<SEVLOCK-LIZENZNEHMER>", "<SEVLOCK-LIZENZSCHLUESSEL>")
        Select Case VB_Allgemein.Hersteller
            ' Hersteller 1 and 2 start the licence library under a different product name than
            ' every other Hersteller. Their licences and start counts are therefore tracked
            ' separately.
            Case 1, 2
                If Not sevLock_StartUp("WBK2009") Then
                    csErrorCode = sevLock_LastErrorCode()
                End If
            Case Else
                If Not sevLock_StartUp("WBK2006") Then
                    csErrorCode = sevLock_LastErrorCode()
                End If
        End Select

        ' Clearing the expired flag first lets Registrierung_aktivieren decide afresh from the
        ' current registration and start count. The same applies when this method runs again after
        ' a licence file has been loaded.
        sevLock_SetExpired(False)

        Registrierung_aktivieren()

        ' A WrongDate error from StartUp marks the licence as expired after the user has been
        ' warned.
        If csErrorCode = eErrorCode.ErrorCode_WrongDate Then
            MsgBox("ACHTUNG! Systemdatum wurde zurückgesetzt!")
            sevLock_SetExpired(1)
        End If
    End Sub

#End Region

#Region " Registrierprüfung "

    '***********************************************************
    '* Name:        Registrierung_aktivieren (Sub)              *
    '* Stand:       20.12.2006                                  *
    '* Parameters:  Keine                                       *
    '* Returns:     Keine                                       *
    '* Applies to:  Form_Zentrale.vb                            *
    '***********************************************************

    Private Sub Registrierung_aktivieren()
        ' The key file is read first, so sevLock_IsRegistered already reflects any Key.Key in the
        ' program folder.
        KeyFileLesen()

        ' Trial limit. Starts 0 to 10 show the demo panel, and any higher count expires the trial.
        Dim COS_nMaximaleStarts As Single = 10

        If sevLock_IsRegistered() Then
            ' --->>> Lizenzierte Version
            StripStatusLizenz.Text = "Lizenznehmer: " & sevLock_GetUserData(eUserData.UserName) & " - Lizenznummer: " & sevLock_GetUserData(eUserData.UserCompany)
            VB_Allgemein.Lizenznehmer = sevLock_GetUserData(eUserData.UserName)
            VB_Allgemein.Lizenznummer = sevLock_GetUserData(eUserData.UserCompany)
            ' <<<--- Lizenzierte Version
        Else
            ' --->>> Nicht lizenzierte Version
            Select Case sevLock_StartedCount()
                ' Example with StartedCount = 3: the text says 10 + 1 - 3 = 8 more tests remain,
                ' and the bar shows 10 - 3 = 7. At count 10 the text says 1 and the bar shows 0.
                ' Because this branch only handles counts of at most 10, the bar value never
                ' exceeds its Maximum.
                Case Is <= COS_nMaximaleStarts
                    ' --->>> Testphase anzeigen
                    ' ------------------------------------------------------------------------------------
                    PanelDemoversion.Visible = True

                    ProgressBar.Maximum = COS_nMaximaleStarts
                    Label_max_Starts.Text = COS_nMaximaleStarts
                    Label_Aktuell_Starts.Text = sevLock_StartedCount()
                    Label_Hinweis_Starts.Text = "Sie können diese Version noch " & COS_nMaximaleStarts + 1 - sevLock_StartedCount() & " mal testen. Die Berechnungsergebnisse in dieser Demoversion wurden absichtlich verfälscht."
                    ProgressBar.Value = COS_nMaximaleStarts - sevLock_StartedCount()
                    ' ------------------------------------------------------------------------------------
                    ' ---<<< Testphase anzeigen
                Case Else
                    sevLock_SetExpired(1)
            End Select

            ' This is true when the Case Else above has just expired the trial, or when the
            ' library already held an expired state.
            If sevLock_HasExpired() Then
                ' --->>> Test abgelaufen!
                ' ------------------------------------------------------------------------------------
                MsgBox("Die Testzeit ist abgelaufen!" & vbCrLf & vbCrLf & "Die Software wird beendet.")
                ' Set before Close so OnClosing neither asks nor saves. Close runs after Load:
                ' Mono disposes a form closed during Load and Show then fails on it.
                Sofortbeenden = 1
                Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
                ' ------------------------------------------------------------------------------------
                ' ---<<< Test abgelaufen!
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes Key.Key from the program folder to the licence library. LizenzdateiEinlesen_Click
    ''' copies a chosen file to exactly this path before it re-runs the check.
    ''' </summary>
    Private Sub KeyFileLesen()
        Static ReadKeyFileName As String
        Dim strKeyFile As String
        strKeyFile = My.Application.Info.DirectoryPath & "\Key.Key"

        Dim nErrorCode As Long

        Try
            If Len(strKeyFile) > 0 Then

                ReadKeyFileName = System.IO.Path.GetFullPath(strKeyFile)

                ' sevLock_ReadKeyFile returns a code, and a non-zero code means the read failed.
                ' Exceptions from the path handling or the library call go to the Catch below.
                nErrorCode = sevLock_ReadKeyFile(strKeyFile, 0)

                If Not nErrorCode = 0 Then ' Hier wird der nErrorCode abgefragt
                Else
                End If
            End If
        Catch
            MsgBox("Es ist ein Fehler beim Einlesen der Lizenzdatei aufgetreten!" & vbCrLf & vbCrLf & "Fehlernummer: " & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Fehler")
        End Try
    End Sub

    ''' <summary>
    ''' Calls sevLock_RemoveData with argument 1. The form's panels and labels are not refreshed
    ''' here.
    ''' </summary>
    Private Sub LizenzLöschen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LizenzLöschenToolStripMenuItem.Click
        sevLock_RemoveData(1)
    End Sub

    ''' <summary>
    ''' Handles both the menu item and the button on the demo panel. The chosen file overwrites
    ''' Key.Key, and then the full check runs again: library init, StartUp and activation.
    ''' </summary>
    Private Sub LizenzdateiEinlesen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LizenzdateiEinlesenToolStripMenuItem.Click, Button_Lizenzdatei_laden.Click
        Dim OpenFileDialog1 As New OpenFileDialog

        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.DefaultExt = "Key"
        OpenFileDialog1.DereferenceLinks = True
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.ShowHelp = True
        OpenFileDialog1.ShowReadOnly = False
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.ValidateNames = True
        OpenFileDialog1.Filter = "Lizenzdatei|*.Key"
        OpenFileDialog1.Title = "Wählen Sie eine Lizenzdatei aus."

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Guards the copy against an empty file name, even after an OK result.
            If Not OpenFileDialog1.FileName = "" Then
                My.Computer.FileSystem.CopyFile(OpenFileDialog1.FileName, My.Application.Info.DirectoryPath & "\Key.Key", True)
                Registrierung_pruefen()
                PanelDemoversion.Visible = False
            End If
        End If
    End Sub

#End Region

#Region " Projektgeschichten "

    ''' <summary>
    ''' Fills VB_Allgemein and VB_Bauteil_WB from the project source that fits the configured
    ''' Hersteller. If a project was loaded, it shows the summary window.
    ''' </summary>
    Private Sub Load_Projekt()

        Try
            ' --->>> EnEV Einträge 
            ' -----------------------------------------------------------------------------------------------
            SaveSetting("WBK2006", "EnEV", "Austauschdatei", My.Application.Info.DirectoryPath & "\ProjektDaten.dat")
            SaveSetting("WBK2006", "EnEV", "Startdatei", My.Application.Info.DirectoryPath & "\Waermebrueckenkatalog.exe")
            ' -----------------------------------------------------------------------------------------------
            ' <<<--- EnEV Einträge 


            Select Case VB_Allgemein.Hersteller
                ' The project folder is built by plain concatenation: the registry value Projekte,
                ' then "Projekte\", then the current project name. The Projekte value must
                ' therefore end in a backslash for ProjektDaten.VIS to be found.
                Case 9
                    Dim regkeyname As String
                    Dim ProjekteOrdner, UnterOrdner, Projekt As String
                    Dim objRegistryKey As Microsoft.Win32.RegistryKey
                    regkeyname = "Software\SOLAR COMPUTER\SOLAR32.ini\EinstellungenSC"
                    objRegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(regkeyname)

                    ProjekteOrdner = ""
                    UnterOrdner = ""
                    Projekt = ""

                    ProjekteOrdner = objRegistryKey.GetValue("Projekte", "")
                    UnterOrdner = "Projekte\"
                    Projekt = objRegistryKey.GetValue("AktuellesProjekt", "")

                    objRegistryKey.Close()


                    If FileIO.FileSystem.FileExists(ProjekteOrdner & UnterOrdner & Projekt & "\ProjektDaten.VIS") = True Then
                        Dim INI_Projekt_SC As IniReader

                        INI_Projekt_SC = New IniReader(ProjekteOrdner & UnterOrdner & Projekt & "\ProjektDaten.VIS")

                        Dim Buerozeile As String
                        Buerozeile = INI_Projekt_SC.ReadString("Allgemein", "Buerozeile", "")
                        ' A non-empty Bürozeile in the project file replaces the one read from
                        ' NavDaten.dat. An empty one keeps the earlier value.
                        If Not Buerozeile = "" Then VB_Allgemein.Buerozeile = Buerozeile

                        VB_Allgemein.Projektname = INI_Projekt_SC.ReadString("Allgemein", "Bauvorhaben", "")
                        VB_Allgemein.Flaeche = INI_Projekt_SC.ReadSingle("Allgemein", "Flaeche", "0")
                        Dim Anzahl_WB As Single = INI_Projekt_SC.ReadSingle("Allgemein", "Anzahl-WB", "0")
                        ' Clamping to UBound keeps an oversized Anzahl-WB in the file from
                        ' indexing past the end of VB_Bauteil_WB.
                        If Anzahl_WB > UBound(VB_Bauteil_WB) Then Anzahl_WB = UBound(VB_Bauteil_WB)

                        Dim a As Single
                        For a = 1 To Anzahl_WB
                            VB_Bauteil_WB(a).Bezeichnung = INI_Projekt_SC.ReadString("WB-" & a, "Bezeichnung", "")
                            ' Divides stored values by the country factor. In Swiss mode, a stored
                            ' Phi of 500 becomes 0.05.
                            VB_Bauteil_WB(a).Laenge = INI_Projekt_SC.ReadSingle("WB-" & a, "Laenge", "0") / VB_Allgemein.Landesmultiplikator
                            VB_Bauteil_WB(a).Phi = INI_Projekt_SC.ReadSingle("WB-" & a, "Phi", "0") / VB_Allgemein.Landesmultiplikator
                            VB_Bauteil_WB(a).ID = INI_Projekt_SC.ReadString("WB-" & a, "ID", "")
                            VB_Bauteil_WB(a).Auswahl1 = INI_Projekt_SC.ReadSingle("WB-" & a, "Auswahl-1", "0")
                            VB_Bauteil_WB(a).Auswahl2 = INI_Projekt_SC.ReadSingle("WB-" & a, "Auswahl-2", "0")
                            VB_Bauteil_WB(a).Auswahl3 = INI_Projekt_SC.ReadSingle("WB-" & a, "Auswahl-3", "0")
                            VB_Bauteil_WB(a).Auswahl4 = INI_Projekt_SC.ReadSingle("WB-" & a, "Auswahl-4", "0")
                        Next

                        ' Zusammenstellung aufrufen und Tabelle befüllen, da hier alle Zuweisungen vorgenommen worden sind
                        Form_Zusammenstellung.MdiParent = Me
                        Form_Zusammenstellung.Show()
                        Form_Zusammenstellung.Tabelle_Aktualisieren()
                    End If

                    ' For Hersteller 9 the project is tied to the external project folder. The
                    ' EnEV exit, open, save and ToolStripMenuItem5 menu entries are hidden.
                    ToolStripMenuItemBeendenEnEV.Visible = False

                    ToolStripMenuItemÖffnen.Visible = False
                    ToolStripMenuItemSpeichern.Visible = False
                    ToolStripMenuItem5.Visible = False

                Case Else
                    ' ----->>> EnEV und sonstige Hersteller
                    ' ----------------------------------------------------------------------------------------

                    Dim INI_ProjektDaten As IniReader
                    INI_ProjektDaten = New IniReader(My.Application.Info.DirectoryPath & "\ProjektDaten.dat")


                    ' Uebergabe = 1 means a project has been handed over in ProjektDaten.dat.
                    ' Every save in this file writes Uebergabe = 0, so a file written here is not
                    ' loaded again at the next start unless it is handed over anew.
                    Dim EnEV_Uebergabe As Single = INI_ProjektDaten.ReadSingle("Allgemein", "Uebergabe", "0")

                    Dim Buerozeile As String
                    Buerozeile = INI_ProjektDaten.ReadString("Allgemein", "Buerozeile", "")
                    If Not Buerozeile = "" Then VB_Allgemein.Buerozeile = Buerozeile

                    If EnEV_Uebergabe = 1 Then

                        VB_Allgemein.Projektname = INI_ProjektDaten.ReadString("Allgemein", "Bauvorhaben", "")
                        VB_Allgemein.Flaeche = INI_ProjektDaten.ReadSingle("Allgemein", "Flaeche", "0")
                        Dim Anzahl_WB As Single = INI_ProjektDaten.ReadSingle("Allgemein", "Anzahl-WB", "0")
                        If Anzahl_WB > UBound(VB_Bauteil_WB) Then Anzahl_WB = UBound(VB_Bauteil_WB)

                        Dim a As Single
                        For a = 1 To Anzahl_WB
                            VB_Bauteil_WB(a).Bezeichnung = INI_ProjektDaten.ReadString("WB-" & a, "Bezeichnung", "")
                            VB_Bauteil_WB(a).Laenge = INI_ProjektDaten.ReadSingle("WB-" & a, "Laenge", "0") / VB_Allgemein.Landesmultiplikator
                            VB_Bauteil_WB(a).Phi = INI_ProjektDaten.ReadSingle("WB-" & a, "Phi", "0") / VB_Allgemein.Landesmultiplikator
                            VB_Bauteil_WB(a).ID = INI_ProjektDaten.ReadString("WB-" & a, "ID", "")
                            VB_Bauteil_WB(a).Auswahl1 = INI_ProjektDaten.ReadSingle("WB-" & a, "Auswahl-1", "0")
                            VB_Bauteil_WB(a).Auswahl2 = INI_ProjektDaten.ReadSingle("WB-" & a, "Auswahl-2", "0")
                            VB_Bauteil_WB(a).Auswahl3 = INI_ProjektDaten.ReadSingle("WB-" & a, "Auswahl-3", "0")
                            VB_Bauteil_WB(a).Auswahl4 = INI_ProjektDaten.ReadSingle("WB-" & a, "Auswahl-4", "0")
                        Next

                        ' Zusammenstellung aufrufen und Tabelle befüllen, da hier alle Zuweisungen vorgenommen worden sind
                        Form_Zusammenstellung.MdiParent = Me
                        Form_Zusammenstellung.Show()
                        Form_Zusammenstellung.Tabelle_Aktualisieren()
                        ' The EnEV exit entry is shown only when a handed-over project was
                        ' actually loaded.
                        ToolStripMenuItemBeendenEnEV.Visible = True
                    Else
                        ToolStripMenuItemBeendenEnEV.Visible = False
                    End If
                    ' <<<--- EnEV und sonstige Hersteller

            End Select


        Catch ex As Exception
            MsgBox("Es ist ein Fehler beim Einlesen der Projektdatei aufgetreten!" & vbCrLf & vbCrLf & "Fehlernummer: " & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Fehler")

        End Try
    End Sub

    ''' <summary>
    ''' Picks the save target by Hersteller: the external project folder for 9, and ProjektDaten.dat
    ''' in the program folder for all others. It is called from OnClosing after a Yes and from the
    ''' EnEV exit entry.
    ''' </summary>
    Private Sub Save_Projekt()
        Try
            Select Case VB_Allgemein.Hersteller
                Case 9
                    Save_Projekt_Solar_Computer()
                Case Else
                    Save_Projekt_Normal()
            End Select
        Catch ex As Exception
            MsgBox("Es ist ein Fehler beim Speichern der Projektdatei aufgetreten!" & vbCrLf & vbCrLf & "Fehlernummer: " & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Fehler")

        End Try

    End Sub

    ''' <summary>
    ''' Writes two files into the current external project folder. ProjektDaten.VIS is in INI form,
    ''' and DYWBK000.VIS is a plain text export. The folder is located through the same registry
    ''' lookup that Load_Projekt uses.
    ''' </summary>
    Public Sub Save_Projekt_Solar_Computer()
        Try

            Dim regkeyname As String
            Dim ProjekteOrdner, UnterOrdner, Projekt As String
            Dim objRegistryKey As Microsoft.Win32.RegistryKey
            regkeyname = "Software\SOLAR COMPUTER\SOLAR32.ini\EinstellungenSC"
            objRegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(regkeyname)

            ProjekteOrdner = ""
            UnterOrdner = ""
            Projekt = ""

            ProjekteOrdner = objRegistryKey.GetValue("Projekte", "")
            UnterOrdner = "Projekte\"
            Projekt = objRegistryKey.GetValue("AktuellesProjekt", "")

            objRegistryKey.Close()

            ' Deleting the file first means WB-n sections from an earlier, longer list do not
            ' survive. Only sections 1 to Anzahl_WB are rewritten.
            If FileIO.FileSystem.FileExists(ProjekteOrdner & UnterOrdner & Projekt & "\ProjektDaten.VIS") = True Then
                Kill(ProjekteOrdner & UnterOrdner & Projekt & "\ProjektDaten.VIS")
            End If

            Dim a, Anzahl_WB, IDt As Single

            Dim INI_ProjektDaten As IniReader
            INI_ProjektDaten = New IniReader(ProjekteOrdner & UnterOrdner & Projekt & "\ProjektDaten.VIS")

            ' Uebergabe = 0 and Uebernahme = 1 record that the list has been returned, not newly
            ' handed over.
            INI_ProjektDaten.Write("Allgemein", "Uebergabe", 0)
            INI_ProjektDaten.Write("Allgemein", "Uebernahme", 1)


            INI_ProjektDaten.Write("Allgemein", "Bauvorhaben", VB_Allgemein.Projektname)
            INI_ProjektDaten.Write("Allgemein", "Flaeche", VB_Allgemein.Flaeche.ToString)

            Anzahl_WB = 0

            ' Anzahl_WB becomes the highest slot from 1 to 100 that has a non-empty ID, not the
            ' number of filled slots. For example, IDs in slots 1, 2 and 5 give 5, and slots 3 and
            ' 4 are then written with empty fields.
            For a = 1 To 100
                If Not VB_Bauteil_WB(a).ID = "" Then
                    Anzahl_WB = a
                End If
            Next

            INI_ProjektDaten.Write("Allgemein", "Anzahl-WB", Anzahl_WB.ToString)


            For a = 1 To Anzahl_WB
                INI_ProjektDaten.Write("WB-" & a, "Bezeichnung", VB_Bauteil_WB(a).Bezeichnung)
                ' Multiplying by the country factor reverses the division done on load, so 2.5 in
                ' Swiss mode is written as 25000. ToString formats the number with the current
                ' culture's decimal separator.
                INI_ProjektDaten.Write("WB-" & a, "Laenge", (VB_Bauteil_WB(a).Laenge * VB_Allgemein.Landesmultiplikator).ToString)
                INI_ProjektDaten.Write("WB-" & a, "Phi", (VB_Bauteil_WB(a).Phi * VB_Allgemein.Landesmultiplikator).ToString)
                INI_ProjektDaten.Write("WB-" & a, "ID", VB_Bauteil_WB(a).ID)
                INI_ProjektDaten.Write("WB-" & a, "Auswahl-1", VB_Bauteil_WB(a).Auswahl1.ToString)
                INI_ProjektDaten.Write("WB-" & a, "Auswahl-2", VB_Bauteil_WB(a).Auswahl2.ToString)
                INI_ProjektDaten.Write("WB-" & a, "Auswahl-3", VB_Bauteil_WB(a).Auswahl3.ToString)
                INI_ProjektDaten.Write("WB-" & a, "Auswahl-4", VB_Bauteil_WB(a).Auswahl4.ToString)
            Next


            ' VB ASCII Datei schreiben
            If FileIO.FileSystem.FileExists(ProjekteOrdner & UnterOrdner & Projekt & "\DYWBK000.VIS") = True Then
                Kill(ProjekteOrdner & UnterOrdner & Projekt & "\DYWBK000.VIS")
            End If


            ' FileMode.Create together with the Kill above ensures DYWBK000.VIS holds only this
            ' export. It has a [DATEI] header followed by one [WBK] block per slot.
            Dim objFS As New System.IO.FileStream(ProjekteOrdner & UnterOrdner & Projekt & "\DYWBK000.VIS", IO.FileMode.Create)
            Dim objSW As New System.IO.StreamWriter(objFS)
            objSW.WriteLine("[DATEI]")
            objSW.WriteLine("CONTROL=""DYWBK000""")
            objSW.WriteLine("QUELLE=""VIS""")

            For IDt = 1 To Anzahl_WB
                objSW.WriteLine("")
                objSW.WriteLine("[WBK]")

                ' Pads the slot number to three digits: 7 becomes "007", 42 becomes "042" and 100
                ' stays "100". The scan above caps Anzahl_WB at 100, so one of these cases always
                ' matches.
                Select Case IDt
                    Case 1 To 9
                        objSW.WriteLine("WB_ID=""00" & IDt & """")

                    Case 10 To 99
                        objSW.WriteLine("WB_ID=""0" & IDt & """")

                    Case 100 To 999
                        objSW.WriteLine("WB_ID=""" & IDt & """")

                End Select
                objSW.WriteLine("WB_BEZ=""" & VB_Bauteil_WB(IDt).Bezeichnung & """")
                objSW.WriteLine("WB_PSI=" & (VB_Bauteil_WB(IDt).Phi * VB_Allgemein.Landesmultiplikator).ToString)
                objSW.WriteLine("WB_L=" & (VB_Bauteil_WB(IDt).Laenge * VB_Allgemein.Landesmultiplikator).ToString)
            Next

            ' Closing the writer flushes the buffered text and also closes the underlying
            ' FileStream.
            objSW.Close()


        Catch ex As Exception
            MsgBox("Es ist ein Fehler beim Speichern der Projektdatei aufgetreten!" & vbCrLf & vbCrLf & "Fehlernummer: " & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Fehler")

        End Try

    End Sub

    ''' <summary>
    ''' Rewrites ProjektDaten.dat in the program folder. The file is deleted first so no WB-n
    ''' sections remain from a longer earlier list. It uses the same key layout that Load_Projekt
    ''' reads.
    ''' </summary>
    Private Sub Save_Projekt_Normal()
        Try
            If FileIO.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\ProjektDaten.dat") = True Then
                Kill(My.Application.Info.DirectoryPath & "\ProjektDaten.dat")
            End If

            Dim a, Anzahl_WB As Single

            Dim INI_ProjektDaten As IniReader
            INI_ProjektDaten = New IniReader(My.Application.Info.DirectoryPath & "\ProjektDaten.dat")

            INI_ProjektDaten.Write("Allgemein", "Uebergabe", 0)
            INI_ProjektDaten.Write("Allgemein", "Uebernahme", 1)


            INI_ProjektDaten.Write("Allgemein", "Bauvorhaben", VB_Allgemein.Projektname)

            Anzahl_WB = 0

            For a = 1 To 100
                If Not VB_Bauteil_WB(a).ID = "" Then
                    Anzahl_WB = a
                End If
            Next

            INI_ProjektDaten.Write("Allgemein", "Anzahl-WB", Anzahl_WB.ToString)


            For a = 1 To Anzahl_WB
                INI_ProjektDaten.Write("WB-" & a, "Bezeichnung", VB_Bauteil_WB(a).Bezeichnung)
                INI_ProjektDaten.Write("WB-" & a, "Laenge", (VB_Bauteil_WB(a).Laenge * VB_Allgemein.Landesmultiplikator).ToString)
                INI_ProjektDaten.Write("WB-" & a, "Phi", (VB_Bauteil_WB(a).Phi * VB_Allgemein.Landesmultiplikator).ToString)
                INI_ProjektDaten.Write("WB-" & a, "ID", VB_Bauteil_WB(a).ID)
                INI_ProjektDaten.Write("WB-" & a, "Auswahl-1", VB_Bauteil_WB(a).Auswahl1.ToString)
                INI_ProjektDaten.Write("WB-" & a, "Auswahl-2", VB_Bauteil_WB(a).Auswahl2.ToString)
                INI_ProjektDaten.Write("WB-" & a, "Auswahl-3", VB_Bauteil_WB(a).Auswahl3.ToString)
                INI_ProjektDaten.Write("WB-" & a, "Auswahl-4", VB_Bauteil_WB(a).Auswahl4.ToString)
            Next

        Catch ex As Exception
            MsgBox("Es ist ein Fehler beim Speichern der Projektdatei aufgetreten!" & vbCrLf & vbCrLf & "Fehlernummer: " & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Fehler")

        End Try
    End Sub

    ''' <summary>
    ''' Reads a user-chosen .WBK file in the same INI layout that ToolStripMenuItemSpeichern_Click
    ''' writes. It then shows the loaded list in the summary window.
    ''' </summary>
    Private Sub ToolStripMenuItemÖffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemÖffnen.Click
        Dim OpenFileDialog1 As New OpenFileDialog

        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.DefaultExt = "txt"
        OpenFileDialog1.DereferenceLinks = True
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.ShowHelp = True
        OpenFileDialog1.ShowReadOnly = False
        OpenFileDialog1.ReadOnlyChecked = False
        OpenFileDialog1.ValidateNames = True
        OpenFileDialog1.Filter = "WBK-2006 Datei|*.WBK"
        OpenFileDialog1.Title = "Wählen Sie eine Datei aus."

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            Dim INI_ProjektDaten As IniReader
            INI_ProjektDaten = New IniReader(OpenFileDialog1.FileName)

            ' Slots above the file's count must not keep the previous project's bridges.
            Variablen_Zuruecksetzen()
            VB_Allgemein.Projektname = INI_ProjektDaten.ReadString("Allgemein", "Bauvorhaben", "")
            ' Unlike the two startup loaders, this path also divides Flaeche by the country
            ' factor. That matches the multiplied value ToolStripMenuItemSpeichern_Click writes.
            VB_Allgemein.Flaeche = INI_ProjektDaten.ReadSingle("Allgemein", "Flaeche", "0") / VB_Allgemein.Landesmultiplikator

            Dim Anzahl_WB As Single = INI_ProjektDaten.ReadSingle("Allgemein", "Anzahl-WB", "0")
            ' Clamped to the array bound, so a file claiming more bridges than VB_Bauteil_WB holds
            ' reads only as many as fit.
            If Anzahl_WB > UBound(VB_Bauteil_WB) Then Anzahl_WB = UBound(VB_Bauteil_WB)

            Dim a As Single
            For a = 1 To Anzahl_WB
                VB_Bauteil_WB(a).Bezeichnung = INI_ProjektDaten.ReadString("WB-" & a, "Bezeichnung", "")
                VB_Bauteil_WB(a).Laenge = INI_ProjektDaten.ReadSingle("WB-" & a, "Laenge", "0") / VB_Allgemein.Landesmultiplikator
                VB_Bauteil_WB(a).Phi = INI_ProjektDaten.ReadSingle("WB-" & a, "Phi", "0") / VB_Allgemein.Landesmultiplikator
                VB_Bauteil_WB(a).ID = INI_ProjektDaten.ReadString("WB-" & a, "ID", "")
                VB_Bauteil_WB(a).Auswahl1 = INI_ProjektDaten.ReadSingle("WB-" & a, "Auswahl-1", "0")
                VB_Bauteil_WB(a).Auswahl2 = INI_ProjektDaten.ReadSingle("WB-" & a, "Auswahl-2", "0")
                VB_Bauteil_WB(a).Auswahl3 = INI_ProjektDaten.ReadSingle("WB-" & a, "Auswahl-3", "0")
                VB_Bauteil_WB(a).Auswahl4 = INI_ProjektDaten.ReadSingle("WB-" & a, "Auswahl-4", "0")
            Next

            ' Zusammenstellung aufrufen und Tabelle befüllen, da hier alle Zuweisungen vorgenommen worden sind
            Form_Zusammenstellung.MdiParent = Me
            Form_Zusammenstellung.Show()
            Form_Zusammenstellung.Tabelle_Aktualisieren()

        End If

    End Sub

    ''' <summary>
    ''' Writes the current project to a chosen .WBK file. The default file name is taken from the
    ''' project name. Flaeche, lengths and Phi values are multiplied by the country factor, which
    ''' ToolStripMenuItemÖffnen_Click later divides out again.
    ''' </summary>
    Private Sub ToolStripMenuItemSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSpeichern.Click
        Dim SaveFileDialog1 As New SaveFileDialog

        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.CreatePrompt = False
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.ValidateNames = True
        SaveFileDialog1.ShowHelp = True
        SaveFileDialog1.DefaultExt = "WBK"
        SaveFileDialog1.FileName = VB_Allgemein.Projektname & ".WBK"
        SaveFileDialog1.Filter = "WBK-2006 Datei|*.WBK"
        SaveFileDialog1.FilterIndex = 1

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

            Dim INI_ProjektDaten As IniReader
            INI_ProjektDaten = New IniReader(SaveFileDialog1.FileName)


            INI_ProjektDaten.Write("Allgemein", "Bauvorhaben", VB_Allgemein.Projektname)
            INI_ProjektDaten.Write("Allgemein", "Flaeche", (VB_Allgemein.Flaeche * VB_Allgemein.Landesmultiplikator).ToString)

            Dim a, Anzahl_WB As Single


            Anzahl_WB = 0

            ' As in the other save paths, the count is the highest slot from 1 to 100 with a
            ' non-empty ID.
            For a = 1 To 100
                If Not VB_Bauteil_WB(a).ID = "" Then
                    Anzahl_WB = a
                End If
            Next

            INI_ProjektDaten.Write("Allgemein", "Anzahl-WB", Anzahl_WB.ToString)


            For a = 1 To Anzahl_WB
                INI_ProjektDaten.Write("WB-" & a, "Bezeichnung", VB_Bauteil_WB(a).Bezeichnung)
                INI_ProjektDaten.Write("WB-" & a, "Laenge", (VB_Bauteil_WB(a).Laenge * VB_Allgemein.Landesmultiplikator).ToString)
                INI_ProjektDaten.Write("WB-" & a, "Phi", (VB_Bauteil_WB(a).Phi * VB_Allgemein.Landesmultiplikator).ToString)
                INI_ProjektDaten.Write("WB-" & a, "ID", VB_Bauteil_WB(a).ID)
                INI_ProjektDaten.Write("WB-" & a, "Auswahl-1", VB_Bauteil_WB(a).Auswahl1.ToString)
                INI_ProjektDaten.Write("WB-" & a, "Auswahl-2", VB_Bauteil_WB(a).Auswahl2.ToString)
                INI_ProjektDaten.Write("WB-" & a, "Auswahl-3", VB_Bauteil_WB(a).Auswahl3.ToString)
                INI_ProjektDaten.Write("WB-" & a, "Auswahl-4", VB_Bauteil_WB(a).Auswahl4.ToString)
            Next

        End If
    End Sub

    Private Sub ToolStripMenuItemProjektdaten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemProjektdaten.Click
        Form_Projekt.Show()
    End Sub

    ''' <summary>
    ''' Setting the flag before Close makes OnClosing skip both its prompt and its own save. The
    ''' explicit Save_Projekt here is therefore the only save on this path.
    ''' </summary>
    Private Sub ToolStripMenuItemBeendenEnEV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemBeendenEnEV.Click
        Sofortbeenden = 1

        ' Projektdaten speichern
        Save_Projekt()

        Me.Close()
    End Sub

#End Region

#Region " Daten Suchen & Zusammenstellung "

    Private Sub ToolStripMenuItemBeenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemBeenden.Click
        ' Goes through OnClosing, so the user is asked and, after a Yes, the project is saved.
        Me.Close()
    End Sub

    Private Sub SuchenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuchenToolStripMenuItem.Click
        ' Creates a new instance on each click, so several search windows can be open at once.
        Dim Suchmaske As Form_Suchen = New Form_Suchen()

        Suchmaske.MdiParent = Me
        Suchmaske.Show()
    End Sub

    Private Sub ZusammenstellungToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZusammenstellungToolStripMenuItem.Click
        ' Uses the form's default instance, which Load_Projekt and the open and new handlers also
        ' fill. All these paths therefore share one summary window.
        Form_Zusammenstellung.MdiParent = Me
        Form_Zusammenstellung.Show()
    End Sub

#End Region

#Region " Inhalt und Infos "

    Private Sub InhaltToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InhaltToolStripMenuItem.Click
        Try
            Dim Fensterinhalt As Form_Webbrowser = New Form_Webbrowser()

            Fensterinhalt.MdiParent = Me
            Fensterinhalt.Show()
        Catch When Err.Number = 53
            MsgBox("Datei nicht gefunden!")
        Catch
            MsgBox("Fehler Nr.:" & Err.Number)
        End Try
    End Sub

    Private Sub InfosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfosToolStripMenuItem.Click
        ' Chooses the splash form by Hersteller in the same way as Timer2_Tick.
        Select Case VB_Allgemein.Hersteller
            Case 6
                Form_SplashScreen_EVA.ShowDialog()
            Case 9
                Form_SplashScreen_Solar_Computer.ShowDialog()
            Case Else
                Form_SplashScreen.ShowDialog()
        End Select
    End Sub

#End Region

#Region " Infragistics "

#Region " Navigationbar "

    Private Sub UltraExplorerBar_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar.ItemClick
        StatusLabel_Copyright.Text = VB_Allgemein.Copyright

        If e.Item.Key <> "" Then
            Dim Fensterinhalt As Form_Katalog = New Form_Katalog(e.Item.Key, 0, 0)


            Fensterinhalt.MdiParent = Me
            Fensterinhalt.Show()
        End If
    End Sub

    ''' <summary>
    ''' Shows Bild-2.gif from Daten\DIN\&lt;item key&gt; while the preview menu entry is checked. It
    ''' then starts Timer1, whose first tick hides the picture again.
    ''' </summary>
    Private Sub UltraExplorerBar_Vorschaubild(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        If Not e.Item.Key = "" Then
            If VorschaufensterToolStripMenuItem.Checked = True Then
                Dim DINOrdner As String
                DINOrdner = My.Application.Info.DirectoryPath + "\Daten\DIN\" + e.Item.Key

                PictureVorschau.Image = Image.FromFile(IO.Path.GetFullPath(DINOrdner & "\Bild-2.gif"))

                PictureVorschau.Visible = True

                Timer1.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stopping the timer makes each preview a single timed display.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        PictureVorschau.Visible = False
        Timer1.Stop()
    End Sub

#End Region

#Region " Einstellungen "

    ''' <summary>
    ''' Toggles the navigation bar's visibility and keeps the menu check mark in step with it.
    ''' </summary>
    Private Sub NavigationsleisteAusanschaltenToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NavigationsleisteAusanschaltenToolStripMenuItem2.Click
        If UltraExplorerBar.Visible = True Then
            UltraExplorerBar.Visible = False
            NavigationsleisteAusanschaltenToolStripMenuItem2.Checked = False
        Else
            UltraExplorerBar.Visible = True
            NavigationsleisteAusanschaltenToolStripMenuItem2.Checked = True
        End If

    End Sub


#End Region

#End Region

    ''' <summary>
    ''' Clears the shared project state through Variablen_Zuruecksetzen. It then refreshes the
    ''' summary table so the table shows the empty list.
    ''' </summary>
    Private Sub NeuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuToolStripMenuItem.Click
        Variablen_Zuruecksetzen()
        Form_Zusammenstellung.MdiParent = Me
        Form_Zusammenstellung.Show()
        Form_Zusammenstellung.Tabelle_Aktualisieren()
    End Sub

    ''' <summary>
    ''' This check state is the only switch the preview handler tests before it loads an image.
    ''' </summary>
    Private Sub VorschaufensterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VorschaufensterToolStripMenuItem.Click
        If VorschaufensterToolStripMenuItem.Checked = True Then
            VorschaufensterToolStripMenuItem.Checked = False
        Else
            VorschaufensterToolStripMenuItem.Checked = True
        End If
    End Sub

    Private Sub Button_Demo_starten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Demo_starten.Click
        ' Hides the demo panel and continues in trial mode. The start count was already taken
        ' during the licence check.
        PanelDemoversion.Visible = False
    End Sub


    Private Sub DatenKonvertierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatenKonvertierenToolStripMenuItem.Click
        ' Opens the conversion dialog modally, which blocks the main window until it closes.
        Form_Daten_Konvertieren.ShowDialog()
    End Sub
End Class
