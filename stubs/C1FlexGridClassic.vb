' Steht für das Tabellen-Steuerelement C1FlexGridClassic von ComponentOne (C1.Win.C1FlexGrid.Classic),
' das hier nicht zu haben ist. Nachgebaut auf dem DataGridView, nur mit dem, was Form_Zusammenstellung
' davon benutzt: Zeilen/Spalten, TextMatrix, aktuelle Zeile, Spaltenbreite, feste Kopfzeilen,
' Zeilenauswahl, Doppelklick und die Eigenschaften, die der Designer setzt.

Namespace C1.Win.C1FlexGrid

    ''' <summary>Art des Fokusrahmens; der Designer setzt None.</summary>
    Public Enum FocusRectEnum
        None = 0
    End Enum

End Namespace

Namespace C1.Win.C1FlexGrid.Classic

    ''' <summary>Auswahlart; der Designer setzt ByRow (ganze Zeile).</summary>
    Public Enum SelModeSettings
        Free = 0
        ByRow = 1
    End Enum

    Public Class C1FlexGridClassic
        Inherits System.Windows.Forms.DataGridView

        Private m_Zeilen As Integer
        Private m_Spalten As Integer
        Private m_FesteZeilen As Integer
        Private m_Zeile As Integer
        Private m_Auswahl As SelModeSettings

        ' Vom Designer gesetzt; die Tabelle baut sich aus den Aufrufen des Formulars auf.
        Public Property ColumnInfo As String
        Public Property StyleInfo As String
        Public Property FocusRect As C1.Win.C1FlexGrid.FocusRectEnum
        Public Property GridColorFixed As System.Drawing.Color = System.Drawing.SystemColors.ControlDark
        Public Property NodeClosedPicture As System.Drawing.Image
        Public Property NodeOpenPicture As System.Drawing.Image
        Public Property OutlineCol As Integer = -1
        Public Property SheetBorder As System.Drawing.Color
        Public Property TreeColor As System.Drawing.Color

        Public Sub New()
            Me.RowHeadersVisible = False
            Me.ColumnHeadersVisible = False
            Me.AllowUserToAddRows = False
            Me.AllowUserToDeleteRows = False
            Me.AllowUserToResizeRows = False
            Me.ReadOnly = True
            Me.MultiSelect = False
            Me.BackgroundColor = System.Drawing.SystemColors.Window
            Me.RowTemplate.Height = 20
        End Sub

        ''' <summary>Anzahl der Zeilen einschließlich der festen Kopfzeilen.</summary>
        Public Shadows Property Rows As Integer
            Get
                Return m_Zeilen
            End Get
            Set(ByVal value As Integer)
                m_Zeilen = value
                Anpassen()
            End Set
        End Property

        Public Property Cols As Integer
            Get
                Return m_Spalten
            End Get
            Set(ByVal value As Integer)
                m_Spalten = value
                Anpassen()
            End Set
        End Property

        ''' <summary>Die ersten FixedRows Zeilen sind Kopfzeilen: grau, bleiben beim Rollen stehen.</summary>
        Public Property FixedRows As Integer
            Get
                Return m_FesteZeilen
            End Get
            Set(ByVal value As Integer)
                m_FesteZeilen = value
                Anpassen()
            End Set
        End Property

        ''' <summary>Zellinhalt als Text; eine leere Zelle liest sich als "".</summary>
        Public Property TextMatrix(ByVal row As Integer, ByVal col As Integer) As String
            Get
                Dim Wert As Object = MyBase.Rows(row).Cells(col).Value
                If Wert Is Nothing Then Return ""
                Return Wert.ToString
            End Get
            Set(ByVal value As String)
                MyBase.Rows(row).Cells(col).Value = value
            End Set
        End Property

        ''' <summary>Die aktuelle (ausgewählte) Zeile.</summary>
        Public Property Row As Integer
            Get
                Return m_Zeile
            End Get
            Set(ByVal value As Integer)
                m_Zeile = value
                If value >= 0 AndAlso value < MyBase.Rows.Count AndAlso MyBase.Columns.Count > 0 Then
                    Me.CurrentCell = MyBase.Rows(value).Cells(0)
                End If
            End Set
        End Property

        Public Property ColWidth(ByVal col As Integer) As Integer
            Get
                Return MyBase.Columns(col).Width
            End Get
            Set(ByVal value As Integer)
                MyBase.Columns(col).Width = Math.Max(value, 2)
            End Set
        End Property

        Public Shadows Property SelectionMode As SelModeSettings
            Get
                Return m_Auswahl
            End Get
            Set(ByVal value As SelModeSettings)
                m_Auswahl = value
                If value = SelModeSettings.ByRow Then
                    MyBase.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
                Else
                    MyBase.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
                End If
            End Set
        End Property

        Protected Overrides Sub OnCurrentCellChanged(ByVal e As System.EventArgs)
            If Me.CurrentCell IsNot Nothing Then m_Zeile = Me.CurrentCell.RowIndex
            MyBase.OnCurrentCellChanged(e)
        End Sub

        ' Bringt Spalten- und Zeilenzahl des DataGridView auf Cols/Rows und gibt den festen
        ' Zeilen das Aussehen von Kopfzeilen (auch ausgewählt sehen sie nicht ausgewählt aus).
        Private Sub Anpassen()
            If m_Spalten <= 0 Then Return
            If MyBase.ColumnCount <> m_Spalten Then
                MyBase.ColumnCount = m_Spalten
                For Each Spalte As System.Windows.Forms.DataGridViewColumn In MyBase.Columns
                    Spalte.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
                Next
            End If
            If MyBase.RowCount <> m_Zeilen Then MyBase.RowCount = m_Zeilen
            For i As Integer = 0 To MyBase.RowCount - 1
                Dim Zeile As System.Windows.Forms.DataGridViewRow = MyBase.Rows(i)
                If i < m_FesteZeilen Then
                    Zeile.Frozen = True
                    Zeile.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Control
                    Zeile.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.Control
                    Zeile.DefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.ControlText
                ElseIf Zeile.Frozen Then
                    Zeile.Frozen = False
                    Zeile.DefaultCellStyle = Nothing
                End If
            Next
        End Sub

    End Class

End Namespace
