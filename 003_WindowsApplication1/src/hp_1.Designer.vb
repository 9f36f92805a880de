<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(hp_1))
        Me.hp_1_b_dw = New System.Windows.Forms.Button()
        Me.hp_1_b_ew = New System.Windows.Forms.Button()
        Me.hp_1_b_schacht = New System.Windows.Forms.Button()
        Me.hp_1_oben_a = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuesAngebotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AngebotLadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.hp_menu_grundeinstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_Kundendatenbank = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.hp_1_menu_ende = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.uberKissToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.hp_1_bild_schacht = New System.Windows.Forms.PictureBox()
        Me.hp_1_bild_ew = New System.Windows.Forms.PictureBox()
        Me.hp_1_bild_dw = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.hp_1_bild_schacht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hp_1_bild_ew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hp_1_bild_dw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hp_1_b_dw
        '
        Me.hp_1_b_dw.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.hp_1_b_dw.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.hp_1_b_dw.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_1_b_dw.Location = New System.Drawing.Point(12, 573)
        Me.hp_1_b_dw.Name = "hp_1_b_dw"
        Me.hp_1_b_dw.Size = New System.Drawing.Size(252, 33)
        Me.hp_1_b_dw.TabIndex = 1
        Me.hp_1_b_dw.Text = "Doppelwandig"
        Me.hp_1_b_dw.UseVisualStyleBackColor = True
        '
        'hp_1_b_ew
        '
        Me.hp_1_b_ew.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.hp_1_b_ew.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.hp_1_b_ew.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_1_b_ew.Location = New System.Drawing.Point(311, 573)
        Me.hp_1_b_ew.Name = "hp_1_b_ew"
        Me.hp_1_b_ew.Size = New System.Drawing.Size(250, 33)
        Me.hp_1_b_ew.TabIndex = 2
        Me.hp_1_b_ew.Text = "Einwandig (Schacht vorhanden)"
        Me.hp_1_b_ew.UseVisualStyleBackColor = True
        '
        'hp_1_b_schacht
        '
        Me.hp_1_b_schacht.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.hp_1_b_schacht.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.hp_1_b_schacht.Enabled = False
        Me.hp_1_b_schacht.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_1_b_schacht.Location = New System.Drawing.Point(635, 573)
        Me.hp_1_b_schacht.Name = "hp_1_b_schacht"
        Me.hp_1_b_schacht.Size = New System.Drawing.Size(248, 49)
        Me.hp_1_b_schacht.TabIndex = 3
        Me.hp_1_b_schacht.Text = "Leichtbausystem" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (z.Z. nicht Verfügbar)"
        Me.hp_1_b_schacht.UseVisualStyleBackColor = False
        '
        'hp_1_oben_a
        '
        Me.hp_1_oben_a.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.hp_1_oben_a.BackColor = System.Drawing.Color.DodgerBlue
        Me.hp_1_oben_a.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_1_oben_a.Location = New System.Drawing.Point(0, 22)
        Me.hp_1_oben_a.Name = "hp_1_oben_a"
        Me.hp_1_oben_a.Size = New System.Drawing.Size(932, 34)
        Me.hp_1_oben_a.TabIndex = 4
        Me.hp_1_oben_a.Text = "Bitte wählen Sie die Bauart des Schornsteins aus :"
        Me.hp_1_oben_a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.InfoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(932, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuesAngebotToolStripMenuItem, Me.ToolStripSeparator3, Me.AngebotLadenToolStripMenuItem, Me.ToolStripSeparator2, Me.hp_menu_grundeinstellungen, Me.menu_Kundendatenbank, Me.ToolStripSeparator1, Me.hp_1_menu_ende})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(76, 20)
        Me.ToolStripMenuItem1.Text = "Programm"
        '
        'NeuesAngebotToolStripMenuItem
        '
        Me.NeuesAngebotToolStripMenuItem.Name = "NeuesAngebotToolStripMenuItem"
        Me.NeuesAngebotToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.NeuesAngebotToolStripMenuItem.Text = "Neues Angebot"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(177, 6)
        '
        'AngebotLadenToolStripMenuItem
        '
        Me.AngebotLadenToolStripMenuItem.Name = "AngebotLadenToolStripMenuItem"
        Me.AngebotLadenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AngebotLadenToolStripMenuItem.Text = "Angebot laden"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(177, 6)
        '
        'hp_menu_grundeinstellungen
        '
        Me.hp_menu_grundeinstellungen.Name = "hp_menu_grundeinstellungen"
        Me.hp_menu_grundeinstellungen.Size = New System.Drawing.Size(180, 22)
        Me.hp_menu_grundeinstellungen.Text = "Grundeinstellungen"
        '
        'menu_Kundendatenbank
        '
        Me.menu_Kundendatenbank.Name = "menu_Kundendatenbank"
        Me.menu_Kundendatenbank.Size = New System.Drawing.Size(180, 22)
        Me.menu_Kundendatenbank.Text = "Kundendatenbank"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'hp_1_menu_ende
        '
        Me.hp_1_menu_ende.Name = "hp_1_menu_ende"
        Me.hp_1_menu_ende.Size = New System.Drawing.Size(180, 22)
        Me.hp_1_menu_ende.Text = "Programm beenden"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uberKissToolStripMenuItem})
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'uberKissToolStripMenuItem
        '
        Me.uberKissToolStripMenuItem.Name = "uberKissToolStripMenuItem"
        Me.uberKissToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.uberKissToolStripMenuItem.Text = "Über das Programm"
        '
        'hp_1_bild_schacht
        '
        Me.hp_1_bild_schacht.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.hp_1_bild_schacht.Image = CType(resources.GetObject("hp_1_bild_schacht.Image"), System.Drawing.Image)
        Me.hp_1_bild_schacht.Location = New System.Drawing.Point(621, 84)
        Me.hp_1_bild_schacht.Margin = New System.Windows.Forms.Padding(0)
        Me.hp_1_bild_schacht.Name = "hp_1_bild_schacht"
        Me.hp_1_bild_schacht.Size = New System.Drawing.Size(275, 457)
        Me.hp_1_bild_schacht.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.hp_1_bild_schacht.TabIndex = 13
        Me.hp_1_bild_schacht.TabStop = False
        '
        'hp_1_bild_ew
        '
        Me.hp_1_bild_ew.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.hp_1_bild_ew.Image = CType(resources.GetObject("hp_1_bild_ew.Image"), System.Drawing.Image)
        Me.hp_1_bild_ew.Location = New System.Drawing.Point(299, 84)
        Me.hp_1_bild_ew.Margin = New System.Windows.Forms.Padding(0)
        Me.hp_1_bild_ew.Name = "hp_1_bild_ew"
        Me.hp_1_bild_ew.Size = New System.Drawing.Size(275, 457)
        Me.hp_1_bild_ew.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.hp_1_bild_ew.TabIndex = 12
        Me.hp_1_bild_ew.TabStop = False
        '
        'hp_1_bild_dw
        '
        Me.hp_1_bild_dw.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.hp_1_bild_dw.Image = CType(resources.GetObject("hp_1_bild_dw.Image"), System.Drawing.Image)
        Me.hp_1_bild_dw.Location = New System.Drawing.Point(15, 84)
        Me.hp_1_bild_dw.Margin = New System.Windows.Forms.Padding(0)
        Me.hp_1_bild_dw.Name = "hp_1_bild_dw"
        Me.hp_1_bild_dw.Size = New System.Drawing.Size(252, 457)
        Me.hp_1_bild_dw.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.hp_1_bild_dw.TabIndex = 0
        Me.hp_1_bild_dw.TabStop = False
        '
        'hp_1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(932, 682)
        Me.Controls.Add(Me.hp_1_bild_schacht)
        Me.Controls.Add(Me.hp_1_bild_ew)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.hp_1_oben_a)
        Me.Controls.Add(Me.hp_1_b_schacht)
        Me.Controls.Add(Me.hp_1_b_ew)
        Me.Controls.Add(Me.hp_1_b_dw)
        Me.Controls.Add(Me.hp_1_bild_dw)
        Me.Location = New System.Drawing.Point(10, 10)
        Me.Name = "hp_1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Welvadex Kalk. "
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.hp_1_bild_schacht, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hp_1_bild_ew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hp_1_bild_dw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hp_1_bild_dw As System.Windows.Forms.PictureBox
    Friend WithEvents hp_1_b_dw As System.Windows.Forms.Button
    Friend WithEvents hp_1_b_ew As System.Windows.Forms.Button
    Friend WithEvents hp_1_b_schacht As System.Windows.Forms.Button
    Friend WithEvents hp_1_oben_a As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_menu_grundeinstellungen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hp_1_menu_ende As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_Kundendatenbank As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeuesAngebotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AngebotLadenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uberKissToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_1_bild_ew As System.Windows.Forms.PictureBox
    Friend WithEvents hp_1_bild_schacht As System.Windows.Forms.PictureBox
End Class
