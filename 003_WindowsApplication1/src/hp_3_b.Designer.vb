<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_3_b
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(hp_3_b))
        Me.hp_3_b_b_weg = New System.Windows.Forms.Button()
        Me.hp_3_b_b_2 = New System.Windows.Forms.Button()
        Me.hp_3_b_b_1 = New System.Windows.Forms.Button()
        Me.hp_3_b_bild_2 = New System.Windows.Forms.PictureBox()
        Me.hp_3_b_bild_1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.hp_menu_grundeinstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.hp_1_menu_ende = New System.Windows.Forms.ToolStripMenuItem()
        Me.hp_1_b_2 = New System.Windows.Forms.Label()
        Me.hp_3_b_1 = New System.Windows.Forms.Label()
        CType(Me.hp_3_b_bild_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hp_3_b_bild_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'hp_3_b_b_weg
        '
        Me.hp_3_b_b_weg.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_3_b_b_weg.Location = New System.Drawing.Point(474, 632)
        Me.hp_3_b_b_weg.Name = "hp_3_b_b_weg"
        Me.hp_3_b_b_weg.Size = New System.Drawing.Size(350, 42)
        Me.hp_3_b_b_weg.TabIndex = 23
        Me.hp_3_b_b_weg.Text = "Zurück"
        Me.hp_3_b_b_weg.UseVisualStyleBackColor = True
        '
        'hp_3_b_b_2
        '
        Me.hp_3_b_b_2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.hp_3_b_b_2.FlatAppearance.BorderSize = 3
        Me.hp_3_b_b_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.hp_3_b_b_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.hp_3_b_b_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_3_b_b_2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_3_b_b_2.Location = New System.Drawing.Point(474, 556)
        Me.hp_3_b_b_2.Name = "hp_3_b_b_2"
        Me.hp_3_b_b_2.Size = New System.Drawing.Size(350, 42)
        Me.hp_3_b_b_2.TabIndex = 22
        Me.hp_3_b_b_2.Text = "Bodenmontage"
        Me.hp_3_b_b_2.UseVisualStyleBackColor = True
        '
        'hp_3_b_b_1
        '
        Me.hp_3_b_b_1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.hp_3_b_b_1.FlatAppearance.BorderSize = 3
        Me.hp_3_b_b_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.hp_3_b_b_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.hp_3_b_b_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hp_3_b_b_1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_3_b_b_1.Location = New System.Drawing.Point(55, 556)
        Me.hp_3_b_b_1.Name = "hp_3_b_b_1"
        Me.hp_3_b_b_1.Size = New System.Drawing.Size(350, 42)
        Me.hp_3_b_b_1.TabIndex = 21
        Me.hp_3_b_b_1.Text = "Wandmontage"
        Me.hp_3_b_b_1.UseVisualStyleBackColor = True
        '
        'hp_3_b_bild_2
        '
        Me.hp_3_b_bild_2.Image = CType(resources.GetObject("hp_3_b_bild_2.Image"), System.Drawing.Image)
        Me.hp_3_b_bild_2.Location = New System.Drawing.Point(474, 119)
        Me.hp_3_b_bild_2.Name = "hp_3_b_bild_2"
        Me.hp_3_b_bild_2.Size = New System.Drawing.Size(350, 413)
        Me.hp_3_b_bild_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.hp_3_b_bild_2.TabIndex = 20
        Me.hp_3_b_bild_2.TabStop = False
        '
        'hp_3_b_bild_1
        '
        Me.hp_3_b_bild_1.Image = CType(resources.GetObject("hp_3_b_bild_1.Image"), System.Drawing.Image)
        Me.hp_3_b_bild_1.Location = New System.Drawing.Point(55, 119)
        Me.hp_3_b_bild_1.Name = "hp_3_b_bild_1"
        Me.hp_3_b_bild_1.Size = New System.Drawing.Size(350, 413)
        Me.hp_3_b_bild_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.hp_3_b_bild_1.TabIndex = 19
        Me.hp_3_b_bild_1.TabStop = False
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(932, 24)
        Me.MenuStrip2.TabIndex = 26
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.hp_menu_grundeinstellungen, Me.ToolStripSeparator2, Me.hp_1_menu_ende})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(76, 20)
        Me.ToolStripMenuItem2.Text = "Programm"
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
        'hp_1_b_2
        '
        Me.hp_1_b_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.hp_1_b_2.Dock = System.Windows.Forms.DockStyle.Top
        Me.hp_1_b_2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_1_b_2.Location = New System.Drawing.Point(0, 58)
        Me.hp_1_b_2.Name = "hp_1_b_2"
        Me.hp_1_b_2.Size = New System.Drawing.Size(932, 24)
        Me.hp_1_b_2.TabIndex = 28
        Me.hp_1_b_2.Text = " Ausführung : Mit Dachdurchführung "
        Me.hp_1_b_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_3_b_1
        '
        Me.hp_3_b_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.hp_3_b_1.Dock = System.Windows.Forms.DockStyle.Top
        Me.hp_3_b_1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_3_b_1.Location = New System.Drawing.Point(0, 24)
        Me.hp_3_b_1.Name = "hp_3_b_1"
        Me.hp_3_b_1.Size = New System.Drawing.Size(932, 34)
        Me.hp_3_b_1.TabIndex = 27
        Me.hp_3_b_1.Text = "Bitte wählen Sie die Bauart des doppelwandigen Außenschornsteins aus :"
        Me.hp_3_b_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_3_b
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(932, 682)
        Me.Controls.Add(Me.hp_1_b_2)
        Me.Controls.Add(Me.hp_3_b_1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.hp_3_b_b_weg)
        Me.Controls.Add(Me.hp_3_b_b_2)
        Me.Controls.Add(Me.hp_3_b_b_1)
        Me.Controls.Add(Me.hp_3_b_bild_2)
        Me.Controls.Add(Me.hp_3_b_bild_1)
        Me.Name = "hp_3_b"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Fennevo - K.i.s.s."
        CType(Me.hp_3_b_bild_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hp_3_b_bild_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hp_3_b_b_weg As System.Windows.Forms.Button
    Friend WithEvents hp_3_b_b_2 As System.Windows.Forms.Button
    Friend WithEvents hp_3_b_b_1 As System.Windows.Forms.Button
    Friend WithEvents hp_3_b_bild_2 As System.Windows.Forms.PictureBox
    Friend WithEvents hp_3_b_bild_1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_menu_grundeinstellungen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hp_1_menu_ende As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hp_1_b_2 As System.Windows.Forms.Label
    Friend WithEvents hp_3_b_1 As System.Windows.Forms.Label
End Class
