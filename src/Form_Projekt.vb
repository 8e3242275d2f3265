''' <summary>
''' Edits the project data kept in the shared Modul_Variablen.VB_Allgemein record. Load copies the
''' name, area and office line into the text boxes, and Cancel closes without writing anything back.
''' OK copies the values back, then shows Form_Zusammenstellung inside Form_Zentrale and refreshes
''' its table before closing, so the summary reflects the new values. A key filter limits the area
''' box to digits, backspace and one comma as the decimal separator.
''' </summary>
Public Class Form_Projekt

    Private Sub Form_Projekt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '############################################################################################
        '# Projektdaten in die Textfelder einlesen                                                  #
        '############################################################################################
        Me.Left = 250
        Me.Top = 60

        Text_Projektname.Text = Modul_Variablen.VB_Allgemein.Projektname
        Text_Umfassungsflaeche.Text = FormatNumber(Modul_Variablen.VB_Allgemein.Flaeche)
        Text_Buerozeile.Text = Modul_Variablen.VB_Allgemein.Buerozeile

        Text_Projektname.Select()
    End Sub
    Private Sub ButtonAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbrechen.Click
        Close()
    End Sub
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click

        Modul_Variablen.VB_Allgemein.Projektname = Text_Projektname.Text

        ' Empty or malformed area text is not rejected; it silently becomes 0.
        If NOT IsNumeric(Text_Umfassungsflaeche.Text) Then
            Modul_Variablen.VB_Allgemein.Flaeche = 0
        Else
            Modul_Variablen.VB_Allgemein.Flaeche = CSng(Text_Umfassungsflaeche.Text)
        End If

        Modul_Variablen.VB_Allgemein.Buerozeile = Text_Buerozeile.Text
        Form_Zusammenstellung.MdiParent = Form_Zentrale
        Form_Zusammenstellung.Show()
        ' The refresh runs after the record is updated above, so the table picks up the new
        ' values.
        Form_Zusammenstellung.Tabelle_Aktualisieren()

        Close()
    End Sub
    Private Sub Text_Umfassungsflaeche_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Text_Umfassungsflaeche.KeyPress
        Dim zahl As Integer
        With sender
            Select Case Asc(e.KeyChar)
                ' Codes 44 and 46 are comma and period; both count as the decimal separator.
                Case 44, 46
                    zahl = 1
            End Select

            If zahl <> 0 Then

                If InStr(.Text, ",") < 1 Then

                    ' With an empty box or all text selected, a separator becomes "0,", so typing
                    ' "." into an empty box yields "0,".
                    If .TextLength = 0 Or .SelectionLength = .TextLength Then
                        If .SelectionLength > 0 Then .Text = ""
                        .AppendText("0,")
                        e.Handled = True
                    Else
                        ' Otherwise a period is turned into a comma.
                        e.KeyChar = ","c
                    End If
                Else
                    ' A second typed separator is swallowed.
                    e.Handled = True
                End If

            Else

                Select Case Asc(e.KeyChar)
                    ' Digit and backspace key codes match their character codes, so only these
                    ' characters pass.
                    Case Keys.D0 To Keys.D9
                        zahl = 1
                    Case Keys.Back
                        zahl = 1
                    Case Else
                        zahl = 0
                End Select

                If zahl = 0 Then
                    e.Handled = True
                End If

            End If
        End With

    End Sub
End Class
