''' <summary>
''' Lists the up to 100 thermal-bridge slots of the shared array VB_Bauteil_WB in a grid and shows
''' the bridge surcharge computed from them. Slots 1 to 100 hold entries, and slot 0 serves only as
''' a holding place when two entries are swapped. Grid rows 0 and 1 are headers, so slot n appears
''' in row n + 1, and column 0 holds n. Every edit, delete, move or add handler reads that number
''' from the selected row to index the array, then calls Alles_Aktualisieren. That call rebuilds the
''' whole grid and label from the array and starts Timer1, which sizes the columns afterwards.
''' </summary>
Public Class Form_Zusammenstellung
    ' --------------------------- Form aufruf und Schließvorgänge ------------------------------
    Private Sub Form_Zusammenstellung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window title comes from the resource string of the same name, not from the designer.
        Me.Text = My.Resources.Form_Zusammenstellung
        Alles_Aktualisieren()
    End Sub
    ''' <summary>
    ''' Resizing rebuilds the grid so that the timer tick refits column 1 to the new width.
    ''' </summary>
    Private Sub Form_Zusammenstellung_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            Alles_Aktualisieren()
        Catch ex1 As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each time the form gets focus, the grid is reloaded from the shared array, so it shows
    ''' whatever other windows have written there in the meantime.
    ''' </summary>
    Private Sub Form_Zusammenstellung_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Alles_Aktualisieren()
    End Sub

    ''' <summary>
    ''' Tabelle_Aktualisieren fills the data first; Timer1 then sets the column widths on its next
    ''' tick rather than inside the current event.
    ''' </summary>
    Private Sub Alles_Aktualisieren()
        Try
            Call Tabelle_Aktualisieren()
            Timer1.Start()
        Catch ex1 As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The timer stops itself, so the widths are set once per Alles_Aktualisieren call. Column 1
    ''' takes the width left over after 30 for the number column, 65 each for length and Psi, and
    ''' another 30; for a grid 600 wide that gives 600 - 190 = 410.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        C1FlexGrid.ColWidth(0) = 30
        C1FlexGrid.ColWidth(1) = C1FlexGrid.Width - 30 - 30 - 65 - 65
        C1FlexGrid.ColWidth(2) = 65
        C1FlexGrid.ColWidth(3) = 65
    End Sub

    ''' <summary>
    ''' Rewrites every cell on each call. 102 rows are two header rows plus 100 slots, and 4 columns
    ''' are number, description, length and Psi. Afterwards it recomputes VB_UWB_Wert and the label
    ''' text.
    ''' </summary>
    Sub Tabelle_Aktualisieren()
        Try
            Me.Cursor = Cursors.WaitCursor
            C1FlexGrid.Rows = 102 : C1FlexGrid.Cols = 4
            C1FlexGrid.TextMatrix(0, 0) = "Nr."
            C1FlexGrid.TextMatrix(0, 1) = "Bezeichnung"
            C1FlexGrid.TextMatrix(0, 2) = "Länge"
            C1FlexGrid.TextMatrix(0, 3) = "Psi"

            ' Row 1 carries the units under the headers, so it has no slot number in column 0.
            C1FlexGrid.TextMatrix(1, 2) = "[m]"
            C1FlexGrid.TextMatrix(1, 3) = "[W/(mK)]"

            Dim reihe As Single

            For reihe = 1 To 100
                ' Column 0 must keep the slot number, because every handler below converts this
                ' cell back to an array index.
                C1FlexGrid.TextMatrix(reihe + 1, 0) = reihe
                C1FlexGrid.TextMatrix(reihe + 1, 1) = VB_Bauteil_WB(reihe).Bezeichnung
                ' Length uses FormatNumber's default decimals, and Psi is shown with three
                ' decimals.
                C1FlexGrid.TextMatrix(reihe + 1, 2) = FormatNumber(VB_Bauteil_WB(reihe).Laenge, , , , )
                C1FlexGrid.TextMatrix(reihe + 1, 3) = FormatNumber(VB_Bauteil_WB(reihe).Phi, 3, , , )
            Next
            ' The selection goes back to the units row after each rebuild. The move handlers
            ' therefore set Row only after calling Alles_Aktualisieren.
            C1FlexGrid.Row = 1

            ' ----- Berechnung abw./zul. Wärmedurchgangskoeffizient
            Dim laenge2, phi2 As Single
            ' The sum is reset before accumulating, so repeated refreshes don't add up. A
            ' non-numeric length or Psi counts as 0 and drops that slot out of the sum.
            VB_UWB_Wert = 0
            For reihe = 1 To 100
                If Not IsNumeric(VB_Bauteil_WB(reihe).Laenge) Then
                    laenge2 = 0
                Else
                    laenge2 = VB_Bauteil_WB(reihe).Laenge
                End If
                If Not IsNumeric(VB_Bauteil_WB(reihe).Phi) Then
                    phi2 = 0
                Else
                    phi2 = VB_Bauteil_WB(reihe).Phi
                End If
                ' For example, a slot with length 12.5 and Psi 0.05 adds 0.625 W/K.
                VB_UWB_Wert = VB_UWB_Wert + laenge2 * phi2
            Next
            ' With an area of zero or less, no division happens, and the label asks for the area
            ' instead.
            If VB_Allgemein.Flaeche > 0 Then
                ' For example, a sum of 0.625 with an area of 250 gives 0.0025, shown with four
                ' decimals in W/(m²K).
                Dim UWB_Wert As Single = VB_UWB_Wert / VB_Allgemein.Flaeche
                LabelWB.Text = "Wärmebrückenzusammenstellung - Wärmebrückenzuschlag: " & FormatNumber(UWB_Wert, 4, , , ) & " W/(m²K)" & " - " & _
                    "Umfassungsfläche: " & FormatNumber(VB_Allgemein.Flaeche, 2, , , ) & " m²"
            Else
                LabelWB.Text = "Wärmebrückenzusammenstellung - keine Umfassungsfläche definiert (Datei / Projektdaten)"
            End If


            Me.Cursor = Cursors.Default

        Catch ex1 As Exception
        End Try
    End Sub

    ' -------------------------- Wärmebrücken bearbeiten, Löschen, Hoch-, Runterschieben -------------------
    Private Sub ToolStripButtonBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonBearbeiten.Click
        ' -----------------------wählt aus welches Formular geöffnet wird ------
        Try
            ' Chooses the editor by the ID of the selected slot. On header row 0 or units row 1,
            ' column 0 holds no slot number, so the index conversion throws, the empty Catch takes
            ' it, and nothing opens.
            Select Case VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).ID
                Case "Manuell"
                    ' Manual entries open in a modal dialog, so the refresh runs only after the
                    ' dialog has closed.
                    Dim WB_Katalog_Formular As New Form_Katalog_Manuell(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0))
                    WB_Katalog_Formular.ShowDialog()
                    Call Alles_Aktualisieren()
                    Return
                ' Entries with this ID are edited through three InputBoxes. A cancelled box
                ' returns an empty string, which counts as non-numeric. Length and Psi each get
                ' one retry, and a second non-numeric answer stores 0. Unlike the double-click
                ' path, this path keeps the ID as it is.
                Case "Manuell-Alt"
                    ' ----------Manuelle Eingabe des Anwenders--------
                    VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Bezeichnung = InputBox("Bitte geben Sie die Bezeichnung ein", _
                                                                                                   "Manuelle Eingabe", _
                                                                                                   VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Bezeichnung)
                    VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Laenge = InputBox("Bitte geben Sie die Länge ein. [m]", _
                                                                                                   "Manuelle Eingabe", _
                                                                                                   VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Laenge)

                    If Not IsNumeric(VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Laenge) Then
                        MsgBox("Bitte geben Sie nur Numerische Werte ein.")
                        VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Laenge = InputBox("Bitte geben Sie die Länge ein. [m]", _
                                                                                                  "Manuelle Eingabe", _
                                                                                                  VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Laenge)
                        If Not IsNumeric(VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Laenge) Then VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Laenge = 0
                    End If

                    VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Phi = InputBox("Bitte geben Sie den Wärmebrückenfaktor Psi ein. [W/(mK)]", _
                                                                                                    "Manuelle Eingabe", _
                                                                                                    VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Phi)
                    If Not IsNumeric(VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Phi) Then
                        MsgBox("Bitte geben Sie nur Numerische Werte ein.")
                        VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Phi = InputBox("Bitte geben Sie den Wärmebrückenfaktor Psi ein. [W/(mK)]", _
                                                                                                    "Manuelle Eingabe", _
                                                                                                    VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Phi)
                        If Not IsNumeric(VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Phi) Then VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Phi = 0
                    End If
                    Call Alles_Aktualisieren()
                    Return
                ' An empty ID marks a free or deleted slot.
                Case ""
                    MsgBox("Sie haben keine Wärmebrücke ausgewählt.")
                Case Else
                    ' Catalog entries open modeless as an MDI child, with the ID, the slot number
                    ' and 1. No refresh is called here, because the form does not wait for that
                    ' window.
                    Dim Katalog As New Form_Katalog(VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).ID, C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0), 1)
                    Katalog.MdiParent = Form_Zentrale
                    Katalog.Show()
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Swaps the selected slot with the next one, using slot 0 as the holding place, so slot 0's
    ''' earlier content is overwritten. Slot 100 has no successor and stays put.
    ''' </summary>
    Private Sub ToolStripButtonRunter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonRunter.Click
        Try
            Dim zurordnen As Single = C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)
            If zurordnen < 100 Then
                VB_Bauteil_WB(0) = VB_Bauteil_WB(zurordnen)
                VB_Bauteil_WB(zurordnen) = VB_Bauteil_WB(zurordnen + 1)
                VB_Bauteil_WB(zurordnen + 1) = VB_Bauteil_WB(0)
                Call Alles_Aktualisieren()
                ' Keeps the moved entry selected. For example, slot 5 moves to slot 6, whose grid
                ' row is 7 = 5 + 2.
                C1FlexGrid.Row = zurordnen + 2
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Mirror image of moving down: swaps with the previous slot, and slot 1 cannot move up.
    ''' </summary>
    Private Sub ToolStripButtonHoch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonHoch.Click
        Try
            Dim zurordnen As Single = C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)
            If zurordnen > 1 Then
                VB_Bauteil_WB(0) = VB_Bauteil_WB(zurordnen)
                VB_Bauteil_WB(zurordnen) = VB_Bauteil_WB(zurordnen - 1)
                VB_Bauteil_WB(zurordnen - 1) = VB_Bauteil_WB(0)
                Call Alles_Aktualisieren()
                ' Slot 5 moves to slot 4, whose grid row is 5, so the old slot number is the new
                ' row.
                C1FlexGrid.Row = zurordnen
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Does the same dispatch as the edit button, with one difference for "Manuell-Alt" entries.
    ''' After the InputBoxes, the entry is turned into "Manuell" with Auswahl1 to Auswahl4 cleared,
    ''' so later edits open Form_Katalog_Manuell.
    ''' </summary>
    Private Sub C1FlexGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FlexGrid.DoubleClick
        ' --------------oder auch auswählen welches Formular geöffnet wird --------
        Try
            Select Case VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).ID
                Case "Manuell"
                    Dim WB_Katalog_Formular As New Form_Katalog_Manuell(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0))
                    WB_Katalog_Formular.ShowDialog()
                    Call Alles_Aktualisieren()
                    Return
                Case "Manuell-Alt"
                    ' ----------Manuelle Eingabe des Anwenders--------
                    VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Bezeichnung = InputBox("Bitte geben Sie die Bezeichnung ein", _
                                                                                                   "Manuelle Eingabe", _
                                                                                                   VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Bezeichnung)
                    VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Laenge = InputBox("Bitte geben Sie die Länge ein. [m]", _
                                                                                                   "Manuelle Eingabe", _
                                                                                                   VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Laenge)
                    If Not IsNumeric(VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Laenge) Then
                        MsgBox("Bitte geben Sie nur Numerische Werte ein.")
                        VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Laenge = InputBox("Bitte geben Sie die Länge ein. [m]", _
                                                                                                  "Manuelle Eingabe", _
                                                                                                  VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Laenge)
                        If Not IsNumeric(VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Laenge) Then VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Laenge = 0
                    End If

                    VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Phi = InputBox("Bitte geben Sie den Wärmebrückenfaktor Psi ein. [W/(mK)]", _
                                                                                                    "Manuelle Eingabe", _
                                                                                                    VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Phi)
                    If Not IsNumeric(VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Phi) Then
                        MsgBox("Bitte geben Sie nur Numerische Werte ein.")
                        VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Phi = InputBox("Bitte geben Sie den Wärmebrückenfaktor Psi ein. [W/(mK)]", _
                                                                                                    "Manuelle Eingabe", _
                                                                                                    VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Phi)
                        If Not IsNumeric(VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Phi) Then VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Phi = 0
                    End If
                    VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).ID = "Manuell"
                    VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Auswahl1 = 0
                    VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Auswahl2 = 0
                    VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Auswahl3 = 0
                    VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Auswahl4 = 0
                    Call Alles_Aktualisieren()
                    Return
                Case ""
                    MsgBox("Sie haben keine Wärmebrücke ausgewählt.")
                Case Else
                    Dim Katalog As New Form_Katalog(VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).ID, C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0), 1)
                    Katalog.MdiParent = Form_Zentrale
                    Katalog.Show()
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears the slot's fields instead of removing the slot, so later entries keep their numbers.
    ''' The empty ID makes the slot free for the manual add button, and editing it shows the
    ''' no-selection message. Nachfragen holds the MsgBox result, and the grid is refreshed whether
    ''' or not anything was cleared.
    ''' </summary>
    Private Sub ToolStripButtonLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLoeschen.Click
        Try
            Dim Nachfragen As Single
            Nachfragen = MsgBox("                    Wollen Sie die Wärmebrücke löschen?                    ", MsgBoxStyle.YesNo, "Achtung!!")
            ' No leaves the entry as it is. Any other answer clears it.
            If Nachfragen = vbNo Then
            Else
                VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Bezeichnung = ""
                VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Laenge = 0
                VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Phi = 0
                VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).ID = ""
                VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Auswahl1 = 0
                VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Auswahl2 = 0
                VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Auswahl3 = 0
                VB_Bauteil_WB(C1FlexGrid.TextMatrix(C1FlexGrid.Row, 0)).Auswahl4 = 0
            End If
            Call Alles_Aktualisieren()
        Catch ex As Exception
        End Try
    End Sub

    ' ----------------------Wärmebrückenkatalog öffnen und Wärmebrücken hinzufügen---------------------------------------
    Private Sub ToolStripButtonNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonNeu.Click
        Try
            ' The search window opens modeless under the main MDI form, and adding entries is left
            ' to it.
            Dim Katalog_Formular As New Form_Suchen
            Katalog_Formular.MdiParent = Form_Zentrale
            Katalog_Formular.Show()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fills the first free slot, meaning the lowest-numbered slot with an empty ID. If all 100
    ''' slots have an ID, the loop ends without opening anything.
    ''' </summary>
    Private Sub ToolStripButtonManuell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonManuell.Click
        ' ------------ Neu einfügen-Offene Zeile auswählen und editieren----------------
        Try
            Dim reihe As Single
            For reihe = 1 To 100
                ' The ID alone decides whether a slot is free; description, length and Psi are not
                ' checked.
                If VB_Bauteil_WB(reihe).ID = "" Then
                    Dim WB_Katalog_Formular As New Form_Katalog_Manuell(reihe)
                    WB_Katalog_Formular.ShowDialog()
                    ' A dialog closed without OK leaves the slot free. After OK the slot is
                    ' marked, so the next edit opens Form_Katalog_Manuell.
                    If VB_Bauteil_WB(reihe).ID = "" Then Return
                    VB_Bauteil_WB(reihe).ID = "Manuell"
                    VB_Bauteil_WB(reihe).Auswahl1 = 0
                    VB_Bauteil_WB(reihe).Auswahl2 = 0
                    VB_Bauteil_WB(reihe).Auswahl3 = 0
                    VB_Bauteil_WB(reihe).Auswahl4 = 0
                    Call Alles_Aktualisieren()
                    Return
                End If
            Next
        Catch ex1 As Exception
        End Try
    End Sub

    ' ----------------------Menueinträge ohne Toobar Icons----------------------
    Private Sub LabelWB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelWB.Click
        ' The label's hint about a missing area points to the project data, and clicking the label
        ' shows Form_Projekt.
        Try
            Form_Projekt.Show()
        Catch ex1 As Exception
        End Try
    End Sub
    Private Sub ToolStripPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPDF.Click
        Try
            ' The wait cursor is set before the print form, the default instance, is shown as an
            ' MDI child.
            Me.Cursor = Cursors.WaitCursor
            Form_Ausdruck.MdiParent = Form_Zentrale
            Form_Ausdruck.Show()
        Catch ex1 As Exception
        End Try
    End Sub

  
End Class
