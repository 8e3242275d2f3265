' Stand-in für Infragistics NetAdvantage Windows Forms: UltraTabbedMdiManager
' (Infragistics.Win.UltraWinTabbedMdi). Zeigt die offenen MDI-Fenster des MdiParent als Reiter in einer
' Leiste oben im MDI-Bereich; ein Klick auf einen Reiter holt das Fenster nach vorn, ein geschlossenes
' Fenster verliert seinen Reiter.

Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinTabbedMdi

    Public Enum ViewStyle
        [Default] = 0
        Standard = 1
        Office2003 = 2
        VisualStudio2005 = 3
        Office2007 = 4
    End Enum

    Public Class UltraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize

        Private WithEvents m_MdiParent As Form
        Private WithEvents m_Reiter As New ToolStrip()

        ''' <summary>
        ''' ViewStyle and both Allow…TabGroups flags are only stored. This stub keeps all tabs in
        ''' one row, while Infragistics lets tabs be dragged into horizontal or vertical tab groups.
        ''' </summary>
        Public ViewStyle As ViewStyle
        Public AllowHorizontalTabGroups As Boolean = True
        Public AllowVerticalTabGroups As Boolean = True

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
            m_Reiter.Dock = DockStyle.Top
            m_Reiter.GripStyle = ToolStripGripStyle.Hidden
            m_Reiter.ShowItemToolTips = False
            m_Reiter.Visible = False
        End Sub

        Public Property MdiParent() As Form
            Get
                Return m_MdiParent
            End Get
            Set(ByVal value As Form)
                If m_MdiParent IsNot Nothing Then m_MdiParent.Controls.Remove(m_Reiter)
                m_MdiParent = value
                If m_MdiParent IsNot Nothing Then m_MdiParent.Controls.Add(m_Reiter)
            End Set
        End Property

        Private Sub m_MdiParent_MdiChildActivate(ByVal sender As Object, ByVal e As EventArgs) Handles m_MdiParent.MdiChildActivate
            ReiterAbgleichen()
        End Sub

        Private Sub Fenster_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
            Dim Reiter As ToolStripItem = ReiterSuchen(sender)
            If Reiter IsNot Nothing Then m_Reiter.Items.Remove(Reiter)
            ReiterAbgleichen(sender)
        End Sub

        ' Neue Fenster bekommen einen Reiter, der Reiter des aktiven Fensters wird markiert. Ein eben
        ' geschlossenes Fenster steht noch in MdiChildren und bekommt keinen Reiter mehr.
        Private Sub ReiterAbgleichen(Optional ByVal Geschlossen As Object = Nothing)
            For Each Fenster As Form In m_MdiParent.MdiChildren
                If ReiterSuchen(Fenster) Is Nothing AndAlso Fenster IsNot Geschlossen AndAlso Not Fenster.IsDisposed Then
                    Dim Reiter As New ToolStripButton(Fenster.Text)
                    Reiter.Tag = Fenster
                    m_Reiter.Items.Add(Reiter)
                    AddHandler Fenster.FormClosed, AddressOf Fenster_FormClosed
                    AddHandler Fenster.TextChanged, AddressOf Fenster_TextChanged
                End If
            Next
            For Each Reiter As ToolStripButton In m_Reiter.Items
                Reiter.Checked = Reiter.Tag Is m_MdiParent.ActiveMdiChild
            Next
            m_Reiter.Visible = m_Reiter.Items.Count > 0
        End Sub

        Private Sub Fenster_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim Reiter As ToolStripItem = ReiterSuchen(sender)
            If Reiter IsNot Nothing Then Reiter.Text = CType(sender, Form).Text
        End Sub

        Private Sub m_Reiter_ItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles m_Reiter.ItemClicked
            CType(e.ClickedItem.Tag, Form).Activate()
        End Sub

        Private Function ReiterSuchen(ByVal Fenster As Object) As ToolStripItem
            For Each Reiter As ToolStripItem In m_Reiter.Items
                If Reiter.Tag Is Fenster Then Return Reiter
            Next
            Return Nothing
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
