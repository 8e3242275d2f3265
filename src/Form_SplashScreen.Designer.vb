<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SplashScreen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Version = New System.Windows.Forms.Label
        Me.Panel_Quarifen = New System.Windows.Forms.Panel
        Me.Panel_Anzahl_WB = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'Version
        '
        Me.Version.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.ForeColor = System.Drawing.Color.Gray
        Me.Version.Location = New System.Drawing.Point(13, 484)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(77, 20)
        Me.Version.TabIndex = 4
        Me.Version.Text = "5.00.00"
        Me.Version.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel_Quarifen
        '
        Me.Panel_Quarifen.BackColor = System.Drawing.Color.White
        Me.Panel_Quarifen.Location = New System.Drawing.Point(3, 211)
        Me.Panel_Quarifen.Name = "Panel_Quarifen"
        Me.Panel_Quarifen.Size = New System.Drawing.Size(97, 50)
        Me.Panel_Quarifen.TabIndex = 5
        '
        'Panel_Anzahl_WB
        '
        Me.Panel_Anzahl_WB.BackColor = System.Drawing.Color.White
        Me.Panel_Anzahl_WB.Location = New System.Drawing.Point(115, 484)
        Me.Panel_Anzahl_WB.Name = "Panel_Anzahl_WB"
        Me.Panel_Anzahl_WB.Size = New System.Drawing.Size(227, 11)
        Me.Panel_Anzahl_WB.TabIndex = 6
        Me.Panel_Anzahl_WB.Visible = False
        '
        'Form_SplashScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BackgroundImage = My.Resources.Startbild_Logo_WBK_2009
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(458, 510)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel_Anzahl_WB)
        Me.Controls.Add(Me.Panel_Quarifen)
        Me.Controls.Add(Me.Version)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SplashScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents Panel_Quarifen As System.Windows.Forms.Panel
    Friend WithEvents Panel_Anzahl_WB As System.Windows.Forms.Panel
End Class
