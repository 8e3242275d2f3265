' Stand-in for Microsoft.VisualBasic.Compatibility.VB6 SetItemData and GetItemData, as Form_Suchen
' calls them (VB6.SetItemData(ListBoxAuswahl, Z, Stelle_C)): a number kept per row of a list.

Imports System.Runtime.CompilerServices

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        ' Je Liste eine Tabelle Zeile -> Zahl
        Private ReadOnly Tabellen As New ConditionalWeakTable(Of ListBox, Dictionary(Of Integer, Integer))

        Private Sub Zeile_pruefen(ByVal Liste As ListBox, ByVal Index As Integer)
            If Index < 0 OrElse Index >= Liste.Items.Count Then
                Throw New ArgumentOutOfRangeException("Index", Index, "Die Liste hat keine Zeile " & Index & ".")
            End If
        End Sub

        Public Sub SetItemData(ByVal Liste As ListBox, ByVal Index As Integer, ByVal Wert As Integer)
            Zeile_pruefen(Liste, Index)
            Tabellen.GetOrCreateValue(Liste)(Index) = Wert
        End Sub

        Public Function GetItemData(ByVal Liste As ListBox, ByVal Index As Integer) As Integer
            Zeile_pruefen(Liste, Index)
            Dim Werte As Dictionary(Of Integer, Integer) = Nothing
            Dim Wert As Integer
            If Tabellen.TryGetValue(Liste, Werte) AndAlso Werte.TryGetValue(Index, Wert) Then
                Return Wert
            End If
            Return 0
        End Function

    End Module

End Namespace
