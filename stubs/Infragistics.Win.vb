' Stand-in für Infragistics NetAdvantage Windows Forms (Infragistics.Win): Appearance, FontData,
' DefaultableBoolean, IUIElementCreationFilter und die UIElement-Typen, so weit Form_Zentrale und
' RemoveQuickCustomizeButtonCreationFilter sie benutzen.

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    ''' <summary>
    ''' Darstellung eines Elements: Schrift (FontData) und Bild (ein Image oder ein Index in die
    ''' ImageList des Besitzers). Jede Änderung meldet sich beim Besitzer, damit sie sofort sichtbar wird.
    ''' </summary>
    Public Class Appearance
        Private m_Image As Object
        Private m_FontData As FontData
        Friend Geaendert As Action

        Public Sub New()
            m_FontData = New FontData(Me)
        End Sub

        Public Sub New(ByVal key As Integer)
            Me.New()
        End Sub

        Public ReadOnly Property FontData() As FontData
            Get
                Return m_FontData
            End Get
        End Property

        Public Property Image() As Object
            Get
                Return m_Image
            End Get
            Set(ByVal value As Object)
                m_Image = value
                Melden()
            End Set
        End Property

        Friend Sub Melden()
            If Geaendert IsNot Nothing Then Geaendert()
        End Sub
    End Class

    Public Class FontData
        Private m_Besitzer As Appearance
        Private m_Bold As DefaultableBoolean = DefaultableBoolean.Default

        Friend Sub New(ByVal besitzer As Appearance)
            m_Besitzer = besitzer
        End Sub

        Public Property Bold() As DefaultableBoolean
            Get
                Return m_Bold
            End Get
            Set(ByVal value As DefaultableBoolean)
                m_Bold = value
                m_Besitzer.Melden()
            End Set
        End Property
    End Class

    Public Class AppearancesCollection
        Inherits List(Of Appearance)
    End Class

    ''' <summary>
    ''' Ein Teil eines Steuerelements. Das Steuerelement legt seine Teile als Baum von UIElementen an und
    ''' zeigt nur die Teile, die nach dem CreationFilter noch in ChildElements stehen.
    ''' </summary>
    Public MustInherit Class UIElement
        Private m_Parent As UIElement
        Private m_ChildElements As New UIElementsCollection()

        Protected Sub New(ByVal parent As UIElement)
            m_Parent = parent
        End Sub

        Public ReadOnly Property Parent() As UIElement
            Get
                Return m_Parent
            End Get
        End Property

        Public ReadOnly Property ChildElements() As UIElementsCollection
            Get
                Return m_ChildElements
            End Get
        End Property
    End Class

    Public Class UIElementsCollection
        Inherits List(Of UIElement)
    End Class

    ''' <summary>
    ''' Wird vom Steuerelement gerufen, wenn es die Kindelemente eines UIElements anlegt:
    ''' BeforeCreateChildElements vorher (True: der Filter hat sie selbst angelegt),
    ''' AfterCreateChildElements danach (der Filter darf sie ändern oder entfernen).
    ''' </summary>
    Public Interface IUIElementCreationFilter
        Sub AfterCreateChildElements(ByVal parent As UIElement)
        Function BeforeCreateChildElements(ByVal parent As UIElement) As Boolean
    End Interface

End Namespace
