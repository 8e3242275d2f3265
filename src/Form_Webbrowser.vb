''' <summary>
''' Loads the help page from the Hilfe folder beside the application into the browser when the form
''' opens, and shows any error in a message box.
''' </summary>
Public Class Form_Webbrowser

    Private Sub Form_Webbrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            WebBrowser1.AllowWebBrowserDrop = False
            WebBrowser1.Url = New Uri(My.Application.Info.DirectoryPath & "\Hilfe\Hilfe.htm")
            Me.Text = "Hilfeseite"


        Catch ex As Exception When Err.Number = 53
            ' Err.Number 53 is the Visual Basic file-not-found code; other errors go to the
            ' handler below.
            MsgBox("Datei nicht gefunden!")
        Catch ex As Exception
            MsgBox("Fehler Nr.:" & Err.Number)

        End Try
    End Sub
End Class
