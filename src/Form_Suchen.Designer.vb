<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Suchen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListBoxAuswahl = New System.Windows.Forms.ListBox
        Me.GroupBoxBereich = New System.Windows.Forms.GroupBox
        Me.GroupBoxTyp = New System.Windows.Forms.GroupBox
        Me.GroupBoxAuswahl = New System.Windows.Forms.GroupBox
        Me.GroupBoxVorschau = New System.Windows.Forms.GroupBox
        Me.PictureBox = New System.Windows.Forms.PictureBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Datenbanklabel_3 = New System.Windows.Forms.Label
        Me.Datenbanklabel_1 = New System.Windows.Forms.Label
        Me.Datenbanklabel_2 = New System.Windows.Forms.Label
        Me.Datenbanklabel_0 = New System.Windows.Forms.Label
        Me.ButtonAbbrechen = New System.Windows.Forms.Button
        Me.ButtonOeffnen = New System.Windows.Forms.Button
        Me.ComboBoxKatalog = New System.Windows.Forms.ComboBox
        Me.ButtonAktualisieren = New System.Windows.Forms.Button
        Me.GroupBoxAuswahl.SuspendLayout()
        Me.GroupBoxVorschau.SuspendLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBoxAuswahl
        '
        Me.ListBoxAuswahl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBoxAuswahl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxAuswahl.FormattingEnabled = True
        Me.ListBoxAuswahl.HorizontalScrollbar = True
        Me.ListBoxAuswahl.Items.AddRange(New Object() {"Wert 1", "Wert 2"})
        Me.ListBoxAuswahl.Location = New System.Drawing.Point(3, 16)
        Me.ListBoxAuswahl.Name = "ListBoxAuswahl"
        Me.ListBoxAuswahl.Size = New System.Drawing.Size(143, 468)
        Me.ListBoxAuswahl.TabIndex = 2
        '
        'GroupBoxBereich
        '
        Me.GroupBoxBereich.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxBereich.Location = New System.Drawing.Point(6, 3)
        Me.GroupBoxBereich.Name = "GroupBoxBereich"
        Me.GroupBoxBereich.Size = New System.Drawing.Size(148, 389)
        Me.GroupBoxBereich.TabIndex = 4
        Me.GroupBoxBereich.TabStop = False
        Me.GroupBoxBereich.Text = "Bereich"
        '
        'GroupBoxTyp
        '
        Me.GroupBoxTyp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxTyp.Location = New System.Drawing.Point(6, 398)
        Me.GroupBoxTyp.Name = "GroupBoxTyp"
        Me.GroupBoxTyp.Size = New System.Drawing.Size(148, 161)
        Me.GroupBoxTyp.TabIndex = 5
        Me.GroupBoxTyp.TabStop = False
        Me.GroupBoxTyp.Text = "Typ"
        '
        'GroupBoxAuswahl
        '
        Me.GroupBoxAuswahl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxAuswahl.Controls.Add(Me.ListBoxAuswahl)
        Me.GroupBoxAuswahl.Location = New System.Drawing.Point(158, 63)
        Me.GroupBoxAuswahl.Name = "GroupBoxAuswahl"
        Me.GroupBoxAuswahl.Size = New System.Drawing.Size(149, 496)
        Me.GroupBoxAuswahl.TabIndex = 6
        Me.GroupBoxAuswahl.TabStop = False
        Me.GroupBoxAuswahl.Text = "Auswahl"
        '
        'GroupBoxVorschau
        '
        Me.GroupBoxVorschau.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxVorschau.Controls.Add(Me.PictureBox)
        Me.GroupBoxVorschau.Location = New System.Drawing.Point(313, 3)
        Me.GroupBoxVorschau.Name = "GroupBoxVorschau"
        Me.GroupBoxVorschau.Size = New System.Drawing.Size(471, 448)
        Me.GroupBoxVorschau.TabIndex = 7
        Me.GroupBoxVorschau.TabStop = False
        Me.GroupBoxVorschau.Text = "Vorschau"
        '
        'PictureBox
        '
        Me.PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox.Location = New System.Drawing.Point(6, 15)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(458, 425)
        Me.PictureBox.TabIndex = 74
        Me.PictureBox.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.Datenbanklabel_3)
        Me.GroupBox5.Controls.Add(Me.Datenbanklabel_1)
        Me.GroupBox5.Controls.Add(Me.Datenbanklabel_2)
        Me.GroupBox5.Controls.Add(Me.Datenbanklabel_0)
        Me.GroupBox5.Controls.Add(Me.ButtonAbbrechen)
        Me.GroupBox5.Controls.Add(Me.ButtonOeffnen)
        Me.GroupBox5.Location = New System.Drawing.Point(313, 452)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(471, 76)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        '
        'Datenbanklabel_3
        '
        Me.Datenbanklabel_3.AutoSize = True
        Me.Datenbanklabel_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datenbanklabel_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Datenbanklabel_3.Location = New System.Drawing.Point(73, 41)
        Me.Datenbanklabel_3.Name = "Datenbanklabel_3"
        Me.Datenbanklabel_3.Size = New System.Drawing.Size(24, 15)
        Me.Datenbanklabel_3.TabIndex = 10
        Me.Datenbanklabel_3.Text = "1.1"
        '
        'Datenbanklabel_1
        '
        Me.Datenbanklabel_1.AutoSize = True
        Me.Datenbanklabel_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datenbanklabel_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Datenbanklabel_1.Location = New System.Drawing.Point(73, 16)
        Me.Datenbanklabel_1.Name = "Datenbanklabel_1"
        Me.Datenbanklabel_1.Size = New System.Drawing.Size(24, 15)
        Me.Datenbanklabel_1.TabIndex = 9
        Me.Datenbanklabel_1.Text = "1.1"
        '
        'Datenbanklabel_2
        '
        Me.Datenbanklabel_2.AutoSize = True
        Me.Datenbanklabel_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datenbanklabel_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Datenbanklabel_2.Location = New System.Drawing.Point(6, 41)
        Me.Datenbanklabel_2.Name = "Datenbanklabel_2"
        Me.Datenbanklabel_2.Size = New System.Drawing.Size(24, 15)
        Me.Datenbanklabel_2.TabIndex = 8
        Me.Datenbanklabel_2.Text = "1.1"
        '
        'Datenbanklabel_0
        '
        Me.Datenbanklabel_0.AutoSize = True
        Me.Datenbanklabel_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datenbanklabel_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Datenbanklabel_0.Location = New System.Drawing.Point(6, 16)
        Me.Datenbanklabel_0.Name = "Datenbanklabel_0"
        Me.Datenbanklabel_0.Size = New System.Drawing.Size(24, 15)
        Me.Datenbanklabel_0.TabIndex = 7
        Me.Datenbanklabel_0.Text = "1.1"
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(375, 42)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(90, 23)
        Me.ButtonAbbrechen.TabIndex = 6
        Me.ButtonAbbrechen.Text = "Abbrechen"
        Me.ButtonAbbrechen.UseVisualStyleBackColor = True
        '
        'ButtonOeffnen
        '
        Me.ButtonOeffnen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonOeffnen.Location = New System.Drawing.Point(375, 13)
        Me.ButtonOeffnen.Name = "ButtonOeffnen"
        Me.ButtonOeffnen.Size = New System.Drawing.Size(90, 23)
        Me.ButtonOeffnen.TabIndex = 5
        Me.ButtonOeffnen.Text = "Öffnen"
        Me.ButtonOeffnen.UseVisualStyleBackColor = True
        '
        'ComboBoxKatalog
        '
        Me.ComboBoxKatalog.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxKatalog.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxKatalog.FormattingEnabled = True
        Me.ComboBoxKatalog.Location = New System.Drawing.Point(160, 8)
        Me.ComboBoxKatalog.Name = "ComboBoxKatalog"
        Me.ComboBoxKatalog.Size = New System.Drawing.Size(147, 21)
        Me.ComboBoxKatalog.TabIndex = 9
        '
        'ButtonAktualisieren
        '
        Me.ButtonAktualisieren.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAktualisieren.Location = New System.Drawing.Point(158, 35)
        Me.ButtonAktualisieren.Name = "ButtonAktualisieren"
        Me.ButtonAktualisieren.Size = New System.Drawing.Size(149, 28)
        Me.ButtonAktualisieren.TabIndex = 10
        Me.ButtonAktualisieren.Text = "Aktualisieren"
        Me.ButtonAktualisieren.UseVisualStyleBackColor = True
        '
        'Form_Suchen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(832, 588)
        Me.Controls.Add(Me.ButtonAktualisieren)
        Me.Controls.Add(Me.ComboBoxKatalog)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBoxVorschau)
        Me.Controls.Add(Me.GroupBoxAuswahl)
        Me.Controls.Add(Me.GroupBoxTyp)
        Me.Controls.Add(Me.GroupBoxBereich)
        Me.MinimumSize = New System.Drawing.Size(808, 564)
        Me.Name = "Form_Suchen"
        Me.Text = "Suchen"
        Me.GroupBoxAuswahl.ResumeLayout(False)
        Me.GroupBoxVorschau.ResumeLayout(False)
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBoxAuswahl As System.Windows.Forms.ListBox
    Friend WithEvents GroupBoxBereich As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxTyp As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxAuswahl As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxVorschau As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxKatalog As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button
    Friend WithEvents ButtonOeffnen As System.Windows.Forms.Button
    Friend WithEvents ButtonAktualisieren As System.Windows.Forms.Button
    Friend WithEvents Datenbanklabel_3 As System.Windows.Forms.Label
    Friend WithEvents Datenbanklabel_1 As System.Windows.Forms.Label
    Friend WithEvents Datenbanklabel_2 As System.Windows.Forms.Label
    Friend WithEvents Datenbanklabel_0 As System.Windows.Forms.Label
End Class
