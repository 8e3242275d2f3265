''' <summary>
''' Edits one slot of VB_Bauteil_WB by hand. The constructor shows the slot's description, length
''' and Phi, and OK writes them back, sets the ID to "Manuell" and resets the four variant choices
''' to 0. With Hersteller 9 the project is then saved through Form_Zentrale. One key filter serves
''' both number boxes.
''' </summary>
Public Class Form_Katalog_Manuell

    Dim VB_Bauteil_Nr As Single

    Public Sub New(ByVal Nr As Single)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        VB_Bauteil_Nr = Nr

        TextBox_Bezeichnung.Text = VB_Bauteil_WB(Nr).Bezeichnung
        TextBox_Laenge.Text = FormatNumber(VB_Bauteil_WB(Nr).Laenge)
        ' Phi is shown with three decimals; the length uses FormatNumber's default digits.
        TextBox_Psi.Text = FormatNumber(VB_Bauteil_WB(Nr).Phi, 3)

        TextBox_Bezeichnung.Select()


        Me.Text = "WB [Manuell Nr." & Nr & "]"

    End Sub

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click

        VB_Bauteil_WB(VB_Bauteil_Nr).Bezeichnung = TextBox_Bezeichnung.Text
        ' Text that IsNumeric rejects stores 0 instead of raising on the conversion.
        If Not IsNumeric(TextBox_Laenge.Text) Then
            VB_Bauteil_WB(VB_Bauteil_Nr).Laenge = 0
        Else
            VB_Bauteil_WB(VB_Bauteil_Nr).Laenge = TextBox_Laenge.Text
        End If
        If Not IsNumeric(TextBox_Psi.Text) Then
            VB_Bauteil_WB(VB_Bauteil_Nr).Phi = 0
        Else
            VB_Bauteil_WB(VB_Bauteil_Nr).Phi = TextBox_Psi.Text
        End If
        ' A non-empty ID keeps this slot from being picked as free when the catalogue form looks
        ' for a slot whose ID is "".
        VB_Bauteil_WB(VB_Bauteil_Nr).ID = "Manuell"
        VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl1 = 0
        VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl2 = 0
        VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl3 = 0
        VB_Bauteil_WB(VB_Bauteil_Nr).Auswahl4 = 0

        Select Case VB_Allgemein.Hersteller
            Case 9
                Form_Zentrale.Save_Projekt_Solar_Computer()
        End Select

        Me.Close()
    End Sub

    Private Sub TextBox_Laenge_KeyPress(ByVal sender As Object, _
         ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Laenge.KeyPress, TextBox_Psi.KeyPress
        With sender

            ' Comma or full stop: an empty or fully selected box becomes "0,", a second separator
            ' is dropped, and otherwise the key goes in as a comma.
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
                        Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 45) Then

                e.Handled = True

            End If

        End With
    End Sub
End Class
