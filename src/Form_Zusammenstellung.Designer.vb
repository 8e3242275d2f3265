<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Zusammenstellung
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Zusammenstellung))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripPDF = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonNeu = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonManuell = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonBearbeiten = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonLoeschen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonHoch = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonRunter = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.C1FlexGrid = New C1.Win.C1FlexGrid.Classic.C1FlexGridClassic
        Me.LabelWB = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.C1FlexGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripPDF, Me.ToolStripSeparator7, Me.ToolStripButtonNeu, Me.ToolStripSeparator1, Me.ToolStripButtonManuell, Me.ToolStripSeparator2, Me.ToolStripButtonBearbeiten, Me.ToolStripSeparator3, Me.ToolStripButtonLoeschen, Me.ToolStripSeparator4, Me.ToolStripButtonHoch, Me.ToolStripSeparator5, Me.ToolStripButtonRunter, Me.ToolStripSeparator6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(807, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripPDF
        '
        Me.ToolStripPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripPDF.Image = CType(resources.GetObject("ToolStripPDF.Image"), System.Drawing.Image)
        Me.ToolStripPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripPDF.Name = "ToolStripPDF"
        Me.ToolStripPDF.Size = New System.Drawing.Size(50, 22)
        Me.ToolStripPDF.Text = "Drucken"
        Me.ToolStripPDF.ToolTipText = "Drucken"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonNeu
        '
        Me.ToolStripButtonNeu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonNeu.Image = CType(resources.GetObject("ToolStripButtonNeu.Image"), System.Drawing.Image)
        Me.ToolStripButtonNeu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonNeu.Name = "ToolStripButtonNeu"
        Me.ToolStripButtonNeu.Size = New System.Drawing.Size(77, 22)
        Me.ToolStripButtonNeu.Text = "Neu (Katalog)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonManuell
        '
        Me.ToolStripButtonManuell.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonManuell.Image = CType(resources.GetObject("ToolStripButtonManuell.Image"), System.Drawing.Image)
        Me.ToolStripButtonManuell.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonManuell.Name = "ToolStripButtonManuell"
        Me.ToolStripButtonManuell.Size = New System.Drawing.Size(77, 22)
        Me.ToolStripButtonManuell.Text = "Neu (Manuell)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonBearbeiten
        '
        Me.ToolStripButtonBearbeiten.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonBearbeiten.Image = CType(resources.GetObject("ToolStripButtonBearbeiten.Image"), System.Drawing.Image)
        Me.ToolStripButtonBearbeiten.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBearbeiten.Name = "ToolStripButtonBearbeiten"
        Me.ToolStripButtonBearbeiten.Size = New System.Drawing.Size(63, 22)
        Me.ToolStripButtonBearbeiten.Text = "Bearbeiten"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonLoeschen
        '
        Me.ToolStripButtonLoeschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonLoeschen.Image = CType(resources.GetObject("ToolStripButtonLoeschen.Image"), System.Drawing.Image)
        Me.ToolStripButtonLoeschen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonLoeschen.Name = "ToolStripButtonLoeschen"
        Me.ToolStripButtonLoeschen.Size = New System.Drawing.Size(50, 22)
        Me.ToolStripButtonLoeschen.Text = "Löschen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonHoch
        '
        Me.ToolStripButtonHoch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonHoch.Image = CType(resources.GetObject("ToolStripButtonHoch.Image"), System.Drawing.Image)
        Me.ToolStripButtonHoch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonHoch.Name = "ToolStripButtonHoch"
        Me.ToolStripButtonHoch.Size = New System.Drawing.Size(62, 22)
        Me.ToolStripButtonHoch.Text = "Nach oben"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonRunter
        '
        Me.ToolStripButtonRunter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonRunter.Image = CType(resources.GetObject("ToolStripButtonRunter.Image"), System.Drawing.Image)
        Me.ToolStripButtonRunter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRunter.Name = "ToolStripButtonRunter"
        Me.ToolStripButtonRunter.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripButtonRunter.Text = "Nach unten"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(7, 33)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(793, 424)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.C1FlexGrid)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(785, 398)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Zusammenstellung"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'C1FlexGrid
        '
        Me.C1FlexGrid.ColumnInfo = resources.GetString("C1FlexGrid.ColumnInfo")
        Me.C1FlexGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1FlexGrid.FixedRows = 2
        Me.C1FlexGrid.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        Me.C1FlexGrid.GridColorFixed = System.Drawing.SystemColors.ControlDark
        Me.C1FlexGrid.Location = New System.Drawing.Point(3, 3)
        Me.C1FlexGrid.Name = "C1FlexGrid"
        Me.C1FlexGrid.NodeClosedPicture = Nothing
        Me.C1FlexGrid.NodeOpenPicture = Nothing
        Me.C1FlexGrid.OutlineCol = -1
        Me.C1FlexGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.C1FlexGrid.SelectionMode = C1.Win.C1FlexGrid.Classic.SelModeSettings.ByRow
        Me.C1FlexGrid.SheetBorder = System.Drawing.SystemColors.WindowText
        Me.C1FlexGrid.Size = New System.Drawing.Size(779, 392)
        Me.C1FlexGrid.StyleInfo = resources.GetString("C1FlexGrid.StyleInfo")
        Me.C1FlexGrid.TabIndex = 0
        Me.C1FlexGrid.TreeColor = System.Drawing.Color.DarkGray
        '
        'LabelWB
        '
        Me.LabelWB.AutoSize = True
        Me.LabelWB.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelWB.Location = New System.Drawing.Point(131, 31)
        Me.LabelWB.Name = "LabelWB"
        Me.LabelWB.Size = New System.Drawing.Size(19, 13)
        Me.LabelWB.TabIndex = 2
        Me.LabelWB.Text = "----"
        '
        'Form_Zusammenstellung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(807, 464)
        Me.Controls.Add(Me.LabelWB)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "Form_Zusammenstellung"
        Me.Text = "Form_Zusammenstellung"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.C1FlexGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripButtonNeu As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonManuell As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonBearbeiten As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonLoeschen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonHoch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonRunter As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LabelWB As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripPDF As System.Windows.Forms.ToolStripButton
    Friend WithEvents C1FlexGrid As C1.Win.C1FlexGrid.Classic.C1FlexGridClassic
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
