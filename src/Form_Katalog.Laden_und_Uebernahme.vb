Partial Public Class Form_Katalog
    Inherits System.Windows.Forms.Form

    Friend WithEvents Auswahl_Bauteil_4 As System.Windows.Forms.ComboBox
    Friend WithEvents Auswahl_Bauteil_3 As System.Windows.Forms.ComboBox
    Friend WithEvents Auswahl_Bauteil_2 As System.Windows.Forms.ComboBox
    Friend WithEvents Auswahl_Bauteil_1 As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TextBox_Laenge As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Bezeichnung As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Zero takes the entry into the first free slot; one overwrites the slot already held in
    ''' VB_Bauteil_Nr.
    ''' </summary>
    Dim VB_Bauteil_Typ As Single
    Dim VB_Bauteil_Nr As Single
    Dim VB_Bauteil_Phi As Single
    Dim VB_Verzeichnis_WB As String
    ''' <summary>
    ''' 0 while Form_Katalog_Load fills the lists, 1 once a variant choice may refresh the form.
    ''' </summary>
    Dim VB_Einlesen As Single

    ''' <summary>
    ''' Slots 1–8 hold the materials shown in the table. Index 0 is never used.
    ''' </summary>
    Dim VB_Bauteil_Name(8) As String                 'Variable für Systemstring
    Dim VB_Bauteil_Dichte(8) As Single               'Variable für Systemzahl
    Dim VB_Bauteil_Lambda(8) As Single               'Variable für Systemzahl
    Dim VB_Bauteil_Dicke(8) As Single                'Variable für Systemzahl

    Dim VB_Bauteil_Name_Variable_1(15) As String     'Variable für Systemstring
    Dim VB_Bauteil_Dichte_Variable_1(15) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Lambda_Variable_1(15) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Dicke_Variable_1(15) As Single    'Variable für Systemzahl
    Dim VB_Bauteil_Name_Variable_2(10) As String     'Variable für Systemstring
    Dim VB_Bauteil_Dichte_Variable_2(10) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Lambda_Variable_2(10) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Dicke_Variable_2(10) As Single    'Variable für Systemzahl
    Dim VB_Bauteil_Name_Variable_3(10) As String     'Variable für Systemstring
    Dim VB_Bauteil_Dichte_Variable_3(10) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Lambda_Variable_3(10) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Dicke_Variable_3(10) As Single    'Variable für Systemzahl
    Dim VB_Bauteil_Name_Variable_4(10) As String     'Variable für Systemstring
    Dim VB_Bauteil_Dichte_Variable_4(10) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Lambda_Variable_4(10) As Single   'Variable für Systemzahl
    Dim VB_Bauteil_Dicke_Variable_4(10) As Single    'Variable für Systemzahl

    ''' <summary>
    ''' Verzeichnis is the detail folder under Daten\DIN. Nr is the slot to edit and Typ 1 edits
    ''' it; Typ 0 takes the bridge into the first free slot.
    ''' </summary>
    Public Sub New(ByVal Verzeichnis As String, ByVal Nr As Single, ByVal Typ As Single)

        InitializeComponent()

        VB_Verzeichnis_WB = Verzeichnis
        VB_Bauteil_Nr = Nr
        VB_Bauteil_Typ = Typ

    End Sub

    '-----------------------------------------------------------------------------------------------
    ' Detail laden
    '-----------------------------------------------------------------------------------------------
    Private Sub Form_Katalog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim IniFile As New IniReader(My.Application.Info.DirectoryPath & "\Daten\DIN\" & VB_Verzeichnis_WB & "\BauteilDaten.dat")
        Dim Anzahl_Variablen As Long
        Dim i As Single

        ' Setting the lists below raises SelectedIndexChanged; the flag keeps those from
        ' refreshing with half the choices made, and the one refresh runs at the end.
        VB_Einlesen = 0

        Baustoffe_Laden()

        ' Only the lists of the variables the detail has are filled and shown.
        Anzahl_Variablen = IniFile.ReadLong("Allgemein", "AnzahlVariablen", 1)
        If Anzahl_Variablen >= 1 Then
            For i = 1 To IniFile.ReadLong("Variable-1", "Anzahl", 0)
                Auswahl_Bauteil_1.Items.Add(VB_Bauteil_Name_Variable_1(i))
            Next
        End If
        If Anzahl_Variablen >= 2 Then
            For i = 1 To IniFile.ReadLong("Variable-2", "Anzahl", 0)
                Auswahl_Bauteil_2.Items.Add(VB_Bauteil_Name_Variable_2(i))
            Next
            Label_Bauteil_2.Visible = True
            Auswahl_Bauteil_2.Visible = True
        End If
        If Anzahl_Variablen >= 3 Then
            For i = 1 To IniFile.ReadLong("Variable-3", "Anzahl", 0)
                Auswahl_Bauteil_3.Items.Add(VB_Bauteil_Name_Variable_3(i))
            Next
            Label_Bauteil_3.Visible = True
            Auswahl_Bauteil_3.Visible = True
        End If
        If Anzahl_Variablen >= 4 Then
            For i = 1 To IniFile.ReadLong("Variable-4", "Anzahl", 0)
                Auswahl_Bauteil_4.Items.Add(VB_Bauteil_Name_Variable_4(i))
            Next
            Label_Bauteil_4.Visible = True
            Auswahl_Bauteil_4.Visible = True
        End If

        'Bauteilname auslesen
        Datenbanklabel_0.Text = IniFile.ReadString("Allgemein", "Bauteilname-1", "")
        Datenbanklabel_1.Text = IniFile.ReadString("Allgemein", "Bauteilname-2", "")
        Datenbanklabel_2.Text = IniFile.ReadString("Allgemein", "Bauteilname-3", "")
        Datenbanklabel_3.Text = IniFile.ReadString("Allgemein", "Bauteilname-4", "")

        'Beschreibung laden
        Textfeld_Bemerkung.LoadFile(My.Application.Info.DirectoryPath & "\Daten\DIN\" & VB_Verzeichnis_WB & "\BauteilDaten.rtf")

        ' Typ 1 reopens the slot with its stored choices; otherwise each list starts at its first
        ' variant.
        Select Case VB_Bauteil_Typ
            Case 1
                TextBox_Bezeichnung.Text = VB_Bauteil_WB(VB_Bauteil_Nr).Bezeichnung
                TextBox_Laenge.Text = VB_Bauteil_WB(VB_Bauteil_Nr).Laenge
                Auswahl_Bauteil_1.SelectedIndex = VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl1
                Auswahl_Bauteil_2.SelectedIndex = VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl2
                Auswahl_Bauteil_3.SelectedIndex = VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl3
                Auswahl_Bauteil_4.SelectedIndex = VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl4
            Case Else
                If Auswahl_Bauteil_1.Items.Count > 0 Then Auswahl_Bauteil_1.SelectedIndex = 0
                If Auswahl_Bauteil_2.Items.Count > 0 Then Auswahl_Bauteil_2.SelectedIndex = 0
                If Auswahl_Bauteil_3.Items.Count > 0 Then Auswahl_Bauteil_3.SelectedIndex = 0
                If Auswahl_Bauteil_4.Items.Count > 0 Then Auswahl_Bauteil_4.SelectedIndex = 0
        End Select

        VB_Einlesen = 1
        Alles_Aktualisieren()

    End Sub


    '-----------------------------------------------------------------------------------------------
    ' Baustoffe und Varianten aus BauteilDaten.dat lesen
    '-----------------------------------------------------------------------------------------------
    Private Sub Baustoffe_Laden()

        Dim IniFile As New IniReader(My.Application.Info.DirectoryPath & "\Daten\DIN\" & VB_Verzeichnis_WB & "\BauteilDaten.dat")
        Dim i As Single

        'Variablen Baustoff auslesen
        For i = 1 To 8
            VB_Bauteil_Name(i) = IniFile.ReadString("Bauteil", "Name-" & i, "")
            ' Numeric values are stored times 1000 in the file, e.g. 2100 → 2.1.
            VB_Bauteil_Dichte(i) = IniFile.ReadSingle("Bauteil", "Dichte-" & i, "0") / 1000
            VB_Bauteil_Lambda(i) = IniFile.ReadSingle("Bauteil", "Lambda-" & i, "0") / 1000
            VB_Bauteil_Dicke(i) = IniFile.ReadSingle("Bauteil", "Dicke-" & i, "0") / 1000
        Next

        'Variable ausw. Baustoffe aus BauteilDaten.dat für Variable 1 auslesen
        For i = 1 To 15
            VB_Bauteil_Name_Variable_1(i) = IniFile.ReadString("Variable-1", "Name-Variable-" & i, "")
            VB_Bauteil_Dichte_Variable_1(i) = IniFile.ReadSingle("Variable-1", "Dichte-Variable-" & i, "0") / 1000
            VB_Bauteil_Lambda_Variable_1(i) = IniFile.ReadSingle("Variable-1", "Lambda-Variable-" & i, "0") / 1000
            VB_Bauteil_Dicke_Variable_1(i) = IniFile.ReadSingle("Variable-1", "Dicke-Variable-" & i, "0") / 1000
        Next

        'Variable ausw. Baustoffe aus BauteilDaten.dat für Variable 2 bis 4 auslesen
        For i = 1 To 10
            VB_Bauteil_Name_Variable_2(i) = IniFile.ReadString("Variable-2", "Name-Variable-" & i, "")
            VB_Bauteil_Name_Variable_3(i) = IniFile.ReadString("Variable-3", "Name-Variable-" & i, "")
            VB_Bauteil_Name_Variable_4(i) = IniFile.ReadString("Variable-4", "Name-Variable-" & i, "")

            VB_Bauteil_Dichte_Variable_2(i) = IniFile.ReadSingle("Variable-2", "Dichte-Variable-" & i, "0") / 1000
            VB_Bauteil_Dichte_Variable_3(i) = IniFile.ReadSingle("Variable-3", "Dichte-Variable-" & i, "0") / 1000
            VB_Bauteil_Dichte_Variable_4(i) = IniFile.ReadSingle("Variable-4", "Dichte-Variable-" & i, "0") / 1000

            VB_Bauteil_Lambda_Variable_2(i) = IniFile.ReadSingle("Variable-2", "Lambda-Variable-" & i, "0") / 1000
            VB_Bauteil_Lambda_Variable_3(i) = IniFile.ReadSingle("Variable-3", "Lambda-Variable-" & i, "0") / 1000
            VB_Bauteil_Lambda_Variable_4(i) = IniFile.ReadSingle("Variable-4", "Lambda-Variable-" & i, "0") / 1000

            VB_Bauteil_Dicke_Variable_2(i) = IniFile.ReadSingle("Variable-2", "Dicke-Variable-" & i, "0") / 1000
            VB_Bauteil_Dicke_Variable_3(i) = IniFile.ReadSingle("Variable-3", "Dicke-Variable-" & i, "0") / 1000
            VB_Bauteil_Dicke_Variable_4(i) = IniFile.ReadSingle("Variable-4", "Dicke-Variable-" & i, "0") / 1000
        Next

    End Sub


    '-----------------------------------------------------------------------------------------------
    ' Alles aktualisieren
    '-----------------------------------------------------------------------------------------------
    Private Sub Alles_Aktualisieren()

        ' Baustoffe_Fuellen puts the chosen variants into the slots that U_Wert_Fuellen reads, so
        ' it runs first.
        Baustoffe_Fuellen()
        Bilder_Laden()
        U_Wert_Fuellen()
        Phi_Fuellen()

    End Sub

    Private Sub ButtonUebernahme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUebernahme.Click
        Dim i As Single

        Select Case VB_Allgemein.Hersteller
            Case 9
                'In Solar-Computer Excel wird keine Bauteillänge benötigt
            Case Else
                ' OrElse keeps CSng from running on non-numeric text. Both message buttons end
                ' here and nothing is taken over.
                If Not IsNumeric(TextBox_Laenge.Text) OrElse CSng(TextBox_Laenge.Text) = 0 Then
                    MsgBox("Bitte geben Sie eine Bauteillänge ein.", MsgBoxStyle.OkCancel, "Achtung!!")
                    ' Index 2 is the third tab, the one with the length box.
                    Me.TabControl1.SelectTab(2)
                    Me.TextBox_Laenge.SelectAll()
                    Exit Sub
                End If

        End Select

        Select Case VB_Bauteil_Typ
                    Case 0:
                        ' A slot is free while its ID is empty, and slot 0 is never used. If all
                        ' 100 are taken, VB_Bauteil_Nr keeps its old value and that slot is
                        ' overwritten.
                        For i = 1 To 100
                            If VB_Bauteil_WB(i).ID = "" Then
                                VB_Bauteil_Nr = i
                                Exit For
                            End If
                        Next

                        VB_Bauteil_WB(VB_Bauteil_Nr).Bezeichnung = TextBox_Bezeichnung.Text
                        ' After the check above, non-numeric text only gets here for Hersteller 9
                        ' and is stored as 0.
                        If Not IsNumeric(TextBox_Laenge.Text) Then
                            VB_Bauteil_WB(VB_Bauteil_Nr).Laenge = 0
                        Else
                            VB_Bauteil_WB(VB_Bauteil_Nr).Laenge = TextBox_Laenge.Text
                        End If
                        VB_Bauteil_WB(VB_Bauteil_Nr).Phi = VB_Bauteil_Phi
                        VB_Bauteil_WB(VB_Bauteil_Nr).ID = VB_Verzeichnis_WB
                        ' SelectedIndex is -1 for a box with nothing selected.
                        VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl1 = Auswahl_Bauteil_1.SelectedIndex
                        VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl2 = Auswahl_Bauteil_2.SelectedIndex
                        VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl3 = Auswahl_Bauteil_3.SelectedIndex
                        VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl4 = Auswahl_Bauteil_4.SelectedIndex
                    Case 1:
                        VB_Bauteil_WB(VB_Bauteil_Nr).Bezeichnung = TextBox_Bezeichnung.Text
                        If Not IsNumeric(TextBox_Laenge.Text) Then
                            VB_Bauteil_WB(VB_Bauteil_Nr).Laenge = 0
                        Else
                            VB_Bauteil_WB(VB_Bauteil_Nr).Laenge = TextBox_Laenge.Text
                        End If
                        VB_Bauteil_WB(VB_Bauteil_Nr).Phi = VB_Bauteil_Phi
                        VB_Bauteil_WB(VB_Bauteil_Nr).ID = VB_Verzeichnis_WB
                        VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl1 = Auswahl_Bauteil_1.SelectedIndex
                        VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl2 = Auswahl_Bauteil_2.SelectedIndex
                        VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl3 = Auswahl_Bauteil_3.SelectedIndex
                        VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl4 = Auswahl_Bauteil_4.SelectedIndex
                End Select

        ' The project is saved before the summary form is shown and this form closes.
        Select Case VB_Allgemein.Hersteller
            Case 9
                Form_Zentrale.Save_Projekt_Solar_Computer()
        End Select

        Form_Zusammenstellung.MdiParent = Form_Zentrale
        Form_Zusammenstellung.Show()
        Me.Close()
    End Sub

    Private Sub TextBox_Laenge_KeyPress(ByVal sender As Object, _
         ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Laenge.KeyPress

        ' sender is late-bound and must be a TextBox.
        With sender

            ' Comma and full stop both count as the decimal separator. An empty or fully selected
            ' box gets "0," instead, and a second separator key is dropped once a comma is
            ' present. Anywhere else the key goes in as a comma.
            If Asc(e.KeyChar) = 44 Or Asc(e.KeyChar) = 46 Then

                If InStr(.Text, ",") < 1 Then

                    If .TextLength = 0 Or .SelectionLength = .TextLength Then

                        If .SelectionLength > 0 Then .Text = ""

                        .AppendText("0,")

                        e.Handled = True

                    Else

                        e.KeyChar = ","c

                    End If

                Else

                    e.Handled = True

                End If

            ElseIf Not (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Or _
                        Asc(e.KeyChar) = 8) Then

                e.Handled = True

            End If

        End With

    End Sub


End Class
