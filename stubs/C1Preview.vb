' Steht für das Druckdokument von ComponentOne (C1.C1Preview: C1PrintDocument, C1PageSettings,
' PageLayout, RenderGraphics), das hier nicht zu haben ist. Nur das, was Form_Ausdruck benutzt:
' jedes RenderGraphics ist eine ganze A4-Seite, auf deren Graphics in 1/100 Zoll gezeichnet wird
' (827 × 1169 Einheiten); Generate stellt die Seiten des Body und die Gliederung zusammen, die
' C1PrintPreviewControl anzeigt. Export und Drucken gibt es hier nicht.

Namespace C1.C1Preview

    ''' <summary>Seiteneinstellungen; Ränder als Text wie "20mm".</summary>
    Public Class C1PageSettings
        Public Property PaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.A4
        Public Property Landscape As Boolean
        Public Property LeftMargin As String
        Public Property RightMargin As String
        Public Property TopMargin As String
        Public Property BottomMargin As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal paperKind As System.Drawing.Printing.PaperKind, ByVal landscape As Boolean, ByVal leftMargin As String, ByVal rightMargin As String, ByVal topMargin As String, ByVal bottomMargin As String)
            Me.PaperKind = paperKind
            Me.Landscape = landscape
            Me.LeftMargin = leftMargin
            Me.RightMargin = rightMargin
            Me.TopMargin = topMargin
            Me.BottomMargin = bottomMargin
        End Sub
    End Class

    Public Class PageLayout
        Public Property PageSettings As C1PageSettings
    End Class

    Public Class PageLayouts
        Public Property [Default] As New PageLayout With {.PageSettings = New C1PageSettings}
        Public Property FirstPage As PageLayout
        Public Property EvenPages As PageLayout
        Public Property OddPages As PageLayout
    End Class

    Public Class DocumentInfo
        Public Property Company As String
        Public Property Creator As String
        Public Property Keywords As String()
    End Class

    ''' <summary>Ein Element des Dokumentkörpers.</summary>
    Public MustInherit Class RenderObject
        ''' <summary>Das Bild der Seite, auf der das Element steht.</summary>
        Friend MustOverride ReadOnly Property Seite As System.Drawing.Image
    End Class

    ''' <summary>Eine Seite A4 hochkant, gezeichnet über Graphics in 1/100 Zoll (827 × 1169).</summary>
    Public Class RenderGraphics
        Inherits RenderObject

        ' Gezeichnet wird in 1/100 Zoll (Bild auf 100 dpi gestellt, so passen auch Schriften in
        ' Punkt); das Bild selbst hat 150 Bildpunkte je Zoll, scharf genug für die Vorschau.
        Private Const Aufloesung As Single = 150
        Private ReadOnly m_Bild As System.Drawing.Bitmap
        Private ReadOnly m_Graphics As System.Drawing.Graphics

        Public Sub New()
            m_Bild = New System.Drawing.Bitmap(CInt(827 * Aufloesung / 100), CInt(1169 * Aufloesung / 100))
            m_Bild.SetResolution(100, 100)
            m_Graphics = System.Drawing.Graphics.FromImage(m_Bild)
            m_Graphics.Clear(System.Drawing.Color.White)
            m_Graphics.ScaleTransform(Aufloesung / 100, Aufloesung / 100)
            m_Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
            m_Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        End Sub

        Public ReadOnly Property Graphics As System.Drawing.Graphics
            Get
                Return m_Graphics
            End Get
        End Property

        Friend Overrides ReadOnly Property Seite As System.Drawing.Image
            Get
                m_Graphics.Flush()
                Return m_Bild
            End Get
        End Property
    End Class

    Public Class RenderObjectCollection
        Inherits System.Collections.ObjectModel.Collection(Of RenderObject)
    End Class

    Public Class RenderArea
        Public ReadOnly Property Children As New RenderObjectCollection
    End Class

    ''' <summary>Ein Eintrag der Gliederung: Text und das Element, zu dem er führt.</summary>
    Public Class OutlineNode
        Public ReadOnly Property Caption As String
        Public ReadOnly Property Element As RenderObject

        Friend Sub New(ByVal caption As String, ByVal element As RenderObject)
            Me.Caption = caption
            Me.Element = element
        End Sub
    End Class

    Public Class OutlineNodeCollection
        Inherits System.Collections.ObjectModel.Collection(Of OutlineNode)

        Public Overloads Function Add(ByVal caption As String, ByVal element As RenderObject) As OutlineNode
            Dim Knoten As New OutlineNode(caption, element)
            Add(Knoten)
            Return Knoten
        End Function
    End Class

    Public Class C1PrintDocument
        Inherits System.ComponentModel.Component

        Private m_Seiten As New List(Of System.Drawing.Image)

        Public ReadOnly Property PageLayouts As New PageLayouts
        Public ReadOnly Property DocumentInfo As New DocumentInfo
        Public ReadOnly Property Body As New RenderArea
        Public ReadOnly Property Outlines As New OutlineNodeCollection

        ''' <summary>Nach Generate: die Seiten des Dokuments; die Vorschau hört darauf.</summary>
        Friend Event Erzeugt As EventHandler

        Friend ReadOnly Property Seiten As List(Of System.Drawing.Image)
            Get
                Return m_Seiten
            End Get
        End Property

        ''' <summary>Seitenindex, auf dem ein Element des Body steht, sonst -1.</summary>
        Friend Function SeiteVon(ByVal element As RenderObject) As Integer
            Return Body.Children.IndexOf(element)
        End Function

        ''' <summary>Jedes Element des Body wird eine Seite.</summary>
        Public Sub Generate()
            m_Seiten = New List(Of System.Drawing.Image)
            For Each Element As RenderObject In Body.Children
                m_Seiten.Add(Element.Seite)
            Next
            RaiseEvent Erzeugt(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
