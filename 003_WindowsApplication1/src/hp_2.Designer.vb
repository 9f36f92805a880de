<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_2
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(hp_2))
        Me.mit_versatz_b = New System.Windows.Forms.Button()
        Me.mit_dach_b = New System.Windows.Forms.Button()
        Me.ohne_dach_b = New System.Windows.Forms.Button()
        Me.hp_2_back_b = New System.Windows.Forms.Button()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuesAngebotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.hp_menu_grundeinstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.hp_1_menu_ende = New System.Windows.Forms.ToolStripMenuItem()
        Me.hp_1_a_1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mit_versatz_b
        '
        Me.mit_versatz_b.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.mit_versatz_b.FlatAppearance.BorderSize = 3
        Me.mit_versatz_b.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.mit_versatz_b.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.mit_versatz_b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mit_versatz_b.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mit_versatz_b.Location = New System.Drawing.Point(637, 551)
        Me.mit_versatz_b.Name = "mit_versatz_b"
        Me.mit_versatz_b.Size = New System.Drawing.Size(260, 33)
        Me.mit_versatz_b.TabIndex = 8
        Me.mit_versatz_b.Text = "Mit Versatz"
        Me.mit_versatz_b.UseVisualStyleBackColor = True
        '
        'mit_dach_b
        '
        Me.mit_dach_b.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.mit_dach_b.AutoSize = True
        Me.mit_dach_b.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.mit_dach_b.FlatAppearance.BorderSize = 3
        Me.mit_dach_b.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.mit_dach_b.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.mit_dach_b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mit_dach_b.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mit_dach_b.Location = New System.Drawing.Point(340, 549)
        Me.mit_dach_b.Name = "mit_dach_b"
        Me.mit_dach_b.Size = New System.Drawing.Size(243, 34)
        Me.mit_dach_b.TabIndex = 7
        Me.mit_dach_b.Text = "Mit Dachdurchführung"
        Me.mit_dach_b.UseVisualStyleBackColor = True
        '
        'ohne_dach_b
        '
        Me.ohne_dach_b.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ohne_dach_b.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.ohne_dach_b.FlatAppearance.BorderSize = 3
        Me.ohne_dach_b.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.ohne_dach_b.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.ohne_dach_b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ohne_dach_b.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ohne_dach_b.Location = New System.Drawing.Point(36, 549)
        Me.ohne_dach_b.Name = "ohne_dach_b"
        Me.ohne_dach_b.Size = New System.Drawing.Size(222, 33)
        Me.ohne_dach_b.TabIndex = 6
        Me.ohne_dach_b.Text = "Ohne Dachdurchführung"
        Me.ohne_dach_b.UseVisualStyleBackColor = True
        '
        'hp_2_back_b
        '
        Me.hp_2_back_b.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_2_back_b.Location = New System.Drawing.Point(637, 641)
        Me.hp_2_back_b.Name = "hp_2_back_b"
        Me.hp_2_back_b.Size = New System.Drawing.Size(260, 33)
        Me.hp_2_back_b.TabIndex = 9
        Me.hp_2_back_b.Text = "Zurück"
        Me.hp_2_back_b.UseVisualStyleBackColor = True
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(932, 24)
        Me.MenuStrip2.TabIndex = 12
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuesAngebotToolStripMenuItem, Me.ToolStripSeparator1, Me.hp_menu_grundeinstellungen, Me.ToolStripSeparator2, Me.hp_1_menu_ende})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(76, 20)
        Me.ToolStripMenuItem2.Text = "Programm"
        '
        'NeuesAngebotToolStripMenuItem
        '
        Me.NeuesAngebotToolStripMenuItem.Name = "NeuesAngebotToolStripMenuItem"
        Me.NeuesAngebotToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.NeuesAngebotToolStripMenuItem.Text = "Neues Angebot"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'hp_menu_grundeinstellungen
        '
        Me.hp_menu_grundeinstellungen.Name = "hp_menu_grundeinstellungen"
        Me.hp_menu_grundeinstellungen.Size = New System.Drawing.Size(180, 22)
        Me.hp_menu_grundeinstellungen.Text = "Grundeinstellungen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(177, 6)
        '
        'hp_1_menu_ende
        '
        Me.hp_1_menu_ende.Name = "hp_1_menu_ende"
        Me.hp_1_menu_ende.Size = New System.Drawing.Size(180, 22)
        Me.hp_1_menu_ende.Text = "Programm beenden"
        '
        'hp_1_a_1
        '
        Me.hp_1_a_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.hp_1_a_1.Dock = System.Windows.Forms.DockStyle.Top
        Me.hp_1_a_1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_1_a_1.Location = New System.Drawing.Point(0, 24)
        Me.hp_1_a_1.Name = "hp_1_a_1"
        Me.hp_1_a_1.Size = New System.Drawing.Size(932, 34)
        Me.hp_1_a_1.TabIndex = 13
        Me.hp_1_a_1.Text = "Bitte wählen Sie die Bauart des doppelwandigen Schornsteins aus :"
        Me.hp_1_a_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(36, 106)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(243, 422)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(637, 106)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(260, 422)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 16
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(340, 106)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(243, 422)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 15
        Me.PictureBox2.TabStop = False
        '
        'hp_2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(932, 682)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.hp_1_a_1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.hp_2_back_b)
        Me.Controls.Add(Me.mit_versatz_b)
        Me.Controls.Add(Me.mit_dach_b)
        Me.Controls.Add(Me.ohne_dach_b)
        Me.Name = "hp_2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Fennevo - K.i.s.s."
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mit_versatz_b As System.Windows.Forms.Button
    Friend WithEvents mit_dach_b As System.Windows.Forms.Button
    Friend WithEvents ohne_dach_b As System.Windows.Forms.Button
    Friend WithEvents hp_2_back_b As System.Windows.Forms.Button
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_menu_grundeinstellungen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hp_1_menu_ende As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_1_a_1 As System.Windows.Forms.Label
    Friend WithEvents NeuesAngebotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
