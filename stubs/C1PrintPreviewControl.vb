' Steht für die Druckvorschau von ComponentOne (C1.Win.C1Preview.C1PrintPreviewControl), die hier
' nicht zu haben ist. Nur das, was Form_Ausdruck benutzt: die erzeugten Seiten des Dokuments
' untereinander, auf Fensterbreite skaliert, links daneben die Gliederung (ein Klick rollt zur Seite),
' und die Eigenschaften, die der Designer setzt. Export, Drucken und die Aktionen der Werkzeugleisten
' gehören zum fremden Produkt und sind nicht nachgebaut; die Werkzeugleisten-Einträge werden daher
' nicht angezeigt.

Namespace C1.Win.C1Preview

    ''' <summary>Verfügbare Vorschau-Aktionen; der Designer gibt eine Zahl.</summary>
    <Flags()> _
    Public Enum C1PreviewActionFlags
        None = 0
    End Enum

    ''' <summary>Bildersatz der Werkzeugleisten; der Designer gibt eine Zahl.</summary>
    Public Enum ImageSetEnum
        [Default] = 0
    End Enum

    <Flags()> _
    Public Enum HideMarginsFlags
        None = 0
    End Enum

    Public Class ExporterOptions
        Public ReadOnly Property Provider As String
        Public ReadOnly Property OptionsForm As String
        Private ReadOnly m_Schalter As Boolean()

        Public Sub New(ByVal provider As String, ByVal optionsForm As String, ByVal schalter1 As Boolean, ByVal schalter2 As Boolean, ByVal schalter3 As Boolean)
            Me.Provider = provider
            Me.OptionsForm = optionsForm
            m_Schalter = New Boolean() {schalter1, schalter2, schalter3}
        End Sub
    End Class

    Public Class ExportOptions
        Public Property Content As ExporterOptions()
    End Class

    ''' <summary>Die Seitenfläche: alle Seiten untereinander, in der Breite des Fensters.</summary>
    Public Class C1PreviewPane
        Inherits System.Windows.Forms.Panel
        Implements System.ComponentModel.ISupportInitialize

        Private m_Dokument As C1.C1Preview.C1PrintDocument

        Public ReadOnly Property ExportOptions As New ExportOptions
        ''' <summary>
        ''' HideMargins, PrintingLayout, ShowPageOutline and TrackMousePosition are only stored in
        ''' this stub and change nothing it draws or does, whereas the ComponentOne pane acts on
        ''' them.
        ''' </summary>
        Public Property HideMargins As HideMarginsFlags
        Public Property IntegrateExternalTools As Boolean
        Public Property PagesPadding As System.Drawing.Size = New System.Drawing.Size(20, 20)
        Public Property PrintingLayout As Boolean
        Public Property ShowPageOutline As Boolean
        Public Property TrackMousePosition As Boolean

        ''' <summary>Nach jedem Generate des Dokuments.</summary>
        Friend Event SeitenGeaendert As EventHandler

        Public Sub New()
            Me.AutoScroll = True
            Me.DoubleBuffered = True
            Me.ResizeRedraw = True
            Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        End Sub

        Public Property Document As C1.C1Preview.C1PrintDocument
            Get
                Return m_Dokument
            End Get
            Set(ByVal value As C1.C1Preview.C1PrintDocument)
                If m_Dokument IsNot Nothing Then RemoveHandler m_Dokument.Erzeugt, AddressOf Dokument_Erzeugt
                m_Dokument = value
                If m_Dokument IsNot Nothing Then AddHandler m_Dokument.Erzeugt, AddressOf Dokument_Erzeugt
                Dokument_Erzeugt(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private ReadOnly Property Seiten As List(Of System.Drawing.Image)
            Get
                If m_Dokument Is Nothing Then Return New List(Of System.Drawing.Image)
                Return m_Dokument.Seiten
            End Get
        End Property

        Private Sub Dokument_Erzeugt(ByVal sender As Object, ByVal e As EventArgs)
            Flaeche_Anpassen()
            Me.Invalidate()
            RaiseEvent SeitenGeaendert(Me, EventArgs.Empty)
        End Sub

        ' Breite und Höhe einer Seite in Bildpunkten bei Fensterbreite.
        Private Function Seitengroesse(ByVal Seite As System.Drawing.Image) As System.Drawing.Size
            ' This stub always scales each page to the client width less PagesPadding.Width on
            ' both sides, at least 50 pixels, and derives the height from the image's aspect
            ' ratio. For example, a 600-pixel client with padding 20 gives pages 560 wide, and a
            ' 1000×1414 image then becomes 792 high. The ComponentOne pane instead sizes pages by
            ' its zoom setting.
            Dim Breite As Integer = Math.Max(Me.ClientSize.Width - 2 * PagesPadding.Width, 50)
            Return New System.Drawing.Size(Breite, CInt(Breite * Seite.Height / Seite.Width))
        End Function

        ' Oberkante der Seite mit dem Index, ohne Rollversatz.
        Private Function Oberkante(ByVal Index As Integer) As Integer
            Dim y As Integer = PagesPadding.Height
            For i As Integer = 0 To Index - 1
                y += Seitengroesse(Seiten(i)).Height + PagesPadding.Height
            Next
            Return y
        End Function

        Private Sub Flaeche_Anpassen()
            Me.AutoScrollMinSize = New System.Drawing.Size(0, Oberkante(Seiten.Count))
        End Sub

        ''' <summary>Rollt die Seite mit dem Index an den oberen Rand.</summary>
        Friend Sub Zur_Seite(ByVal Index As Integer)
            If Index < 0 OrElse Index >= Seiten.Count Then Return
            Me.AutoScrollPosition = New System.Drawing.Point(0, Oberkante(Index) - PagesPadding.Height)
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            Flaeche_Anpassen()
            Me.Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
            Dim y As Integer = PagesPadding.Height + Me.AutoScrollPosition.Y
            For Each Seite As System.Drawing.Image In Seiten
                Dim Groesse As System.Drawing.Size = Seitengroesse(Seite)
                Dim Rahmen As New System.Drawing.Rectangle(PagesPadding.Width, y, Groesse.Width, Groesse.Height)
                If Rahmen.IntersectsWith(e.ClipRectangle) Then
                    e.Graphics.FillRectangle(System.Drawing.Brushes.DimGray, Rahmen.X + 3, Rahmen.Y + 3, Rahmen.Width, Rahmen.Height)
                    e.Graphics.DrawImage(Seite, Rahmen)
                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, Rahmen)
                End If
                y += Groesse.Height + PagesPadding.Height
            Next
        End Sub
    End Class

    ''' <summary>Die Gliederung links neben den Seiten.</summary>
    Public Class C1PreviewOutlineView
        Inherits System.Windows.Forms.TreeView
    End Class

    ''' <summary>Seitenminiaturen; hier nicht angezeigt.</summary>
    Public Class C1PreviewThumbnailView
        Inherits System.Windows.Forms.ListView
        Public Property PageNoFmt As String
        Public Property ThumbnailSize As System.Drawing.Size
        Public Property UseImageAsThumbnail As Boolean
    End Class

    ''' <summary>Textsuche; hier nicht nachgebaut, nur die vom Designer gesetzte Fläche.</summary>
    Public Class C1PreviewTextSearchPanel
        Inherits System.Windows.Forms.Panel
    End Class

    Public Class FileToolBar
        Public ReadOnly Property Open As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property PageSetup As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property Print As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property Reflow As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property Save As New System.Windows.Forms.ToolStripButton
    End Class

    Public Class NavigationToolBar
        Public ReadOnly Property GoFirst As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property GoLast As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property GoNext As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property GoPrev As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property HistoryNext As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property HistoryPrev As New System.Windows.Forms.ToolStripButton
    End Class

    Public Class PageToolBar
        Public ReadOnly Property Continuous As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property Facing As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property FacingContinuous As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property [Single] As New System.Windows.Forms.ToolStripButton
    End Class

    Public Class TextToolBar
        Public ReadOnly Property Find As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property Hand As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property SelectText As New System.Windows.Forms.ToolStripButton
    End Class

    Public Class ZoomToolBar
        Public ReadOnly Property ZoomIn As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property ZoomOut As New System.Windows.Forms.ToolStripButton
        Public ReadOnly Property ZoomTool As New System.Windows.Forms.ToolStripSplitButton
        Public ReadOnly Property ZoomInTool As New System.Windows.Forms.ToolStripMenuItem
        Public ReadOnly Property ZoomOutTool As New System.Windows.Forms.ToolStripMenuItem
    End Class

    Public Class ToolBars
        Public ReadOnly Property File As New FileToolBar
        Public ReadOnly Property Navigation As New NavigationToolBar
        Public ReadOnly Property Page As New PageToolBar
        Public ReadOnly Property Text As New TextToolBar
        Public ReadOnly Property Zoom As New ZoomToolBar
    End Class

    Public Class C1PrintPreviewControl
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly m_Gliederung As New System.Windows.Forms.Panel
        Private ReadOnly m_Ueberschrift As New System.Windows.Forms.Label
        Private ReadOnly m_Trenner As New System.Windows.Forms.Splitter

        Public ReadOnly Property PreviewPane As New C1PreviewPane
        Public ReadOnly Property PreviewOutlineView As New C1PreviewOutlineView
        Public ReadOnly Property PreviewThumbnailView As New C1PreviewThumbnailView
        Public ReadOnly Property PreviewTextSearchPanel As New C1PreviewTextSearchPanel
        Public ReadOnly Property ToolBars As New ToolBars
        Public Property AvailablePreviewActions As C1PreviewActionFlags
        Public Property ImageSet As ImageSetEnum
        Public Property StatusBarVisible As Boolean
        Public Property ThumbnailViewCaption As String

        Public Sub New()
            m_Ueberschrift.Dock = System.Windows.Forms.DockStyle.Top
            m_Ueberschrift.Height = 20
            m_Ueberschrift.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            m_Gliederung.Dock = System.Windows.Forms.DockStyle.Left
            m_Gliederung.Width = 165
            m_Gliederung.Controls.Add(PreviewOutlineView)
            m_Gliederung.Controls.Add(m_Ueberschrift)
            m_Trenner.Dock = System.Windows.Forms.DockStyle.Left
            PreviewPane.Dock = System.Windows.Forms.DockStyle.Fill
            ' In Dock-Reihenfolge: zuletzt hinzugefügt wird zuerst angeordnet.
            Me.Controls.Add(PreviewPane)
            Me.Controls.Add(PreviewTextSearchPanel)
            Me.Controls.Add(m_Trenner)
            Me.Controls.Add(m_Gliederung)
            AddHandler PreviewPane.SeitenGeaendert, AddressOf Gliederung_Fuellen
            AddHandler PreviewOutlineView.NodeMouseClick, AddressOf Gliederung_Klick
        End Sub

        Public Property OutlineViewCaption As String
            Get
                Return m_Ueberschrift.Text
            End Get
            Set(ByVal value As String)
                m_Ueberschrift.Text = value
            End Set
        End Property

        Private Sub Gliederung_Fuellen(ByVal sender As Object, ByVal e As EventArgs)
            PreviewOutlineView.Nodes.Clear()
            Dim Dokument As C1.C1Preview.C1PrintDocument = PreviewPane.Document
            If Dokument Is Nothing Then Return
            For Each Eintrag As C1.C1Preview.OutlineNode In Dokument.Outlines
                PreviewOutlineView.Nodes.Add(Eintrag.Caption).Tag = Dokument.SeiteVon(Eintrag.Element)
            Next
        End Sub

        Private Sub Gliederung_Klick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs)
            If e.Node.Tag IsNot Nothing Then PreviewPane.Zur_Seite(CInt(e.Node.Tag))
        End Sub
    End Class

End Namespace
