' Stand-in für Infragistics NetAdvantage Windows Forms: UltraExplorerBar
' (Infragistics.Win.UltraWinExplorerBar), die Seitenleiste von Form_Zentrale. Gruppen und ihre Einträge
' stehen in einer TreeView; darunter sitzt der Quick-Customize-Knopf "»" mit der Liste der Gruppen,
' sofern der CreationFilter sein Element nicht entfernt.

Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinExplorerBar

    Public Enum ItemStyle
        [Default] = 0
        Button = 1
        StateButton = 2
        Label = 3
    End Enum

    Public Enum UltraExplorerBarStyle
        [Default] = 0
        ExplorerBar = 1
        Listbar = 2
        OutlookNavigationPane = 3
        Toolbox = 4
    End Enum

    Public Enum UltraExplorerBarViewStyle
        [Default] = 0
        Standard = 1
        XP = 2
        Office2000 = 3
        Office2003 = 4
        VisualStudio2005 = 5
        Office2007 = 6
    End Enum

    Public Enum AnimationSpeed
        [Default] = 0
        None = 1
        Fast = 2
        Medium = 3
        Slow = 4
    End Enum

    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemEventArgs)

    Public Class ItemEventArgs
        Inherits EventArgs

        Private m_Item As UltraExplorerBarItem

        Public Sub New(ByVal item As UltraExplorerBarItem)
            m_Item = item
        End Sub

        Public ReadOnly Property Item() As UltraExplorerBarItem
            Get
                Return m_Item
            End Get
        End Property
    End Class

    Public Class Margins
        Public Bottom As Integer
        Public Left As Integer
        Public Right As Integer
        Public Top As Integer
    End Class

    ' --- UIElemente, die die Leiste für ihre Teile anlegt
    Public Class UltraExplorerBarUIElement
        Inherits UIElement
        Public Sub New()
            MyBase.New(Nothing)
        End Sub
    End Class

    Public Class NavigationAreaUIElement
        Inherits UIElement
        Public Sub New(ByVal parent As UIElement)
            MyBase.New(parent)
        End Sub
    End Class

    Public Class QuickCustomizeButtonUIElement
        Inherits UIElement
        Public Sub New(ByVal parent As UIElement)
            MyBase.New(parent)
        End Sub
    End Class

    ''' <summary>
    ''' Die Seitenleiste. Ein Klick auf eine Gruppe klappt sie auf oder zu, ein Klick auf einen Eintrag
    ''' löst ItemClick aus.
    ''' </summary>
    Public Class UltraExplorerBar
        Inherits UserControl
        Implements ISupportInitialize

        Public Event ItemClick As ItemClickEventHandler

        Private WithEvents m_Baum As New TreeView()
        Private WithEvents m_Knopf As New Button()
        Private m_Bilder As New ImageList()
        Private m_ImageListSmall As ImageList
        Private m_CreationFilter As IUIElementCreationFilter
        Private m_Groups As UltraExplorerBarGroupsCollection
        Private m_Appearances As New AppearancesCollection()
        Private m_Margins As New Margins()

        ''' <summary>
        ''' AnimationSpeed, ShowDefaultContextMenu, Style and ViewStyle are only stored here, and
        ''' the stub shows the same tree whatever they hold. The Infragistics control changes its
        ''' layout, look, animation and context menu by them.
        ''' </summary>
        Public AnimationSpeed As AnimationSpeed
        Public ShowDefaultContextMenu As Boolean = True
        Public Style As UltraExplorerBarStyle
        Public ViewStyle As UltraExplorerBarViewStyle

        Public Sub New()
            m_Groups = New UltraExplorerBarGroupsCollection(Me)
            m_Baum.Dock = DockStyle.Fill
            m_Baum.ShowPlusMinus = False
            m_Baum.ShowLines = False
            m_Baum.ShowRootLines = False
            m_Baum.HideSelection = True
            m_Baum.FullRowSelect = True
            m_Baum.ItemHeight = 20
            m_Bilder.Images.Add(New Bitmap(16, 16))
            m_Baum.ImageList = m_Bilder
            m_Knopf.Text = "»"
            m_Knopf.Dock = DockStyle.Bottom
            m_Knopf.Height = 22
            m_Knopf.FlatStyle = FlatStyle.Flat
            Controls.Add(m_Baum)
            Controls.Add(m_Knopf)
            ElementeAnlegen()
        End Sub

        Public ReadOnly Property Groups() As UltraExplorerBarGroupsCollection
            Get
                Return m_Groups
            End Get
        End Property

        Public ReadOnly Property Appearances() As AppearancesCollection
            Get
                Return m_Appearances
            End Get
        End Property

        Public ReadOnly Property Margins() As Margins
            Get
                Return m_Margins
            End Get
        End Property

        ''' <summary>
        ''' Die Bilder werden in eine eigene Liste kopiert, mit einem leeren Bild am Ende für Knoten
        ''' ohne Bild (die TreeView zeigt sonst bei jedem Knoten das erste Bild).
        ''' </summary>
        Public Property ImageListSmall() As ImageList
            Get
                Return m_ImageListSmall
            End Get
            Set(ByVal value As ImageList)
                m_ImageListSmall = value
                m_Bilder.Images.Clear()
                If value IsNot Nothing Then
                    m_Bilder.ImageSize = value.ImageSize
                    m_Bilder.ColorDepth = value.ColorDepth
                    For i As Integer = 0 To value.Images.Count - 1
                        m_Bilder.Images.Add(value.Images(i))
                    Next
                End If
                m_Bilder.Images.Add(New Bitmap(m_Bilder.ImageSize.Width, m_Bilder.ImageSize.Height))
                For Each Gruppe As UltraExplorerBarGroup In m_Groups
                    Gruppe.Knoten.ImageIndex = LeeresBild
                    Gruppe.Knoten.SelectedImageIndex = LeeresBild
                    For Each Eintrag As UltraExplorerBarItem In Gruppe.Items
                        Eintrag.DarstellungAnwenden()
                    Next
                Next
            End Set
        End Property

        Friend ReadOnly Property LeeresBild() As Integer
            Get
                Return m_Bilder.Images.Count - 1
            End Get
        End Property

        Public Property CreationFilter() As IUIElementCreationFilter
            Get
                Return m_CreationFilter
            End Get
            Set(ByVal value As IUIElementCreationFilter)
                m_CreationFilter = value
                ElementeAnlegen()
            End Set
        End Property

        Friend ReadOnly Property Baum() As TreeView
            Get
                Return m_Baum
            End Get
        End Property

        ''' <summary>
        ''' Legt die Teile der Leiste als UIElemente an, lässt den CreationFilter daran arbeiten und
        ''' zeigt nur die Teile, deren Element danach noch da ist.
        ''' </summary>
        Private Sub ElementeAnlegen()
            ' This stub offers the creation filter only the root element, and only at construction
            ' and when CreationFilter is set. Infragistics calls the filter for each UIElement
            ' whenever its child elements are created or positioned again.
            Dim Wurzel As New UltraExplorerBarUIElement()
            If m_CreationFilter Is Nothing OrElse Not m_CreationFilter.BeforeCreateChildElements(Wurzel) Then
                Wurzel.ChildElements.Add(New NavigationAreaUIElement(Wurzel))
                Wurzel.ChildElements.Add(New QuickCustomizeButtonUIElement(Wurzel))
            End If
            If m_CreationFilter IsNot Nothing Then m_CreationFilter.AfterCreateChildElements(Wurzel)

            m_Baum.Visible = False
            m_Knopf.Visible = False
            For Each Element As UIElement In Wurzel.ChildElements
                If TypeOf Element Is NavigationAreaUIElement Then m_Baum.Visible = True
                If TypeOf Element Is QuickCustomizeButtonUIElement Then m_Knopf.Visible = True
            Next
        End Sub

        Private Sub m_Baum_NodeMouseClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs) Handles m_Baum.NodeMouseClick
            If e.Button <> MouseButtons.Left Then Exit Sub
            If TypeOf e.Node.Tag Is UltraExplorerBarGroup Then
                e.Node.Toggle()
            ElseIf TypeOf e.Node.Tag Is UltraExplorerBarItem Then
                RaiseEvent ItemClick(Me, New ItemEventArgs(CType(e.Node.Tag, UltraExplorerBarItem)))
            End If
        End Sub

        ' Gruppen werden nicht ausgewählt, damit ihre Kopfzeile ihre Farbe behält.
        Private Sub m_Baum_BeforeSelect(ByVal sender As Object, ByVal e As TreeViewCancelEventArgs) Handles m_Baum.BeforeSelect
            If TypeOf e.Node.Tag Is UltraExplorerBarGroup Then e.Cancel = True
        End Sub

        ' Der Quick-Customize-Knopf listet die Gruppen; die gewählte Gruppe wird aufgeklappt.
        Private Sub m_Knopf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_Knopf.Click
            Dim Menue As New ContextMenuStrip()
            For Each Gruppe As UltraExplorerBarGroup In m_Groups
                Dim Knoten As TreeNode = Gruppe.Knoten
                Menue.Items.Add(Gruppe.Text, Nothing, Sub() Knoten.Expand())
            Next
            Menue.Show(m_Knopf, New Point(0, m_Knopf.Height))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Padding = New Padding(m_Margins.Left, m_Margins.Top, m_Margins.Right, m_Margins.Bottom)
        End Sub
    End Class

    ''' <summary>
    ''' Only the parameterless Add here also puts a node into the tree. Remove, Clear and the
    ''' inherited Add(item) change just the list and leave the shown tree as it was, while the
    ''' Infragistics collection updates the bar for them.
    ''' </summary>
    Public Class UltraExplorerBarGroupsCollection
        Inherits List(Of UltraExplorerBarGroup)

        Private m_Leiste As UltraExplorerBar

        Friend Sub New(ByVal leiste As UltraExplorerBar)
            m_Leiste = leiste
        End Sub

        Public Overloads Function Add() As UltraExplorerBarGroup
            Dim Gruppe As New UltraExplorerBarGroup(m_Leiste)
            MyBase.Add(Gruppe)
            m_Leiste.Baum.Nodes.Add(Gruppe.Knoten)
            Return Gruppe
        End Function

        Public Sub CollapseAll()
            For Each Gruppe As UltraExplorerBarGroup In Me
                Gruppe.Knoten.Collapse()
            Next
        End Sub
    End Class

    Public Class UltraExplorerBarGroup
        Friend Knoten As New TreeNode()
        Private m_Items As UltraExplorerBarItemsCollection

        Friend Sub New(ByVal leiste As UltraExplorerBar)
            m_Items = New UltraExplorerBarItemsCollection(leiste, Me)
            Knoten.Tag = Me
            Knoten.NodeFont = New Font(leiste.Baum.Font, FontStyle.Bold)
            Knoten.BackColor = Color.LightSteelBlue
            Knoten.ImageIndex = leiste.LeeresBild
            Knoten.SelectedImageIndex = leiste.LeeresBild
        End Sub

        Public Property Text() As String
            Get
                Return Knoten.Text
            End Get
            Set(ByVal value As String)
                Knoten.Text = value
            End Set
        End Property

        Public ReadOnly Property Items() As UltraExplorerBarItemsCollection
            Get
                Return m_Items
            End Get
        End Property
    End Class

    Public Class UltraExplorerBarItemsCollection
        Inherits List(Of UltraExplorerBarItem)

        Private m_Leiste As UltraExplorerBar
        Private m_Gruppe As UltraExplorerBarGroup

        Friend Sub New(ByVal leiste As UltraExplorerBar, ByVal gruppe As UltraExplorerBarGroup)
            m_Leiste = leiste
            m_Gruppe = gruppe
        End Sub

        Public Overloads Function Add() As UltraExplorerBarItem
            Dim Eintrag As New UltraExplorerBarItem(m_Leiste)
            MyBase.Add(Eintrag)
            m_Gruppe.Knoten.Nodes.Add(Eintrag.Knoten)
            Return Eintrag
        End Function
    End Class

    Public Class UltraExplorerBarItem
        Friend Knoten As New TreeNode()
        Private m_Leiste As UltraExplorerBar
        Private m_Key As String = ""
        Private m_Settings As New ItemSettings()

        Friend Sub New(ByVal leiste As UltraExplorerBar)
            m_Leiste = leiste
            Knoten.Tag = Me
            m_Settings.AppearancesSmall.Appearance.Geaendert = AddressOf DarstellungAnwenden
            DarstellungAnwenden()
        End Sub

        Public Property Text() As String
            Get
                Return Knoten.Text
            End Get
            Set(ByVal value As String)
                Knoten.Text = value
            End Set
        End Property

        Public Property Key() As String
            Get
                Return m_Key
            End Get
            Set(ByVal value As String)
                m_Key = value
                Knoten.Name = value
            End Set
        End Property

        Public ReadOnly Property Settings() As ItemSettings
            Get
                Return m_Settings
            End Get
        End Property

        ' Schrift und Bild aus AppearancesSmall.Appearance auf den Knoten übertragen.
        Friend Sub DarstellungAnwenden()
            ' Of the appearance, only FontData.Bold and Image reach the node in this stub, whereas
            ' Infragistics also applies the other font settings and the colours.
            Dim Darstellung As Appearance = m_Settings.AppearancesSmall.Appearance
            If Darstellung.FontData.Bold = DefaultableBoolean.True Then
                Knoten.NodeFont = New Font(m_Leiste.Baum.Font, FontStyle.Bold)
            Else
                Knoten.NodeFont = Nothing
            End If
            Dim Index As Integer = m_Leiste.LeeresBild
            ' Only an Integer index below the blank picture's index is used, so an Image object or
            ' an index past the copied list shows the blank picture. Infragistics also accepts an
            ' Image object here.
            If TypeOf Darstellung.Image Is Integer AndAlso CInt(Darstellung.Image) < m_Leiste.LeeresBild Then Index = CInt(Darstellung.Image)
            Knoten.ImageIndex = Index
            Knoten.SelectedImageIndex = Index
        End Sub
    End Class

    Public Class ItemSettings
        ''' <summary>
        ''' Style is only stored, so every item acts as a plain clickable entry, whereas in the
        ''' Infragistics bar a StateButton item keeps a checked state.
        ''' </summary>
        Public Style As ItemStyle
        Private m_AppearancesSmall As New ItemAppearances()

        Public ReadOnly Property AppearancesSmall() As ItemAppearances
            Get
                Return m_AppearancesSmall
            End Get
        End Property
    End Class

    Public Class ItemAppearances
        Private m_Appearance As New Appearance()

        Public ReadOnly Property Appearance() As Appearance
            Get
                Return m_Appearance
            End Get
        End Property
    End Class

End Namespace
