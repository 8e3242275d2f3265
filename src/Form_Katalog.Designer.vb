Partial Class Form_Katalog
    Inherits System.Windows.Forms.Form

    'Hinweis: Die Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Datenbanklabel_3 = New System.Windows.Forms.Label()
        Me.Datenbanklabel_1 = New System.Windows.Forms.Label()
        Me.Datenbanklabel_2 = New System.Windows.Forms.Label()
        Me.Datenbanklabel_0 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label_Bauteil_4 = New System.Windows.Forms.Label()
        Me.Label_Bauteil_3 = New System.Windows.Forms.Label()
        Me.Label_Bauteil_2 = New System.Windows.Forms.Label()
        Me.Label_Bauteil_1 = New System.Windows.Forms.Label()
        Me.Auswahl_Bauteil_4 = New System.Windows.Forms.ComboBox()
        Me.Auswahl_Bauteil_3 = New System.Windows.Forms.ComboBox()
        Me.Auswahl_Bauteil_2 = New System.Windows.Forms.ComboBox()
        Me.Auswahl_Bauteil_1 = New System.Windows.Forms.ComboBox()
        Me.ButtonUebernahme = New System.Windows.Forms.Button()
        Me.ButtonAbbrechen = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Bild_Baustoffe_Label_UWert_1 = New System.Windows.Forms.Label()
        Me.Kasten_UWert_2 = New System.Windows.Forms.Panel()
        Me.Bild_Baustoffe_Label_UWert_2 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Lambda_8 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Lambda_7 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Lambda_6 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Lambda_5 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Lambda_4 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Lambda_3 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Lambda_2 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Lambda_1 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Dichte_8 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Dichte_7 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Dichte_6 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Dichte_5 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Dichte_4 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Dichte_3 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Dichte_2 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Dichte_1 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Bezeichnung_8 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Bezeichnung_7 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Bezeichnung_6 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Bezeichnung_5 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Bezeichnung_4 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Bezeichnung_3 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Bezeichnung_2 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Bezeichnung_1 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Nr_8 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Nr_7 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Nr_6 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Nr_5 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Nr_4 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Nr_3 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Nr_2 = New System.Windows.Forms.Label()
        Me.Bild_Baustoffe_Label_Nr_1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Textfeld_Bemerkung = New System.Windows.Forms.RichTextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupPhi0 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupPhi1 = New System.Windows.Forms.GroupBox()
        Me.Phi_Text3_1 = New System.Windows.Forms.Label()
        Me.Phi_Wert1 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Phi_Text2_1 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Phi_Text1_1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupPhi2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Phi_Text1_2 = New System.Windows.Forms.Label()
        Me.Phi_Wert2 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label_Art_2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label_Art_1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupPhi3 = New System.Windows.Forms.GroupBox()
        Me.Phi_Wert3 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Phi_Wert3Norm = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupPhi4 = New System.Windows.Forms.GroupBox()
        Me.Phi_Text1_4 = New System.Windows.Forms.Label()
        Me.Phi_Wert4_2 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Phi_Wert4 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Phi_Wert4Norm = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupPhi9 = New System.Windows.Forms.GroupBox()
        Me.Phi_Text1_9 = New System.Windows.Forms.Label()
        Me.Phi_Wert9 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_Laenge = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_Bezeichnung = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupPhi0.SuspendLayout()
        Me.GroupPhi1.SuspendLayout()
        Me.GroupPhi2.SuspendLayout()
        Me.GroupPhi3.SuspendLayout()
        Me.GroupPhi4.SuspendLayout()
        Me.GroupPhi9.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Datenbanklabel_3)
        Me.GroupBox1.Controls.Add(Me.Datenbanklabel_1)
        Me.GroupBox1.Controls.Add(Me.Datenbanklabel_2)
        Me.GroupBox1.Controls.Add(Me.Datenbanklabel_0)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(397, 67)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datenbankinformation"
        '
        'Datenbanklabel_3
        '
        Me.Datenbanklabel_3.AutoSize = True
        Me.Datenbanklabel_3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datenbanklabel_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Datenbanklabel_3.Location = New System.Drawing.Point(83, 42)
        Me.Datenbanklabel_3.Name = "Datenbanklabel_3"
        Me.Datenbanklabel_3.Size = New System.Drawing.Size(28, 16)
        Me.Datenbanklabel_3.TabIndex = 3
        Me.Datenbanklabel_3.Text = "1.1"
        '
        'Datenbanklabel_1
        '
        Me.Datenbanklabel_1.AutoSize = True
        Me.Datenbanklabel_1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datenbanklabel_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Datenbanklabel_1.Location = New System.Drawing.Point(83, 17)
        Me.Datenbanklabel_1.Name = "Datenbanklabel_1"
        Me.Datenbanklabel_1.Size = New System.Drawing.Size(28, 16)
        Me.Datenbanklabel_1.TabIndex = 2
        Me.Datenbanklabel_1.Text = "1.1"
        '
        'Datenbanklabel_2
        '
        Me.Datenbanklabel_2.AutoSize = True
        Me.Datenbanklabel_2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datenbanklabel_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Datenbanklabel_2.Location = New System.Drawing.Point(9, 42)
        Me.Datenbanklabel_2.Name = "Datenbanklabel_2"
        Me.Datenbanklabel_2.Size = New System.Drawing.Size(28, 16)
        Me.Datenbanklabel_2.TabIndex = 1
        Me.Datenbanklabel_2.Text = "1.1"
        '
        'Datenbanklabel_0
        '
        Me.Datenbanklabel_0.AutoSize = True
        Me.Datenbanklabel_0.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datenbanklabel_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Datenbanklabel_0.Location = New System.Drawing.Point(9, 17)
        Me.Datenbanklabel_0.Name = "Datenbanklabel_0"
        Me.Datenbanklabel_0.Size = New System.Drawing.Size(28, 16)
        Me.Datenbanklabel_0.TabIndex = 0
        Me.Datenbanklabel_0.Text = "1.1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label_Bauteil_4)
        Me.GroupBox2.Controls.Add(Me.Label_Bauteil_3)
        Me.GroupBox2.Controls.Add(Me.Label_Bauteil_2)
        Me.GroupBox2.Controls.Add(Me.Label_Bauteil_1)
        Me.GroupBox2.Controls.Add(Me.Auswahl_Bauteil_4)
        Me.GroupBox2.Controls.Add(Me.Auswahl_Bauteil_3)
        Me.GroupBox2.Controls.Add(Me.Auswahl_Bauteil_2)
        Me.GroupBox2.Controls.Add(Me.Auswahl_Bauteil_1)
        Me.GroupBox2.Location = New System.Drawing.Point(418, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(317, 108)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Bauteilauswahl"
        '
        'Label_Bauteil_4
        '
        Me.Label_Bauteil_4.AutoSize = True
        Me.Label_Bauteil_4.Location = New System.Drawing.Point(6, 80)
        Me.Label_Bauteil_4.Name = "Label_Bauteil_4"
        Me.Label_Bauteil_4.Size = New System.Drawing.Size(54, 13)
        Me.Label_Bauteil_4.TabIndex = 7
        Me.Label_Bauteil_4.Text = "Bauteil d4"
        Me.Label_Bauteil_4.Visible = False
        '
        'Label_Bauteil_3
        '
        Me.Label_Bauteil_3.AutoSize = True
        Me.Label_Bauteil_3.Location = New System.Drawing.Point(6, 60)
        Me.Label_Bauteil_3.Name = "Label_Bauteil_3"
        Me.Label_Bauteil_3.Size = New System.Drawing.Size(54, 13)
        Me.Label_Bauteil_3.TabIndex = 6
        Me.Label_Bauteil_3.Text = "Bauteil d3"
        Me.Label_Bauteil_3.Visible = False
        '
        'Label_Bauteil_2
        '
        Me.Label_Bauteil_2.AutoSize = True
        Me.Label_Bauteil_2.Location = New System.Drawing.Point(6, 40)
        Me.Label_Bauteil_2.Name = "Label_Bauteil_2"
        Me.Label_Bauteil_2.Size = New System.Drawing.Size(54, 13)
        Me.Label_Bauteil_2.TabIndex = 5
        Me.Label_Bauteil_2.Text = "Bauteil d2"
        Me.Label_Bauteil_2.Visible = False
        '
        'Label_Bauteil_1
        '
        Me.Label_Bauteil_1.AutoSize = True
        Me.Label_Bauteil_1.Location = New System.Drawing.Point(6, 19)
        Me.Label_Bauteil_1.Name = "Label_Bauteil_1"
        Me.Label_Bauteil_1.Size = New System.Drawing.Size(54, 13)
        Me.Label_Bauteil_1.TabIndex = 4
        Me.Label_Bauteil_1.Text = "Bauteil d1"
        '
        'Auswahl_Bauteil_4
        '
        Me.Auswahl_Bauteil_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Auswahl_Bauteil_4.DropDownHeight = 300
        Me.Auswahl_Bauteil_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Auswahl_Bauteil_4.FormattingEnabled = True
        Me.Auswahl_Bauteil_4.IntegralHeight = False
        Me.Auswahl_Bauteil_4.Location = New System.Drawing.Point(69, 77)
        Me.Auswahl_Bauteil_4.Name = "Auswahl_Bauteil_4"
        Me.Auswahl_Bauteil_4.Size = New System.Drawing.Size(242, 21)
        Me.Auswahl_Bauteil_4.TabIndex = 3
        Me.Auswahl_Bauteil_4.Visible = False
        '
        'Auswahl_Bauteil_3
        '
        Me.Auswahl_Bauteil_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Auswahl_Bauteil_3.DropDownHeight = 300
        Me.Auswahl_Bauteil_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Auswahl_Bauteil_3.FormattingEnabled = True
        Me.Auswahl_Bauteil_3.IntegralHeight = False
        Me.Auswahl_Bauteil_3.Location = New System.Drawing.Point(69, 57)
        Me.Auswahl_Bauteil_3.Name = "Auswahl_Bauteil_3"
        Me.Auswahl_Bauteil_3.Size = New System.Drawing.Size(242, 21)
        Me.Auswahl_Bauteil_3.TabIndex = 2
        Me.Auswahl_Bauteil_3.Visible = False
        '
        'Auswahl_Bauteil_2
        '
        Me.Auswahl_Bauteil_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Auswahl_Bauteil_2.DropDownHeight = 300
        Me.Auswahl_Bauteil_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Auswahl_Bauteil_2.FormattingEnabled = True
        Me.Auswahl_Bauteil_2.IntegralHeight = False
        Me.Auswahl_Bauteil_2.Location = New System.Drawing.Point(69, 37)
        Me.Auswahl_Bauteil_2.Name = "Auswahl_Bauteil_2"
        Me.Auswahl_Bauteil_2.Size = New System.Drawing.Size(242, 21)
        Me.Auswahl_Bauteil_2.TabIndex = 1
        Me.Auswahl_Bauteil_2.Visible = False
        '
        'Auswahl_Bauteil_1
        '
        Me.Auswahl_Bauteil_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Auswahl_Bauteil_1.DropDownHeight = 300
        Me.Auswahl_Bauteil_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Auswahl_Bauteil_1.FormattingEnabled = True
        Me.Auswahl_Bauteil_1.IntegralHeight = False
        Me.Auswahl_Bauteil_1.Location = New System.Drawing.Point(69, 17)
        Me.Auswahl_Bauteil_1.Name = "Auswahl_Bauteil_1"
        Me.Auswahl_Bauteil_1.Size = New System.Drawing.Size(242, 21)
        Me.Auswahl_Bauteil_1.TabIndex = 0
        '
        'ButtonUebernahme
        '
        Me.ButtonUebernahme.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonUebernahme.Location = New System.Drawing.Point(15, 77)
        Me.ButtonUebernahme.Name = "ButtonUebernahme"
        Me.ButtonUebernahme.Size = New System.Drawing.Size(299, 34)
        Me.ButtonUebernahme.TabIndex = 3
        Me.ButtonUebernahme.Text = "Übernahme in die Zusammenstellung"
        Me.ButtonUebernahme.UseVisualStyleBackColor = True
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(320, 77)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(90, 34)
        Me.ButtonAbbrechen.TabIndex = 4
        Me.ButtonAbbrechen.Text = "Abbrechen"
        Me.ButtonAbbrechen.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TabControl1.BackColor = My.MySettings.Default.Hintergrund
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hintergrund", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TabControl1.Location = New System.Drawing.Point(14, 119)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(724, 486)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(716, 460)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Konstruktionsaufbau"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.PictureBox1)
        Me.GroupBox7.Controls.Add(Me.Panel1)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(704, 452)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(239, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(458, 425)
        Me.PictureBox1.TabIndex = 73
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.Baustoffe_Vorlage1
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_UWert_1)
        Me.Panel1.Controls.Add(Me.Kasten_UWert_2)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_UWert_2)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Lambda_8)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Lambda_7)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Lambda_6)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Lambda_5)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Lambda_4)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Lambda_3)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Lambda_2)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Lambda_1)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Dichte_8)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Dichte_7)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Dichte_6)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Dichte_5)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Dichte_4)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Dichte_3)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Dichte_2)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Dichte_1)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Bezeichnung_8)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Bezeichnung_7)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Bezeichnung_6)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Bezeichnung_5)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Bezeichnung_4)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Bezeichnung_3)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Bezeichnung_2)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Bezeichnung_1)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Nr_8)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Nr_7)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Nr_6)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Nr_5)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Nr_4)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Nr_3)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Nr_2)
        Me.Panel1.Controls.Add(Me.Bild_Baustoffe_Label_Nr_1)
        Me.Panel1.Location = New System.Drawing.Point(11, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(225, 421)
        Me.Panel1.TabIndex = 72
        '
        'Bild_Baustoffe_Label_UWert_1
        '
        Me.Bild_Baustoffe_Label_UWert_1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bild_Baustoffe_Label_UWert_1.Location = New System.Drawing.Point(81, 362)
        Me.Bild_Baustoffe_Label_UWert_1.Name = "Bild_Baustoffe_Label_UWert_1"
        Me.Bild_Baustoffe_Label_UWert_1.Size = New System.Drawing.Size(40, 18)
        Me.Bild_Baustoffe_Label_UWert_1.TabIndex = 106
        Me.Bild_Baustoffe_Label_UWert_1.Text = "0,33"
        Me.Bild_Baustoffe_Label_UWert_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Kasten_UWert_2
        '
        Me.Kasten_UWert_2.BackColor = System.Drawing.Color.White
        Me.Kasten_UWert_2.Location = New System.Drawing.Point(37, 385)
        Me.Kasten_UWert_2.Name = "Kasten_UWert_2"
        Me.Kasten_UWert_2.Size = New System.Drawing.Size(151, 30)
        Me.Kasten_UWert_2.TabIndex = 105
        '
        'Bild_Baustoffe_Label_UWert_2
        '
        Me.Bild_Baustoffe_Label_UWert_2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bild_Baustoffe_Label_UWert_2.Location = New System.Drawing.Point(83, 392)
        Me.Bild_Baustoffe_Label_UWert_2.Name = "Bild_Baustoffe_Label_UWert_2"
        Me.Bild_Baustoffe_Label_UWert_2.Size = New System.Drawing.Size(36, 18)
        Me.Bild_Baustoffe_Label_UWert_2.TabIndex = 104
        Me.Bild_Baustoffe_Label_UWert_2.Text = "0,33"
        Me.Bild_Baustoffe_Label_UWert_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Lambda_8
        '
        Me.Bild_Baustoffe_Label_Lambda_8.Location = New System.Drawing.Point(184, 274)
        Me.Bild_Baustoffe_Label_Lambda_8.Name = "Bild_Baustoffe_Label_Lambda_8"
        Me.Bild_Baustoffe_Label_Lambda_8.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Lambda_8.TabIndex = 103
        Me.Bild_Baustoffe_Label_Lambda_8.Text = "0,33"
        Me.Bild_Baustoffe_Label_Lambda_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Lambda_7
        '
        Me.Bild_Baustoffe_Label_Lambda_7.Location = New System.Drawing.Point(184, 242)
        Me.Bild_Baustoffe_Label_Lambda_7.Name = "Bild_Baustoffe_Label_Lambda_7"
        Me.Bild_Baustoffe_Label_Lambda_7.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Lambda_7.TabIndex = 102
        Me.Bild_Baustoffe_Label_Lambda_7.Text = "0,33"
        Me.Bild_Baustoffe_Label_Lambda_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Lambda_6
        '
        Me.Bild_Baustoffe_Label_Lambda_6.Location = New System.Drawing.Point(184, 210)
        Me.Bild_Baustoffe_Label_Lambda_6.Name = "Bild_Baustoffe_Label_Lambda_6"
        Me.Bild_Baustoffe_Label_Lambda_6.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Lambda_6.TabIndex = 101
        Me.Bild_Baustoffe_Label_Lambda_6.Text = "0,33"
        Me.Bild_Baustoffe_Label_Lambda_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Lambda_5
        '
        Me.Bild_Baustoffe_Label_Lambda_5.Location = New System.Drawing.Point(183, 178)
        Me.Bild_Baustoffe_Label_Lambda_5.Name = "Bild_Baustoffe_Label_Lambda_5"
        Me.Bild_Baustoffe_Label_Lambda_5.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Lambda_5.TabIndex = 100
        Me.Bild_Baustoffe_Label_Lambda_5.Text = "0,33"
        Me.Bild_Baustoffe_Label_Lambda_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Lambda_4
        '
        Me.Bild_Baustoffe_Label_Lambda_4.Location = New System.Drawing.Point(183, 146)
        Me.Bild_Baustoffe_Label_Lambda_4.Name = "Bild_Baustoffe_Label_Lambda_4"
        Me.Bild_Baustoffe_Label_Lambda_4.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Lambda_4.TabIndex = 99
        Me.Bild_Baustoffe_Label_Lambda_4.Text = "0,33"
        Me.Bild_Baustoffe_Label_Lambda_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Lambda_3
        '
        Me.Bild_Baustoffe_Label_Lambda_3.Location = New System.Drawing.Point(184, 114)
        Me.Bild_Baustoffe_Label_Lambda_3.Name = "Bild_Baustoffe_Label_Lambda_3"
        Me.Bild_Baustoffe_Label_Lambda_3.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Lambda_3.TabIndex = 98
        Me.Bild_Baustoffe_Label_Lambda_3.Text = "0,33"
        Me.Bild_Baustoffe_Label_Lambda_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Lambda_2
        '
        Me.Bild_Baustoffe_Label_Lambda_2.Location = New System.Drawing.Point(184, 82)
        Me.Bild_Baustoffe_Label_Lambda_2.Name = "Bild_Baustoffe_Label_Lambda_2"
        Me.Bild_Baustoffe_Label_Lambda_2.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Lambda_2.TabIndex = 97
        Me.Bild_Baustoffe_Label_Lambda_2.Text = "0,33"
        Me.Bild_Baustoffe_Label_Lambda_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Lambda_1
        '
        Me.Bild_Baustoffe_Label_Lambda_1.Location = New System.Drawing.Point(184, 50)
        Me.Bild_Baustoffe_Label_Lambda_1.Name = "Bild_Baustoffe_Label_Lambda_1"
        Me.Bild_Baustoffe_Label_Lambda_1.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Lambda_1.TabIndex = 96
        Me.Bild_Baustoffe_Label_Lambda_1.Text = "0,33"
        Me.Bild_Baustoffe_Label_Lambda_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Dichte_8
        '
        Me.Bild_Baustoffe_Label_Dichte_8.Location = New System.Drawing.Point(139, 274)
        Me.Bild_Baustoffe_Label_Dichte_8.Name = "Bild_Baustoffe_Label_Dichte_8"
        Me.Bild_Baustoffe_Label_Dichte_8.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Dichte_8.TabIndex = 95
        Me.Bild_Baustoffe_Label_Dichte_8.Text = "000"
        Me.Bild_Baustoffe_Label_Dichte_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Dichte_7
        '
        Me.Bild_Baustoffe_Label_Dichte_7.Location = New System.Drawing.Point(139, 242)
        Me.Bild_Baustoffe_Label_Dichte_7.Name = "Bild_Baustoffe_Label_Dichte_7"
        Me.Bild_Baustoffe_Label_Dichte_7.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Dichte_7.TabIndex = 94
        Me.Bild_Baustoffe_Label_Dichte_7.Text = "000"
        Me.Bild_Baustoffe_Label_Dichte_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Dichte_6
        '
        Me.Bild_Baustoffe_Label_Dichte_6.Location = New System.Drawing.Point(139, 210)
        Me.Bild_Baustoffe_Label_Dichte_6.Name = "Bild_Baustoffe_Label_Dichte_6"
        Me.Bild_Baustoffe_Label_Dichte_6.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Dichte_6.TabIndex = 93
        Me.Bild_Baustoffe_Label_Dichte_6.Text = "000"
        Me.Bild_Baustoffe_Label_Dichte_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Dichte_5
        '
        Me.Bild_Baustoffe_Label_Dichte_5.Location = New System.Drawing.Point(138, 178)
        Me.Bild_Baustoffe_Label_Dichte_5.Name = "Bild_Baustoffe_Label_Dichte_5"
        Me.Bild_Baustoffe_Label_Dichte_5.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Dichte_5.TabIndex = 92
        Me.Bild_Baustoffe_Label_Dichte_5.Text = "000"
        Me.Bild_Baustoffe_Label_Dichte_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Dichte_4
        '
        Me.Bild_Baustoffe_Label_Dichte_4.Location = New System.Drawing.Point(138, 146)
        Me.Bild_Baustoffe_Label_Dichte_4.Name = "Bild_Baustoffe_Label_Dichte_4"
        Me.Bild_Baustoffe_Label_Dichte_4.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Dichte_4.TabIndex = 91
        Me.Bild_Baustoffe_Label_Dichte_4.Text = "000"
        Me.Bild_Baustoffe_Label_Dichte_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Dichte_3
        '
        Me.Bild_Baustoffe_Label_Dichte_3.Location = New System.Drawing.Point(139, 114)
        Me.Bild_Baustoffe_Label_Dichte_3.Name = "Bild_Baustoffe_Label_Dichte_3"
        Me.Bild_Baustoffe_Label_Dichte_3.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Dichte_3.TabIndex = 90
        Me.Bild_Baustoffe_Label_Dichte_3.Text = "000"
        Me.Bild_Baustoffe_Label_Dichte_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Dichte_2
        '
        Me.Bild_Baustoffe_Label_Dichte_2.Location = New System.Drawing.Point(139, 82)
        Me.Bild_Baustoffe_Label_Dichte_2.Name = "Bild_Baustoffe_Label_Dichte_2"
        Me.Bild_Baustoffe_Label_Dichte_2.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Dichte_2.TabIndex = 89
        Me.Bild_Baustoffe_Label_Dichte_2.Text = "000"
        Me.Bild_Baustoffe_Label_Dichte_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Dichte_1
        '
        Me.Bild_Baustoffe_Label_Dichte_1.Location = New System.Drawing.Point(139, 50)
        Me.Bild_Baustoffe_Label_Dichte_1.Name = "Bild_Baustoffe_Label_Dichte_1"
        Me.Bild_Baustoffe_Label_Dichte_1.Size = New System.Drawing.Size(37, 13)
        Me.Bild_Baustoffe_Label_Dichte_1.TabIndex = 88
        Me.Bild_Baustoffe_Label_Dichte_1.Text = "000"
        Me.Bild_Baustoffe_Label_Dichte_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Bild_Baustoffe_Label_Bezeichnung_8
        '
        Me.Bild_Baustoffe_Label_Bezeichnung_8.Location = New System.Drawing.Point(22, 274)
        Me.Bild_Baustoffe_Label_Bezeichnung_8.Name = "Bild_Baustoffe_Label_Bezeichnung_8"
        Me.Bild_Baustoffe_Label_Bezeichnung_8.Size = New System.Drawing.Size(110, 28)
        Me.Bild_Baustoffe_Label_Bezeichnung_8.TabIndex = 87
        Me.Bild_Baustoffe_Label_Bezeichnung_8.Text = "Name"
        '
        'Bild_Baustoffe_Label_Bezeichnung_7
        '
        Me.Bild_Baustoffe_Label_Bezeichnung_7.Location = New System.Drawing.Point(22, 242)
        Me.Bild_Baustoffe_Label_Bezeichnung_7.Name = "Bild_Baustoffe_Label_Bezeichnung_7"
        Me.Bild_Baustoffe_Label_Bezeichnung_7.Size = New System.Drawing.Size(110, 28)
        Me.Bild_Baustoffe_Label_Bezeichnung_7.TabIndex = 86
        Me.Bild_Baustoffe_Label_Bezeichnung_7.Text = "Name"
        '
        'Bild_Baustoffe_Label_Bezeichnung_6
        '
        Me.Bild_Baustoffe_Label_Bezeichnung_6.Location = New System.Drawing.Point(22, 210)
        Me.Bild_Baustoffe_Label_Bezeichnung_6.Name = "Bild_Baustoffe_Label_Bezeichnung_6"
        Me.Bild_Baustoffe_Label_Bezeichnung_6.Size = New System.Drawing.Size(110, 28)
        Me.Bild_Baustoffe_Label_Bezeichnung_6.TabIndex = 85
        Me.Bild_Baustoffe_Label_Bezeichnung_6.Text = "Name"
        '
        'Bild_Baustoffe_Label_Bezeichnung_5
        '
        Me.Bild_Baustoffe_Label_Bezeichnung_5.Location = New System.Drawing.Point(22, 178)
        Me.Bild_Baustoffe_Label_Bezeichnung_5.Name = "Bild_Baustoffe_Label_Bezeichnung_5"
        Me.Bild_Baustoffe_Label_Bezeichnung_5.Size = New System.Drawing.Size(110, 28)
        Me.Bild_Baustoffe_Label_Bezeichnung_5.TabIndex = 84
        Me.Bild_Baustoffe_Label_Bezeichnung_5.Text = "Name"
        '
        'Bild_Baustoffe_Label_Bezeichnung_4
        '
        Me.Bild_Baustoffe_Label_Bezeichnung_4.Location = New System.Drawing.Point(22, 146)
        Me.Bild_Baustoffe_Label_Bezeichnung_4.Name = "Bild_Baustoffe_Label_Bezeichnung_4"
        Me.Bild_Baustoffe_Label_Bezeichnung_4.Size = New System.Drawing.Size(110, 28)
        Me.Bild_Baustoffe_Label_Bezeichnung_4.TabIndex = 83
        Me.Bild_Baustoffe_Label_Bezeichnung_4.Text = "Name"
        '
        'Bild_Baustoffe_Label_Bezeichnung_3
        '
        Me.Bild_Baustoffe_Label_Bezeichnung_3.Location = New System.Drawing.Point(22, 114)
        Me.Bild_Baustoffe_Label_Bezeichnung_3.Name = "Bild_Baustoffe_Label_Bezeichnung_3"
        Me.Bild_Baustoffe_Label_Bezeichnung_3.Size = New System.Drawing.Size(110, 28)
        Me.Bild_Baustoffe_Label_Bezeichnung_3.TabIndex = 82
        Me.Bild_Baustoffe_Label_Bezeichnung_3.Text = "Name"
        '
        'Bild_Baustoffe_Label_Bezeichnung_2
        '
        Me.Bild_Baustoffe_Label_Bezeichnung_2.Location = New System.Drawing.Point(22, 82)
        Me.Bild_Baustoffe_Label_Bezeichnung_2.Name = "Bild_Baustoffe_Label_Bezeichnung_2"
        Me.Bild_Baustoffe_Label_Bezeichnung_2.Size = New System.Drawing.Size(110, 28)
        Me.Bild_Baustoffe_Label_Bezeichnung_2.TabIndex = 81
        Me.Bild_Baustoffe_Label_Bezeichnung_2.Text = "Name"
        '
        'Bild_Baustoffe_Label_Bezeichnung_1
        '
        Me.Bild_Baustoffe_Label_Bezeichnung_1.Location = New System.Drawing.Point(22, 50)
        Me.Bild_Baustoffe_Label_Bezeichnung_1.Name = "Bild_Baustoffe_Label_Bezeichnung_1"
        Me.Bild_Baustoffe_Label_Bezeichnung_1.Size = New System.Drawing.Size(110, 28)
        Me.Bild_Baustoffe_Label_Bezeichnung_1.TabIndex = 80
        Me.Bild_Baustoffe_Label_Bezeichnung_1.Text = "Name"
        '
        'Bild_Baustoffe_Label_Nr_8
        '
        Me.Bild_Baustoffe_Label_Nr_8.AutoSize = True
        Me.Bild_Baustoffe_Label_Nr_8.Location = New System.Drawing.Point(3, 274)
        Me.Bild_Baustoffe_Label_Nr_8.Name = "Bild_Baustoffe_Label_Nr_8"
        Me.Bild_Baustoffe_Label_Nr_8.Size = New System.Drawing.Size(13, 13)
        Me.Bild_Baustoffe_Label_Nr_8.TabIndex = 79
        Me.Bild_Baustoffe_Label_Nr_8.Text = "8"
        '
        'Bild_Baustoffe_Label_Nr_7
        '
        Me.Bild_Baustoffe_Label_Nr_7.AutoSize = True
        Me.Bild_Baustoffe_Label_Nr_7.Location = New System.Drawing.Point(3, 242)
        Me.Bild_Baustoffe_Label_Nr_7.Name = "Bild_Baustoffe_Label_Nr_7"
        Me.Bild_Baustoffe_Label_Nr_7.Size = New System.Drawing.Size(13, 13)
        Me.Bild_Baustoffe_Label_Nr_7.TabIndex = 78
        Me.Bild_Baustoffe_Label_Nr_7.Text = "7"
        '
        'Bild_Baustoffe_Label_Nr_6
        '
        Me.Bild_Baustoffe_Label_Nr_6.AutoSize = True
        Me.Bild_Baustoffe_Label_Nr_6.Location = New System.Drawing.Point(3, 210)
        Me.Bild_Baustoffe_Label_Nr_6.Name = "Bild_Baustoffe_Label_Nr_6"
        Me.Bild_Baustoffe_Label_Nr_6.Size = New System.Drawing.Size(13, 13)
        Me.Bild_Baustoffe_Label_Nr_6.TabIndex = 77
        Me.Bild_Baustoffe_Label_Nr_6.Text = "6"
        '
        'Bild_Baustoffe_Label_Nr_5
        '
        Me.Bild_Baustoffe_Label_Nr_5.AutoSize = True
        Me.Bild_Baustoffe_Label_Nr_5.Location = New System.Drawing.Point(2, 178)
        Me.Bild_Baustoffe_Label_Nr_5.Name = "Bild_Baustoffe_Label_Nr_5"
        Me.Bild_Baustoffe_Label_Nr_5.Size = New System.Drawing.Size(13, 13)
        Me.Bild_Baustoffe_Label_Nr_5.TabIndex = 76
        Me.Bild_Baustoffe_Label_Nr_5.Text = "5"
        '
        'Bild_Baustoffe_Label_Nr_4
        '
        Me.Bild_Baustoffe_Label_Nr_4.AutoSize = True
        Me.Bild_Baustoffe_Label_Nr_4.Location = New System.Drawing.Point(2, 146)
        Me.Bild_Baustoffe_Label_Nr_4.Name = "Bild_Baustoffe_Label_Nr_4"
        Me.Bild_Baustoffe_Label_Nr_4.Size = New System.Drawing.Size(13, 13)
        Me.Bild_Baustoffe_Label_Nr_4.TabIndex = 75
        Me.Bild_Baustoffe_Label_Nr_4.Text = "4"
        '
        'Bild_Baustoffe_Label_Nr_3
        '
        Me.Bild_Baustoffe_Label_Nr_3.AutoSize = True
        Me.Bild_Baustoffe_Label_Nr_3.Location = New System.Drawing.Point(3, 114)
        Me.Bild_Baustoffe_Label_Nr_3.Name = "Bild_Baustoffe_Label_Nr_3"
        Me.Bild_Baustoffe_Label_Nr_3.Size = New System.Drawing.Size(13, 13)
        Me.Bild_Baustoffe_Label_Nr_3.TabIndex = 74
        Me.Bild_Baustoffe_Label_Nr_3.Text = "3"
        '
        'Bild_Baustoffe_Label_Nr_2
        '
        Me.Bild_Baustoffe_Label_Nr_2.AutoSize = True
        Me.Bild_Baustoffe_Label_Nr_2.Location = New System.Drawing.Point(3, 82)
        Me.Bild_Baustoffe_Label_Nr_2.Name = "Bild_Baustoffe_Label_Nr_2"
        Me.Bild_Baustoffe_Label_Nr_2.Size = New System.Drawing.Size(13, 13)
        Me.Bild_Baustoffe_Label_Nr_2.TabIndex = 73
        Me.Bild_Baustoffe_Label_Nr_2.Text = "2"
        '
        'Bild_Baustoffe_Label_Nr_1
        '
        Me.Bild_Baustoffe_Label_Nr_1.AutoSize = True
        Me.Bild_Baustoffe_Label_Nr_1.Location = New System.Drawing.Point(3, 50)
        Me.Bild_Baustoffe_Label_Nr_1.Name = "Bild_Baustoffe_Label_Nr_1"
        Me.Bild_Baustoffe_Label_Nr_1.Size = New System.Drawing.Size(13, 13)
        Me.Bild_Baustoffe_Label_Nr_1.TabIndex = 72
        Me.Bild_Baustoffe_Label_Nr_1.Text = "1"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(716, 460)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Temperaturverlauf"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.PictureBox2)
        Me.GroupBox4.Controls.Add(Me.Textfeld_Bemerkung)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(705, 452)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(239, 17)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(458, 425)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'Textfeld_Bemerkung
        '
        Me.Textfeld_Bemerkung.Location = New System.Drawing.Point(11, 17)
        Me.Textfeld_Bemerkung.Name = "Textfeld_Bemerkung"
        Me.Textfeld_Bemerkung.Size = New System.Drawing.Size(225, 425)
        Me.Textfeld_Bemerkung.TabIndex = 0
        Me.Textfeld_Bemerkung.Text = ""
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(716, 460)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Wärmebrückenfaktor"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.GroupPhi0)
        Me.GroupBox5.Controls.Add(Me.GroupPhi1)
        Me.GroupBox5.Controls.Add(Me.GroupPhi2)
        Me.GroupBox5.Controls.Add(Me.GroupPhi3)
        Me.GroupBox5.Controls.Add(Me.GroupPhi4)
        Me.GroupBox5.Controls.Add(Me.GroupPhi9)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.TextBox_Laenge)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.TextBox_Bezeichnung)
        Me.GroupBox5.Controls.Add(Me.PictureBox3)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(705, 452)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        '
        'GroupPhi0
        '
        Me.GroupPhi0.Controls.Add(Me.Label22)
        Me.GroupPhi0.Controls.Add(Me.Label10)
        Me.GroupPhi0.Controls.Add(Me.Label9)
        Me.GroupPhi0.Location = New System.Drawing.Point(661, 42)
        Me.GroupPhi0.Name = "GroupPhi0"
        Me.GroupPhi0.Size = New System.Drawing.Size(222, 354)
        Me.GroupPhi0.TabIndex = 13
        Me.GroupPhi0.TabStop = False
        Me.GroupPhi0.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(12, 63)
        Me.Label22.MaximumSize = New System.Drawing.Size(198, 0)
        Me.Label22.MinimumSize = New System.Drawing.Size(198, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(198, 36)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Keine Nachweisführung möglich."
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(24, 16)
        Me.Label10.MaximumSize = New System.Drawing.Size(220, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(176, 38)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Nachweis der Gleichwertigkeit über:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "0"
        Me.Label9.Visible = False
        '
        'GroupPhi1
        '
        Me.GroupPhi1.Controls.Add(Me.Phi_Text3_1)
        Me.GroupPhi1.Controls.Add(Me.Phi_Wert1)
        Me.GroupPhi1.Controls.Add(Me.Label27)
        Me.GroupPhi1.Controls.Add(Me.Label28)
        Me.GroupPhi1.Controls.Add(Me.Label29)
        Me.GroupPhi1.Controls.Add(Me.Label30)
        Me.GroupPhi1.Controls.Add(Me.Label21)
        Me.GroupPhi1.Controls.Add(Me.Panel2)
        Me.GroupPhi1.Controls.Add(Me.Phi_Text2_1)
        Me.GroupPhi1.Controls.Add(Me.Label23)
        Me.GroupPhi1.Controls.Add(Me.Label24)
        Me.GroupPhi1.Controls.Add(Me.Label25)
        Me.GroupPhi1.Controls.Add(Me.Label26)
        Me.GroupPhi1.Controls.Add(Me.Phi_Text1_1)
        Me.GroupPhi1.Controls.Add(Me.Label20)
        Me.GroupPhi1.Controls.Add(Me.Label19)
        Me.GroupPhi1.Controls.Add(Me.Label17)
        Me.GroupPhi1.Controls.Add(Me.Label18)
        Me.GroupPhi1.Controls.Add(Me.Label16)
        Me.GroupPhi1.Controls.Add(Me.Label15)
        Me.GroupPhi1.Controls.Add(Me.Label5)
        Me.GroupPhi1.Location = New System.Drawing.Point(646, 78)
        Me.GroupPhi1.Name = "GroupPhi1"
        Me.GroupPhi1.Size = New System.Drawing.Size(222, 354)
        Me.GroupPhi1.TabIndex = 8
        Me.GroupPhi1.TabStop = False
        Me.GroupPhi1.Visible = False
        '
        'Phi_Text3_1
        '
        Me.Phi_Text3_1.AutoSize = True
        Me.Phi_Text3_1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phi_Text3_1.Location = New System.Drawing.Point(6, 290)
        Me.Phi_Text3_1.MaximumSize = New System.Drawing.Size(210, 0)
        Me.Phi_Text3_1.MinimumSize = New System.Drawing.Size(210, 0)
        Me.Phi_Text3_1.Name = "Phi_Text3_1"
        Me.Phi_Text3_1.Size = New System.Drawing.Size(210, 16)
        Me.Phi_Text3_1.TabIndex = 21
        Me.Phi_Text3_1.Text = "Text3"
        Me.Phi_Text3_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Phi_Wert1
        '
        Me.Phi_Wert1.AutoSize = True
        Me.Phi_Wert1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phi_Wert1.Location = New System.Drawing.Point(96, 260)
        Me.Phi_Wert1.MaximumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert1.MinimumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert1.Name = "Phi_Wert1"
        Me.Phi_Wert1.Size = New System.Drawing.Size(40, 16)
        Me.Phi_Wert1.TabIndex = 20
        Me.Phi_Wert1.Text = "0,00"
        Me.Phi_Wert1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(72, 260)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(16, 16)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "="
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(140, 260)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 16)
        Me.Label28.TabIndex = 18
        Me.Label28.Text = "W/(mK)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(40, 255)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(21, 20)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "y"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(56, 266)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(15, 16)
        Me.Label30.TabIndex = 17
        Me.Label30.Text = "a"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(17, 192)
        Me.Label21.MaximumSize = New System.Drawing.Size(215, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(189, 57)
        Me.Label21.TabIndex = 15
        Me.Label21.Text = "Wärmebrückenverlust- koeffizient nach DIN EN ISO 10211-2"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.Location = New System.Drawing.Point(10, 184)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(202, 2)
        Me.Panel2.TabIndex = 14
        '
        'Phi_Text2_1
        '
        Me.Phi_Text2_1.AutoSize = True
        Me.Phi_Text2_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phi_Text2_1.Location = New System.Drawing.Point(96, 152)
        Me.Phi_Text2_1.MaximumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Text2_1.MinimumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Text2_1.Name = "Phi_Text2_1"
        Me.Phi_Text2_1.Size = New System.Drawing.Size(40, 16)
        Me.Phi_Text2_1.TabIndex = 13
        Me.Phi_Text2_1.Text = "0,00"
        Me.Phi_Text2_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(72, 152)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(15, 16)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "≥"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(140, 152)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(57, 16)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "(m²K)/W"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(7, 152)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(17, 16)
        Me.Label25.TabIndex = 9
        Me.Label25.Text = "R"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(21, 158)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 16)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "WB,vorh"
        '
        'Phi_Text1_1
        '
        Me.Phi_Text1_1.AutoSize = True
        Me.Phi_Text1_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phi_Text1_1.Location = New System.Drawing.Point(96, 118)
        Me.Phi_Text1_1.MaximumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Text1_1.MinimumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Text1_1.Name = "Phi_Text1_1"
        Me.Phi_Text1_1.Size = New System.Drawing.Size(40, 16)
        Me.Phi_Text1_1.TabIndex = 8
        Me.Phi_Text1_1.Text = "0,00"
        Me.Phi_Text1_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(72, 118)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(15, 16)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "≥"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(140, 118)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 16)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "(m²K)/W"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(30, 118)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 16)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "R"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(44, 124)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(30, 16)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "WB"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(12, 63)
        Me.Label16.MaximumSize = New System.Drawing.Size(210, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(198, 36)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Über den Wärmedurchlaßwiderstand."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(24, 16)
        Me.Label15.MaximumSize = New System.Drawing.Size(220, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(176, 38)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Nachweis der Gleichwertigkeit über:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "1"
        Me.Label5.Visible = False
        '
        'GroupPhi2
        '
        Me.GroupPhi2.Controls.Add(Me.Label4)
        Me.GroupPhi2.Controls.Add(Me.Phi_Text1_2)
        Me.GroupPhi2.Controls.Add(Me.Phi_Wert2)
        Me.GroupPhi2.Controls.Add(Me.Label34)
        Me.GroupPhi2.Controls.Add(Me.Label35)
        Me.GroupPhi2.Controls.Add(Me.Label36)
        Me.GroupPhi2.Controls.Add(Me.Label37)
        Me.GroupPhi2.Controls.Add(Me.Label_Art_2)
        Me.GroupPhi2.Controls.Add(Me.Panel3)
        Me.GroupPhi2.Controls.Add(Me.Label_Art_1)
        Me.GroupPhi2.Controls.Add(Me.Label11)
        Me.GroupPhi2.Location = New System.Drawing.Point(624, 114)
        Me.GroupPhi2.Name = "GroupPhi2"
        Me.GroupPhi2.Size = New System.Drawing.Size(222, 354)
        Me.GroupPhi2.TabIndex = 7
        Me.GroupPhi2.TabStop = False
        Me.GroupPhi2.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "2/5/6"
        Me.Label4.Visible = False
        '
        'Phi_Text1_2
        '
        Me.Phi_Text1_2.AutoSize = True
        Me.Phi_Text1_2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phi_Text1_2.Location = New System.Drawing.Point(6, 290)
        Me.Phi_Text1_2.MaximumSize = New System.Drawing.Size(210, 0)
        Me.Phi_Text1_2.MinimumSize = New System.Drawing.Size(210, 0)
        Me.Phi_Text1_2.Name = "Phi_Text1_2"
        Me.Phi_Text1_2.Size = New System.Drawing.Size(210, 16)
        Me.Phi_Text1_2.TabIndex = 29
        Me.Phi_Text1_2.Text = "Text3"
        Me.Phi_Text1_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Phi_Wert2
        '
        Me.Phi_Wert2.AutoSize = True
        Me.Phi_Wert2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phi_Wert2.Location = New System.Drawing.Point(96, 260)
        Me.Phi_Wert2.MaximumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert2.MinimumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert2.Name = "Phi_Wert2"
        Me.Phi_Wert2.Size = New System.Drawing.Size(40, 16)
        Me.Phi_Wert2.TabIndex = 28
        Me.Phi_Wert2.Text = "0,00"
        Me.Phi_Wert2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(72, 260)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(16, 16)
        Me.Label34.TabIndex = 27
        Me.Label34.Text = "="
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(140, 260)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 16)
        Me.Label35.TabIndex = 26
        Me.Label35.Text = "W/(mK)"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(40, 255)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(21, 20)
        Me.Label36.TabIndex = 24
        Me.Label36.Text = "y"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(56, 266)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(15, 16)
        Me.Label37.TabIndex = 25
        Me.Label37.Text = "a"
        '
        'Label_Art_2
        '
        Me.Label_Art_2.AutoSize = True
        Me.Label_Art_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Art_2.Location = New System.Drawing.Point(17, 192)
        Me.Label_Art_2.MaximumSize = New System.Drawing.Size(215, 0)
        Me.Label_Art_2.Name = "Label_Art_2"
        Me.Label_Art_2.Size = New System.Drawing.Size(189, 57)
        Me.Label_Art_2.TabIndex = 23
        Me.Label_Art_2.Text = "Wärmebrückenverlust- koeffizient nach DIN EN ISO 10211-2"
        Me.Label_Art_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.DarkGray
        Me.Panel3.Location = New System.Drawing.Point(10, 184)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(202, 2)
        Me.Panel3.TabIndex = 22
        '
        'Label_Art_1
        '
        Me.Label_Art_1.AutoSize = True
        Me.Label_Art_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Art_1.Location = New System.Drawing.Point(12, 63)
        Me.Label_Art_1.MaximumSize = New System.Drawing.Size(198, 0)
        Me.Label_Art_1.MinimumSize = New System.Drawing.Size(198, 0)
        Me.Label_Art_1.Name = "Label_Art_1"
        Me.Label_Art_1.Size = New System.Drawing.Size(198, 36)
        Me.Label_Art_1.TabIndex = 10
        Me.Label_Art_1.Text = "Gleiche Detailausbildung wie DIN 4108 Bbl. 2"
        Me.Label_Art_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(24, 16)
        Me.Label11.MaximumSize = New System.Drawing.Size(220, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(176, 38)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Nachweis der Gleichwertigkeit über:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupPhi3
        '
        Me.GroupPhi3.Controls.Add(Me.Phi_Wert3)
        Me.GroupPhi3.Controls.Add(Me.Label44)
        Me.GroupPhi3.Controls.Add(Me.Label45)
        Me.GroupPhi3.Controls.Add(Me.Label46)
        Me.GroupPhi3.Controls.Add(Me.Label47)
        Me.GroupPhi3.Controls.Add(Me.Phi_Wert3Norm)
        Me.GroupPhi3.Controls.Add(Me.Label39)
        Me.GroupPhi3.Controls.Add(Me.Label40)
        Me.GroupPhi3.Controls.Add(Me.Label41)
        Me.GroupPhi3.Controls.Add(Me.Label42)
        Me.GroupPhi3.Controls.Add(Me.Label32)
        Me.GroupPhi3.Controls.Add(Me.Label14)
        Me.GroupPhi3.Controls.Add(Me.Label6)
        Me.GroupPhi3.Location = New System.Drawing.Point(602, 142)
        Me.GroupPhi3.Name = "GroupPhi3"
        Me.GroupPhi3.Size = New System.Drawing.Size(222, 354)
        Me.GroupPhi3.TabIndex = 9
        Me.GroupPhi3.TabStop = False
        Me.GroupPhi3.Visible = False
        '
        'Phi_Wert3
        '
        Me.Phi_Wert3.AutoSize = True
        Me.Phi_Wert3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phi_Wert3.Location = New System.Drawing.Point(89, 184)
        Me.Phi_Wert3.MaximumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert3.MinimumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert3.Name = "Phi_Wert3"
        Me.Phi_Wert3.Size = New System.Drawing.Size(40, 16)
        Me.Phi_Wert3.TabIndex = 38
        Me.Phi_Wert3.Text = "0,00"
        Me.Phi_Wert3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(65, 184)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(16, 16)
        Me.Label44.TabIndex = 37
        Me.Label44.Text = "="
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(133, 184)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(53, 16)
        Me.Label45.TabIndex = 36
        Me.Label45.Text = "W/(mK)"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(20, 179)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(21, 20)
        Me.Label46.TabIndex = 34
        Me.Label46.Text = "y"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(39, 190)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(35, 16)
        Me.Label47.TabIndex = 35
        Me.Label47.Text = "vorh."
        '
        'Phi_Wert3Norm
        '
        Me.Phi_Wert3Norm.AutoSize = True
        Me.Phi_Wert3Norm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phi_Wert3Norm.Location = New System.Drawing.Point(89, 145)
        Me.Phi_Wert3Norm.MaximumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert3Norm.MinimumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert3Norm.Name = "Phi_Wert3Norm"
        Me.Phi_Wert3Norm.Size = New System.Drawing.Size(40, 16)
        Me.Phi_Wert3Norm.TabIndex = 33
        Me.Phi_Wert3Norm.Text = "0,00"
        Me.Phi_Wert3Norm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(65, 145)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(15, 16)
        Me.Label39.TabIndex = 32
        Me.Label39.Text = "≤"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(133, 145)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(53, 16)
        Me.Label40.TabIndex = 31
        Me.Label40.Text = "W/(mK)"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(20, 140)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(21, 20)
        Me.Label41.TabIndex = 29
        Me.Label41.Text = "y"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(39, 151)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(26, 16)
        Me.Label42.TabIndex = 30
        Me.Label42.Text = "erf."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(12, 63)
        Me.Label32.MaximumSize = New System.Drawing.Size(198, 0)
        Me.Label32.MinimumSize = New System.Drawing.Size(198, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(198, 72)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "Wärmebrückenverlust- koeffizient nach DIN 4108 Bbl. 2 bzw. DIN EN ISO 10211"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(24, 16)
        Me.Label14.MaximumSize = New System.Drawing.Size(220, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(176, 38)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Nachweis der Gleichwertigkeit über:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "3"
        Me.Label6.Visible = False
        '
        'GroupPhi4
        '
        Me.GroupPhi4.Controls.Add(Me.Phi_Text1_4)
        Me.GroupPhi4.Controls.Add(Me.Phi_Wert4_2)
        Me.GroupPhi4.Controls.Add(Me.Label63)
        Me.GroupPhi4.Controls.Add(Me.Label64)
        Me.GroupPhi4.Controls.Add(Me.Label65)
        Me.GroupPhi4.Controls.Add(Me.Label66)
        Me.GroupPhi4.Controls.Add(Me.Label67)
        Me.GroupPhi4.Controls.Add(Me.Panel5)
        Me.GroupPhi4.Controls.Add(Me.Phi_Wert4)
        Me.GroupPhi4.Controls.Add(Me.Label33)
        Me.GroupPhi4.Controls.Add(Me.Label54)
        Me.GroupPhi4.Controls.Add(Me.Label55)
        Me.GroupPhi4.Controls.Add(Me.Label56)
        Me.GroupPhi4.Controls.Add(Me.Phi_Wert4Norm)
        Me.GroupPhi4.Controls.Add(Me.Label58)
        Me.GroupPhi4.Controls.Add(Me.Label59)
        Me.GroupPhi4.Controls.Add(Me.Label60)
        Me.GroupPhi4.Controls.Add(Me.Label61)
        Me.GroupPhi4.Controls.Add(Me.Label62)
        Me.GroupPhi4.Controls.Add(Me.Label12)
        Me.GroupPhi4.Controls.Add(Me.Label8)
        Me.GroupPhi4.Location = New System.Drawing.Point(582, 172)
        Me.GroupPhi4.Name = "GroupPhi4"
        Me.GroupPhi4.Size = New System.Drawing.Size(222, 354)
        Me.GroupPhi4.TabIndex = 11
        Me.GroupPhi4.TabStop = False
        Me.GroupPhi4.Visible = False
        '
        'Phi_Text1_4
        '
        Me.Phi_Text1_4.AutoSize = True
        Me.Phi_Text1_4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phi_Text1_4.Location = New System.Drawing.Point(6, 327)
        Me.Phi_Text1_4.MaximumSize = New System.Drawing.Size(210, 0)
        Me.Phi_Text1_4.MinimumSize = New System.Drawing.Size(210, 0)
        Me.Phi_Text1_4.Name = "Phi_Text1_4"
        Me.Phi_Text1_4.Size = New System.Drawing.Size(210, 16)
        Me.Phi_Text1_4.TabIndex = 57
        Me.Phi_Text1_4.Text = "Text3"
        Me.Phi_Text1_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Phi_Wert4_2
        '
        Me.Phi_Wert4_2.AutoSize = True
        Me.Phi_Wert4_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phi_Wert4_2.Location = New System.Drawing.Point(96, 296)
        Me.Phi_Wert4_2.MaximumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert4_2.MinimumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert4_2.Name = "Phi_Wert4_2"
        Me.Phi_Wert4_2.Size = New System.Drawing.Size(40, 16)
        Me.Phi_Wert4_2.TabIndex = 56
        Me.Phi_Wert4_2.Text = "0,00"
        Me.Phi_Wert4_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(72, 296)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(16, 16)
        Me.Label63.TabIndex = 55
        Me.Label63.Text = "="
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(140, 296)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(53, 16)
        Me.Label64.TabIndex = 54
        Me.Label64.Text = "W/(mK)"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(40, 291)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(21, 20)
        Me.Label65.TabIndex = 52
        Me.Label65.Text = "y"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(56, 302)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(15, 16)
        Me.Label66.TabIndex = 53
        Me.Label66.Text = "a"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(17, 228)
        Me.Label67.MaximumSize = New System.Drawing.Size(215, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(189, 57)
        Me.Label67.TabIndex = 51
        Me.Label67.Text = "Wärmebrückenverlust- koeffizient nach DIN EN ISO 10211-2"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.DarkGray
        Me.Panel5.Location = New System.Drawing.Point(10, 220)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(202, 2)
        Me.Panel5.TabIndex = 50
        '
        'Phi_Wert4
        '
        Me.Phi_Wert4.AutoSize = True
        Me.Phi_Wert4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phi_Wert4.Location = New System.Drawing.Point(89, 184)
        Me.Phi_Wert4.MaximumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert4.MinimumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert4.Name = "Phi_Wert4"
        Me.Phi_Wert4.Size = New System.Drawing.Size(40, 16)
        Me.Phi_Wert4.TabIndex = 49
        Me.Phi_Wert4.Text = "0,00"
        Me.Phi_Wert4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(65, 184)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(15, 16)
        Me.Label33.TabIndex = 48
        Me.Label33.Text = "≤"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(133, 184)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(53, 16)
        Me.Label54.TabIndex = 47
        Me.Label54.Text = "W/(mK)"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(20, 179)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(21, 20)
        Me.Label55.TabIndex = 45
        Me.Label55.Text = "y"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(39, 190)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(35, 16)
        Me.Label56.TabIndex = 46
        Me.Label56.Text = "vorh."
        '
        'Phi_Wert4Norm
        '
        Me.Phi_Wert4Norm.AutoSize = True
        Me.Phi_Wert4Norm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phi_Wert4Norm.Location = New System.Drawing.Point(89, 145)
        Me.Phi_Wert4Norm.MaximumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert4Norm.MinimumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert4Norm.Name = "Phi_Wert4Norm"
        Me.Phi_Wert4Norm.Size = New System.Drawing.Size(40, 16)
        Me.Phi_Wert4Norm.TabIndex = 44
        Me.Phi_Wert4Norm.Text = "0,00"
        Me.Phi_Wert4Norm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(65, 145)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(15, 16)
        Me.Label58.TabIndex = 43
        Me.Label58.Text = "≤"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(133, 145)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(53, 16)
        Me.Label59.TabIndex = 42
        Me.Label59.Text = "W/(mK)"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(20, 140)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(21, 20)
        Me.Label60.TabIndex = 40
        Me.Label60.Text = "y"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(39, 151)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(26, 16)
        Me.Label61.TabIndex = 41
        Me.Label61.Text = "erf."
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(12, 63)
        Me.Label62.MaximumSize = New System.Drawing.Size(198, 0)
        Me.Label62.MinimumSize = New System.Drawing.Size(198, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(198, 60)
        Me.Label62.TabIndex = 39
        Me.Label62.Text = "Wärmebrückenverlustkoeffizient nach DIN 4108 Bbl. 2 (Abweichung der Randbedingunge" & _
            "n zu DIN EN ISO bei erdberührten Bauteilen)"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(24, 16)
        Me.Label12.MaximumSize = New System.Drawing.Size(220, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(176, 38)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Nachweis der Gleichwertigkeit über:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "4"
        Me.Label8.Visible = False
        '
        'GroupPhi9
        '
        Me.GroupPhi9.Controls.Add(Me.Phi_Text1_9)
        Me.GroupPhi9.Controls.Add(Me.Phi_Wert9)
        Me.GroupPhi9.Controls.Add(Me.Label43)
        Me.GroupPhi9.Controls.Add(Me.Label48)
        Me.GroupPhi9.Controls.Add(Me.Label49)
        Me.GroupPhi9.Controls.Add(Me.Label50)
        Me.GroupPhi9.Controls.Add(Me.Label51)
        Me.GroupPhi9.Controls.Add(Me.Panel4)
        Me.GroupPhi9.Controls.Add(Me.Label52)
        Me.GroupPhi9.Controls.Add(Me.Label53)
        Me.GroupPhi9.Controls.Add(Me.Label7)
        Me.GroupPhi9.Location = New System.Drawing.Point(561, 199)
        Me.GroupPhi9.Name = "GroupPhi9"
        Me.GroupPhi9.Size = New System.Drawing.Size(222, 354)
        Me.GroupPhi9.TabIndex = 10
        Me.GroupPhi9.TabStop = False
        Me.GroupPhi9.Visible = False
        '
        'Phi_Text1_9
        '
        Me.Phi_Text1_9.AutoSize = True
        Me.Phi_Text1_9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phi_Text1_9.Location = New System.Drawing.Point(6, 290)
        Me.Phi_Text1_9.MaximumSize = New System.Drawing.Size(210, 0)
        Me.Phi_Text1_9.MinimumSize = New System.Drawing.Size(210, 0)
        Me.Phi_Text1_9.Name = "Phi_Text1_9"
        Me.Phi_Text1_9.Size = New System.Drawing.Size(210, 16)
        Me.Phi_Text1_9.TabIndex = 39
        Me.Phi_Text1_9.Text = "Text3"
        Me.Phi_Text1_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Phi_Wert9
        '
        Me.Phi_Wert9.AutoSize = True
        Me.Phi_Wert9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phi_Wert9.Location = New System.Drawing.Point(96, 260)
        Me.Phi_Wert9.MaximumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert9.MinimumSize = New System.Drawing.Size(40, 0)
        Me.Phi_Wert9.Name = "Phi_Wert9"
        Me.Phi_Wert9.Size = New System.Drawing.Size(40, 16)
        Me.Phi_Wert9.TabIndex = 38
        Me.Phi_Wert9.Text = "0,00"
        Me.Phi_Wert9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(72, 260)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(16, 16)
        Me.Label43.TabIndex = 37
        Me.Label43.Text = "="
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(140, 260)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(53, 16)
        Me.Label48.TabIndex = 36
        Me.Label48.Text = "W/(mK)"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(40, 255)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(21, 20)
        Me.Label49.TabIndex = 34
        Me.Label49.Text = "y"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(56, 266)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(15, 16)
        Me.Label50.TabIndex = 35
        Me.Label50.Text = "a"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(17, 192)
        Me.Label51.MaximumSize = New System.Drawing.Size(215, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(189, 57)
        Me.Label51.TabIndex = 33
        Me.Label51.Text = "Wärmebrückenverlust- koeffizient nach DIN EN ISO 10211-2"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DarkGray
        Me.Panel4.Location = New System.Drawing.Point(10, 184)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(202, 2)
        Me.Panel4.TabIndex = 32
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(12, 63)
        Me.Label52.MaximumSize = New System.Drawing.Size(198, 0)
        Me.Label52.MinimumSize = New System.Drawing.Size(198, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(198, 36)
        Me.Label52.TabIndex = 31
        Me.Label52.Text = "Keine Gleichwertigkeit zu DIN 4108 Bbl. 2"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(24, 16)
        Me.Label53.MaximumSize = New System.Drawing.Size(220, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(176, 38)
        Me.Label53.TabIndex = 30
        Me.Label53.Text = "Nachweis der Gleichwertigkeit über:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "9"
        Me.Label7.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Bauteillänge [m]:"
        '
        'TextBox_Laenge
        '
        Me.TextBox_Laenge.Location = New System.Drawing.Point(101, 62)
        Me.TextBox_Laenge.Name = "TextBox_Laenge"
        Me.TextBox_Laenge.Size = New System.Drawing.Size(129, 20)
        Me.TextBox_Laenge.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Bezeichnung:"
        '
        'TextBox_Bezeichnung
        '
        Me.TextBox_Bezeichnung.Location = New System.Drawing.Point(8, 35)
        Me.TextBox_Bezeichnung.Name = "TextBox_Bezeichnung"
        Me.TextBox_Bezeichnung.Size = New System.Drawing.Size(222, 20)
        Me.TextBox_Bezeichnung.TabIndex = 3
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Location = New System.Drawing.Point(239, 17)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(458, 425)
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'Form_Katalog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(747, 618)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ButtonAbbrechen)
        Me.Controls.Add(Me.ButtonUebernahme)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.MinimumSize = New System.Drawing.Size(755, 645)
        Me.Name = "Form_Katalog"
        Me.Text = "Form_Katalog"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupPhi0.ResumeLayout(False)
        Me.GroupPhi0.PerformLayout()
        Me.GroupPhi1.ResumeLayout(False)
        Me.GroupPhi1.PerformLayout()
        Me.GroupPhi2.ResumeLayout(False)
        Me.GroupPhi2.PerformLayout()
        Me.GroupPhi3.ResumeLayout(False)
        Me.GroupPhi3.PerformLayout()
        Me.GroupPhi4.ResumeLayout(False)
        Me.GroupPhi4.PerformLayout()
        Me.GroupPhi9.ResumeLayout(False)
        Me.GroupPhi9.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Datenbanklabel_3 As System.Windows.Forms.Label
    Friend WithEvents Datenbanklabel_1 As System.Windows.Forms.Label
    Friend WithEvents Datenbanklabel_2 As System.Windows.Forms.Label
    Friend WithEvents Datenbanklabel_0 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Bauteil_4 As System.Windows.Forms.Label
    Friend WithEvents Label_Bauteil_3 As System.Windows.Forms.Label
    Friend WithEvents Label_Bauteil_2 As System.Windows.Forms.Label
    Friend WithEvents Label_Bauteil_1 As System.Windows.Forms.Label
    Friend WithEvents ButtonUebernahme As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Bild_Baustoffe_Label_UWert_1 As System.Windows.Forms.Label
    Friend WithEvents Kasten_UWert_2 As System.Windows.Forms.Panel
    Friend WithEvents Bild_Baustoffe_Label_UWert_2 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Lambda_8 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Lambda_7 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Lambda_6 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Lambda_5 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Lambda_4 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Lambda_3 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Lambda_2 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Lambda_1 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Dichte_8 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Dichte_7 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Dichte_6 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Dichte_5 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Dichte_4 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Dichte_3 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Dichte_2 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Dichte_1 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Bezeichnung_8 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Bezeichnung_7 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Bezeichnung_6 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Bezeichnung_5 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Bezeichnung_4 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Bezeichnung_3 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Bezeichnung_2 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Bezeichnung_1 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Nr_8 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Nr_7 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Nr_6 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Nr_5 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Nr_4 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Nr_3 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Nr_2 As System.Windows.Forms.Label
    Friend WithEvents Bild_Baustoffe_Label_Nr_1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Textfeld_Bemerkung As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupPhi0 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupPhi1 As System.Windows.Forms.GroupBox
    Friend WithEvents Phi_Text3_1 As System.Windows.Forms.Label
    Friend WithEvents Phi_Wert1 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Phi_Text2_1 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Phi_Text1_1 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupPhi2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Phi_Text1_2 As System.Windows.Forms.Label
    Friend WithEvents Phi_Wert2 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label_Art_2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label_Art_1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupPhi3 As System.Windows.Forms.GroupBox
    Friend WithEvents Phi_Wert3 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Phi_Wert3Norm As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupPhi4 As System.Windows.Forms.GroupBox
    Friend WithEvents Phi_Text1_4 As System.Windows.Forms.Label
    Friend WithEvents Phi_Wert4_2 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Phi_Wert4 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Phi_Wert4Norm As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupPhi9 As System.Windows.Forms.GroupBox
    Friend WithEvents Phi_Text1_9 As System.Windows.Forms.Label
    Friend WithEvents Phi_Wert9 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
End Class
