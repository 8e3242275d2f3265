<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Zentrale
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Zentrale))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance(2113391)
        Me.StatusLeiste = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel_Copyright = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripEinstellung = New System.Windows.Forms.ToolStripDropDownButton()
        Me.VorschaufensterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NavigationsleisteAusanschaltenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StripStatusLizenz = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemProjektdaten = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemÖffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSpeichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemBeenden = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuchenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZusammenstellungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemBeendenEnEV = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatenKonvertierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LizenzLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.InhaltToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.LizenzdateiEinlesenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LizenzLöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.InfosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UltraTabbedMdiManager1 = New Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(Me.components)
        Me.UltraExplorerBar = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureVorschau = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PanelDemoversion = New System.Windows.Forms.Panel()
        Me.Label_Aktuell_Starts = New System.Windows.Forms.Label()
        Me.Label_Hinweis_Starts = New System.Windows.Forms.Label()
        Me.Label_max_Starts = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button_Lizenzdatei_laden = New System.Windows.Forms.Button()
        Me.Button_Demo_starten = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusLeiste.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.UltraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraExplorerBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureVorschau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDemoversion.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusLeiste
        '
        Me.StatusLeiste.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.StatusLeiste.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel_Copyright, Me.ToolStripEinstellung, Me.ToolStripStatusLabel1, Me.StripStatusLizenz})
        Me.StatusLeiste.Location = New System.Drawing.Point(0, 579)
        Me.StatusLeiste.Name = "StatusLeiste"
        Me.StatusLeiste.Size = New System.Drawing.Size(952, 22)
        Me.StatusLeiste.TabIndex = 1
        Me.StatusLeiste.Text = "StatusStrip1"
        '
        'StatusLabel_Copyright
        '
        Me.StatusLabel_Copyright.AutoSize = False
        Me.StatusLabel_Copyright.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusLabel_Copyright.Name = "StatusLabel_Copyright"
        Me.StatusLabel_Copyright.Size = New System.Drawing.Size(220, 17)
        Me.StatusLabel_Copyright.Text = "EVSARIO GmbH"
        '
        'ToolStripEinstellung
        '
        Me.ToolStripEinstellung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripEinstellung.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VorschaufensterToolStripMenuItem, Me.NavigationsleisteAusanschaltenToolStripMenuItem2})
        Me.ToolStripEinstellung.Image = CType(resources.GetObject("ToolStripEinstellung.Image"), System.Drawing.Image)
        Me.ToolStripEinstellung.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripEinstellung.Name = "ToolStripEinstellung"
        Me.ToolStripEinstellung.Size = New System.Drawing.Size(83, 20)
        Me.ToolStripEinstellung.Text = "Einstellungen"
        '
        'VorschaufensterToolStripMenuItem
        '
        Me.VorschaufensterToolStripMenuItem.Checked = True
        Me.VorschaufensterToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.VorschaufensterToolStripMenuItem.Name = "VorschaufensterToolStripMenuItem"
        Me.VorschaufensterToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.VorschaufensterToolStripMenuItem.Text = "Vorschaufenster"
        Me.VorschaufensterToolStripMenuItem.Visible = False
        '
        'NavigationsleisteAusanschaltenToolStripMenuItem2
        '
        Me.NavigationsleisteAusanschaltenToolStripMenuItem2.Checked = True
        Me.NavigationsleisteAusanschaltenToolStripMenuItem2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NavigationsleisteAusanschaltenToolStripMenuItem2.Name = "NavigationsleisteAusanschaltenToolStripMenuItem2"
        Me.NavigationsleisteAusanschaltenToolStripMenuItem2.Size = New System.Drawing.Size(166, 22)
        Me.NavigationsleisteAusanschaltenToolStripMenuItem2.Text = "Navigationsleiste"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(115, 17)
        Me.ToolStripStatusLabel1.Text = "                                    "
        '
        'StripStatusLizenz
        '
        Me.StripStatusLizenz.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StripStatusLizenz.Name = "StripStatusLizenz"
        Me.StripStatusLizenz.Size = New System.Drawing.Size(40, 17)
        Me.StripStatusLizenz.Text = "Lizenz:"
        Me.StripStatusLizenz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.SuchenToolStripMenuItem, Me.ZusammenstellungToolStripMenuItem, Me.ToolStripMenuItemBeendenEnEV, Me.DatenKonvertierenToolStripMenuItem, Me.LizenzLöschen})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(952, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripMenuItem, Me.ToolStripMenuItem3, Me.ToolStripMenuItemProjektdaten, Me.ToolStripMenuItem1, Me.ToolStripMenuItemÖffnen, Me.ToolStripMenuItemSpeichern, Me.ToolStripMenuItem5, Me.ToolStripMenuItemBeenden})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        Me.NeuToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.NeuToolStripMenuItem.Text = "Neu"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(166, 6)
        '
        'ToolStripMenuItemProjektdaten
        '
        Me.ToolStripMenuItemProjektdaten.Name = "ToolStripMenuItemProjektdaten"
        Me.ToolStripMenuItemProjektdaten.Size = New System.Drawing.Size(169, 22)
        Me.ToolStripMenuItemProjektdaten.Text = "Projektdaten"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(166, 6)
        '
        'ToolStripMenuItemÖffnen
        '
        Me.ToolStripMenuItemÖffnen.Name = "ToolStripMenuItemÖffnen"
        Me.ToolStripMenuItemÖffnen.Size = New System.Drawing.Size(169, 22)
        Me.ToolStripMenuItemÖffnen.Text = "Projekt Öffnen"
        '
        'ToolStripMenuItemSpeichern
        '
        Me.ToolStripMenuItemSpeichern.Name = "ToolStripMenuItemSpeichern"
        Me.ToolStripMenuItemSpeichern.Size = New System.Drawing.Size(169, 22)
        Me.ToolStripMenuItemSpeichern.Text = "Projekt Speichern"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(166, 6)
        '
        'ToolStripMenuItemBeenden
        '
        Me.ToolStripMenuItemBeenden.Name = "ToolStripMenuItemBeenden"
        Me.ToolStripMenuItemBeenden.Size = New System.Drawing.Size(169, 22)
        Me.ToolStripMenuItemBeenden.Text = "Beenden"
        '
        'SuchenToolStripMenuItem
        '
        Me.SuchenToolStripMenuItem.Name = "SuchenToolStripMenuItem"
        Me.SuchenToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.SuchenToolStripMenuItem.Text = "Suchen"
        '
        'ZusammenstellungToolStripMenuItem
        '
        Me.ZusammenstellungToolStripMenuItem.Name = "ZusammenstellungToolStripMenuItem"
        Me.ZusammenstellungToolStripMenuItem.Size = New System.Drawing.Size(107, 20)
        Me.ZusammenstellungToolStripMenuItem.Text = "Zusammenstellung"
        '
        'ToolStripMenuItemBeendenEnEV
        '
        Me.ToolStripMenuItemBeendenEnEV.Name = "ToolStripMenuItemBeendenEnEV"
        Me.ToolStripMenuItemBeendenEnEV.Size = New System.Drawing.Size(147, 20)
        Me.ToolStripMenuItemBeendenEnEV.Text = "Daten an EnEV übertragen"
        '
        'DatenKonvertierenToolStripMenuItem
        '
        Me.DatenKonvertierenToolStripMenuItem.Name = "DatenKonvertierenToolStripMenuItem"
        Me.DatenKonvertierenToolStripMenuItem.Size = New System.Drawing.Size(113, 20)
        Me.DatenKonvertierenToolStripMenuItem.Text = "Daten Konvertieren"
        Me.DatenKonvertierenToolStripMenuItem.Visible = False
        '
        'LizenzLöschen
        '
        Me.LizenzLöschen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InhaltToolStripMenuItem, Me.ToolStripMenuItem2, Me.LizenzdateiEinlesenToolStripMenuItem, Me.LizenzLöschenToolStripMenuItem, Me.ToolStripMenuItem4, Me.InfosToolStripMenuItem})
        Me.LizenzLöschen.Name = "LizenzLöschen"
        Me.LizenzLöschen.Size = New System.Drawing.Size(40, 20)
        Me.LizenzLöschen.Text = "Hilfe"
        '
        'InhaltToolStripMenuItem
        '
        Me.InhaltToolStripMenuItem.Name = "InhaltToolStripMenuItem"
        Me.InhaltToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.InhaltToolStripMenuItem.Text = "Inhalt"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(177, 6)
        '
        'LizenzdateiEinlesenToolStripMenuItem
        '
        Me.LizenzdateiEinlesenToolStripMenuItem.Name = "LizenzdateiEinlesenToolStripMenuItem"
        Me.LizenzdateiEinlesenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LizenzdateiEinlesenToolStripMenuItem.Text = "Lizenzdatei einlesen"
        '
        'LizenzLöschenToolStripMenuItem
        '
        Me.LizenzLöschenToolStripMenuItem.Name = "LizenzLöschenToolStripMenuItem"
        Me.LizenzLöschenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LizenzLöschenToolStripMenuItem.Text = "Lizenz Löschen"
        Me.LizenzLöschenToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(177, 6)
        '
        'InfosToolStripMenuItem
        '
        Me.InfosToolStripMenuItem.Name = "InfosToolStripMenuItem"
        Me.InfosToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.InfosToolStripMenuItem.Text = "Infos"
        '
        'UltraTabbedMdiManager1
        '
        Me.UltraTabbedMdiManager1.AllowHorizontalTabGroups = False
        Me.UltraTabbedMdiManager1.AllowVerticalTabGroups = False
        Me.UltraTabbedMdiManager1.MdiParent = Me
        Me.UltraTabbedMdiManager1.ViewStyle = CType(4, Infragistics.Win.UltraWinTabbedMdi.ViewStyle)
        '
        'UltraExplorerBar
        '
        Me.UltraExplorerBar.AnimationSpeed = CType(2, Infragistics.Win.UltraWinExplorerBar.AnimationSpeed)
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Me.UltraExplorerBar.Appearances.Add(Appearance1)
        Me.UltraExplorerBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraExplorerBar.ImageListSmall = Me.ImageList
        Me.UltraExplorerBar.Location = New System.Drawing.Point(0, 24)
        Me.UltraExplorerBar.Margins.Bottom = 4
        Me.UltraExplorerBar.Margins.Left = 4
        Me.UltraExplorerBar.Margins.Right = 4
        Me.UltraExplorerBar.Margins.Top = 4
        Me.UltraExplorerBar.Name = "UltraExplorerBar"
        Me.UltraExplorerBar.ShowDefaultContextMenu = False
        Me.UltraExplorerBar.Size = New System.Drawing.Size(234, 555)
        Me.UltraExplorerBar.Style = CType(3, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle)
        Me.UltraExplorerBar.TabIndex = 10
        Me.UltraExplorerBar.ViewStyle = CType(6, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle)
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Magenta
        Me.ImageList.Images.SetKeyName(0, "clearpixel.gif")
        Me.ImageList.Images.SetKeyName(1, "yellowFlag.gif")
        Me.ImageList.Images.SetKeyName(2, "flag_blue.gif")
        Me.ImageList.Images.SetKeyName(3, "flag_hover.gif")
        Me.ImageList.Images.SetKeyName(4, "flag_red.gif")
        Me.ImageList.Images.SetKeyName(5, "greenFlag.gif")
        Me.ImageList.Images.SetKeyName(6, "orangeFlag.gif")
        Me.ImageList.Images.SetKeyName(7, "purpleFlag.gif")
        Me.ImageList.Images.SetKeyName(8, "flag_up.gif")
        Me.ImageList.Images.SetKeyName(9, "hdr_flag.gif")
        Me.ImageList.Images.SetKeyName(10, "flag.gif")
        Me.ImageList.Images.SetKeyName(11, "New.ico")
        Me.ImageList.Images.SetKeyName(12, "Open.ico")
        Me.ImageList.Images.SetKeyName(13, "Save.ico")
        Me.ImageList.Images.SetKeyName(14, "Preview.ico")
        Me.ImageList.Images.SetKeyName(15, "Print.ico")
        Me.ImageList.Images.SetKeyName(16, "Delete.ico")
        Me.ImageList.Images.SetKeyName(17, "help.gif")
        Me.ImageList.Images.SetKeyName(18, "Card.ico")
        Me.ImageList.Images.SetKeyName(19, "AW_32.png")
        Me.ImageList.Images.SetKeyName(20, "Icon_F.png")
        Me.ImageList.Images.SetKeyName(21, "Icon_S.png")
        Me.ImageList.Images.SetKeyName(22, "Icon_DE.png")
        Me.ImageList.Images.SetKeyName(23, "Icon_DA.png")
        Me.ImageList.Images.SetKeyName(24, "Icon_DF.png")
        Me.ImageList.Images.SetKeyName(25, "ABS_32.png")
        Me.ImageList.Images.SetKeyName(26, "KG_32.png")
        Me.ImageList.Images.SetKeyName(27, "Icon_WG1.png")
        Me.ImageList.Images.SetKeyName(28, "Icon_Hz.png")
        Me.ImageList.Images.SetKeyName(29, "Icon_Zone.png")
        Me.ImageList.Images.SetKeyName(30, "Icon_RBT.png")
        Me.ImageList.Images.SetKeyName(31, "Files2.gif")
        Me.ImageList.Images.SetKeyName(32, "Files12.gif")
        Me.ImageList.Images.SetKeyName(33, "Folderyellow.gif")
        Me.ImageList.Images.SetKeyName(34, "Foldergrape.gif")
        Me.ImageList.Images.SetKeyName(35, "Foldergray.gif")
        Me.ImageList.Images.SetKeyName(36, "Folderred.gif")
        Me.ImageList.Images.SetKeyName(37, "Foldergreen.gif")
        Me.ImageList.Images.SetKeyName(38, "Folderblue.gif")
        Me.ImageList.Images.SetKeyName(39, "Applications.gif")
        Me.ImageList.Images.SetKeyName(40, "Cd.gif")
        Me.ImageList.Images.SetKeyName(41, "Cdr.gif")
        Me.ImageList.Images.SetKeyName(42, "Computer.gif")
        Me.ImageList.Images.SetKeyName(43, "Filesedit.gif")
        Me.ImageList.Images.SetKeyName(44, "Filestext.gif")
        Me.ImageList.Images.SetKeyName(45, "Folderdocuments.gif")
        Me.ImageList.Images.SetKeyName(46, "Folderdownloads.gif")
        Me.ImageList.Images.SetKeyName(47, "Folderedit.gif")
        Me.ImageList.Images.SetKeyName(48, "Folderfavorits.gif")
        Me.ImageList.Images.SetKeyName(49, "Folderfind.gif")
        Me.ImageList.Images.SetKeyName(50, "Folderhome.gif")
        Me.ImageList.Images.SetKeyName(51, "Folderhtml.gif")
        Me.ImageList.Images.SetKeyName(52, "Folderlocked.gif")
        Me.ImageList.Images.SetKeyName(53, "Foldermovies.gif")
        Me.ImageList.Images.SetKeyName(54, "Foldersound.gif")
        Me.ImageList.Images.SetKeyName(55, "Foldertemporary.gif")
        Me.ImageList.Images.SetKeyName(56, "Home1.gif")
        Me.ImageList.Images.SetKeyName(57, "Mail.gif")
        Me.ImageList.Images.SetKeyName(58, "Network.gif")
        Me.ImageList.Images.SetKeyName(59, "Networkdownloads.gif")
        Me.ImageList.Images.SetKeyName(60, "Networkfind.gif")
        Me.ImageList.Images.SetKeyName(61, "Networkuploads.gif")
        Me.ImageList.Images.SetKeyName(62, "Find.gif")
        Me.ImageList.Images.SetKeyName(63, "Trash.gif")
        Me.ImageList.Images.SetKeyName(64, "Trashfull.gif")
        Me.ImageList.Images.SetKeyName(65, "Exec.gif")
        Me.ImageList.Images.SetKeyName(66, "Clock.gif")
        Me.ImageList.Images.SetKeyName(67, "Favorits.gif")
        '
        'PictureVorschau
        '
        Me.PictureVorschau.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureVorschau.BackColor = System.Drawing.Color.Transparent
        Me.PictureVorschau.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureVorschau.Location = New System.Drawing.Point(3, 363)
        Me.PictureVorschau.Name = "PictureVorschau"
        Me.PictureVorschau.Size = New System.Drawing.Size(228, 212)
        Me.PictureVorschau.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureVorschau.TabIndex = 75
        Me.PictureVorschau.TabStop = False
        Me.PictureVorschau.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PanelDemoversion
        '
        Me.PanelDemoversion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelDemoversion.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelDemoversion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelDemoversion.Controls.Add(Me.Label_Aktuell_Starts)
        Me.PanelDemoversion.Controls.Add(Me.Label_Hinweis_Starts)
        Me.PanelDemoversion.Controls.Add(Me.Label_max_Starts)
        Me.PanelDemoversion.Controls.Add(Me.Label2)
        Me.PanelDemoversion.Controls.Add(Me.Button_Lizenzdatei_laden)
        Me.PanelDemoversion.Controls.Add(Me.Button_Demo_starten)
        Me.PanelDemoversion.Controls.Add(Me.Label1)
        Me.PanelDemoversion.Controls.Add(Me.ProgressBar)
        Me.PanelDemoversion.Location = New System.Drawing.Point(324, 174)
        Me.PanelDemoversion.Name = "PanelDemoversion"
        Me.PanelDemoversion.Size = New System.Drawing.Size(326, 232)
        Me.PanelDemoversion.TabIndex = 77
        Me.PanelDemoversion.Visible = False
        '
        'Label_Aktuell_Starts
        '
        Me.Label_Aktuell_Starts.AutoSize = True
        Me.Label_Aktuell_Starts.BackColor = System.Drawing.Color.Transparent
        Me.Label_Aktuell_Starts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Aktuell_Starts.ForeColor = System.Drawing.Color.Gray
        Me.Label_Aktuell_Starts.Location = New System.Drawing.Point(154, 64)
        Me.Label_Aktuell_Starts.Name = "Label_Aktuell_Starts"
        Me.Label_Aktuell_Starts.Size = New System.Drawing.Size(16, 16)
        Me.Label_Aktuell_Starts.TabIndex = 7
        Me.Label_Aktuell_Starts.Text = "0"
        Me.Label_Aktuell_Starts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Hinweis_Starts
        '
        Me.Label_Hinweis_Starts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Hinweis_Starts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Hinweis_Starts.ForeColor = System.Drawing.Color.Maroon
        Me.Label_Hinweis_Starts.Location = New System.Drawing.Point(13, 93)
        Me.Label_Hinweis_Starts.Name = "Label_Hinweis_Starts"
        Me.Label_Hinweis_Starts.Size = New System.Drawing.Size(298, 79)
        Me.Label_Hinweis_Starts.TabIndex = 6
        Me.Label_Hinweis_Starts.Text = "Diese Version wurde noch nicht registriert!"
        Me.Label_Hinweis_Starts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_max_Starts
        '
        Me.Label_max_Starts.AutoSize = True
        Me.Label_max_Starts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_max_Starts.Location = New System.Drawing.Point(295, 64)
        Me.Label_max_Starts.Name = "Label_max_Starts"
        Me.Label_max_Starts.Size = New System.Drawing.Size(16, 16)
        Me.Label_max_Starts.TabIndex = 5
        Me.Label_max_Starts.Text = "0"
        Me.Label_max_Starts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "0"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Lizenzdatei_laden
        '
        Me.Button_Lizenzdatei_laden.Location = New System.Drawing.Point(13, 182)
        Me.Button_Lizenzdatei_laden.Name = "Button_Lizenzdatei_laden"
        Me.Button_Lizenzdatei_laden.Size = New System.Drawing.Size(147, 38)
        Me.Button_Lizenzdatei_laden.TabIndex = 3
        Me.Button_Lizenzdatei_laden.Text = "Lizenzdatei laden."
        Me.Button_Lizenzdatei_laden.UseVisualStyleBackColor = True
        '
        'Button_Demo_starten
        '
        Me.Button_Demo_starten.Location = New System.Drawing.Point(167, 182)
        Me.Button_Demo_starten.Name = "Button_Demo_starten"
        Me.Button_Demo_starten.Size = New System.Drawing.Size(144, 38)
        Me.Button_Demo_starten.TabIndex = 2
        Me.Button_Demo_starten.Text = "Demoversion starten."
        Me.Button_Demo_starten.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(298, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Diese Version wurde noch nicht registriert!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar
        '
        Me.ProgressBar.BackColor = System.Drawing.Color.White
        Me.ProgressBar.Location = New System.Drawing.Point(16, 39)
        Me.ProgressBar.Maximum = 10
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(295, 22)
        Me.ProgressBar.TabIndex = 0
        Me.ProgressBar.Value = 5
        '
        'Timer2
        '
        '
        'Timer3
        '
        Me.Timer3.Interval = 3000
        '
        'Form_Zentrale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.hintergrund_blau
        Me.ClientSize = New System.Drawing.Size(952, 601)
        Me.Controls.Add(Me.PanelDemoversion)
        Me.Controls.Add(Me.PictureVorschau)
        Me.Controls.Add(Me.UltraExplorerBar)
        Me.Controls.Add(Me.StatusLeiste)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(960, 635)
        Me.Name = "Form_Zentrale"
        Me.Text = "Wärmebrückenkatalog"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusLeiste.ResumeLayout(False)
        Me.StatusLeiste.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.UltraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraExplorerBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureVorschau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDemoversion.ResumeLayout(False)
        Me.PanelDemoversion.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusLeiste As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel_Copyright As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemProjektdaten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemÖffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSpeichern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltraTabbedMdiManager1 As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
    Friend WithEvents UltraExplorerBar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents ToolStripMenuItemBeenden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LizenzLöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InhaltToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InfosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripEinstellung As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents NavigationsleisteAusanschaltenToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VorschaufensterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureVorschau As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StripStatusLizenz As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItemBeendenEnEV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuchenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZusammenstellungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LizenzLöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LizenzdateiEinlesenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PanelDemoversion As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Button_Lizenzdatei_laden As System.Windows.Forms.Button
    Friend WithEvents Button_Demo_starten As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label_max_Starts As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label_Hinweis_Starts As System.Windows.Forms.Label
    Friend WithEvents Label_Aktuell_Starts As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents DatenKonvertierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer

End Class
