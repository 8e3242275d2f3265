Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar


''' <summary>
''' Creation filter of the side bar (Form_Zentrale.InitCreationFilterExplorerBar): removes the
''' quick-customize button of the UltraExplorerBar, so the bar shows only its groups and items.
''' </summary>
Public Class RemoveQuickCustomizeButtonCreationFilter
    Implements IUIElementCreationFilter

    Public Sub AfterCreateChildElements(ByVal parent As UIElement) Implements IUIElementCreationFilter.AfterCreateChildElements
        ' Rückwärts, damit das Entfernen die noch zu prüfenden Elemente nicht verschiebt.
        Dim i As Integer
        For i = parent.ChildElements.Count - 1 To 0 Step -1
            If TypeOf parent.ChildElements(i) Is QuickCustomizeButtonUIElement Then
                parent.ChildElements.RemoveAt(i)
            End If
        Next
    End Sub

    Public Function BeforeCreateChildElements(ByVal parent As UIElement) As Boolean Implements IUIElementCreationFilter.BeforeCreateChildElements
        ' False: die Leiste legt ihre Elemente selbst an, entfernt wird erst danach.
        Return False
    End Function

End Class
