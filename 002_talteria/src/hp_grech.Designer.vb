<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_grech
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.hp_gr_l = New System.Windows.Forms.ComboBox()
        Me.hp_gr_k_rohr_iso = New System.Windows.Forms.CheckBox()
        Me.hp_gr_k_heizen = New System.Windows.Forms.CheckBox()
        Me.hp_gr_k_schall = New System.Windows.Forms.CheckBox()
        Me.hp_gr_b_weiter = New System.Windows.Forms.Button()
        Me.hp_gr_b_weg = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(504, 33)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Bitte wählen Sie die Grundlagen der Berechnung"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Lüftungsgerät :"
        '
        'hp_gr_l
        '
        Me.hp_gr_l.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_gr_l.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_gr_l.FormattingEnabled = True
        Me.hp_gr_l.Items.AddRange(New Object() {"200 WAC", "350 WAC", "351 WAC", "430 WAC"})
        Me.hp_gr_l.Location = New System.Drawing.Point(180, 49)
        Me.hp_gr_l.Name = "hp_gr_l"
        Me.hp_gr_l.Size = New System.Drawing.Size(200, 27)
        Me.hp_gr_l.TabIndex = 2
        '
        'hp_gr_k_rohr_iso
        '
        Me.hp_gr_k_rohr_iso.AutoSize = True
        Me.hp_gr_k_rohr_iso.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_gr_k_rohr_iso.Location = New System.Drawing.Point(26, 96)
        Me.hp_gr_k_rohr_iso.Name = "hp_gr_k_rohr_iso"
        Me.hp_gr_k_rohr_iso.Size = New System.Drawing.Size(300, 23)
        Me.hp_gr_k_rohr_iso.TabIndex = 3
        Me.hp_gr_k_rohr_iso.Text = "Außen- und Fortluftleitung isoliert"
        Me.hp_gr_k_rohr_iso.UseVisualStyleBackColor = True
        '
        'hp_gr_k_heizen
        '
        Me.hp_gr_k_heizen.AutoSize = True
        Me.hp_gr_k_heizen.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_gr_k_heizen.Location = New System.Drawing.Point(26, 128)
        Me.hp_gr_k_heizen.Name = "hp_gr_k_heizen"
        Me.hp_gr_k_heizen.Size = New System.Drawing.Size(300, 23)
        Me.hp_gr_k_heizen.TabIndex = 4
        Me.hp_gr_k_heizen.Text = "Nachheizregister"
        Me.hp_gr_k_heizen.UseVisualStyleBackColor = True
        '
        'hp_gr_k_schall
        '
        Me.hp_gr_k_schall.AutoSize = True
        Me.hp_gr_k_schall.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_gr_k_schall.Location = New System.Drawing.Point(26, 160)
        Me.hp_gr_k_schall.Name = "hp_gr_k_schall"
        Me.hp_gr_k_schall.Size = New System.Drawing.Size(300, 23)
        Me.hp_gr_k_schall.TabIndex = 5
        Me.hp_gr_k_schall.Text = "Schalldämmung der Luftleitungen"
        Me.hp_gr_k_schall.UseVisualStyleBackColor = True
        '
        'hp_gr_b_weiter
        '
        Me.hp_gr_b_weiter.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_gr_b_weiter.Location = New System.Drawing.Point(292, 212)
        Me.hp_gr_b_weiter.Name = "hp_gr_b_weiter"
        Me.hp_gr_b_weiter.Size = New System.Drawing.Size(200, 34)
        Me.hp_gr_b_weiter.TabIndex = 6
        Me.hp_gr_b_weiter.Text = "Berechnen"
        Me.hp_gr_b_weiter.UseVisualStyleBackColor = True
        '
        'hp_gr_b_weg
        '
        Me.hp_gr_b_weg.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_gr_b_weg.Location = New System.Drawing.Point(12, 212)
        Me.hp_gr_b_weg.Name = "hp_gr_b_weg"
        Me.hp_gr_b_weg.Size = New System.Drawing.Size(200, 34)
        Me.hp_gr_b_weg.TabIndex = 7
        Me.hp_gr_b_weg.Text = "Abbruch"
        Me.hp_gr_b_weg.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(0, 198)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(510, 3)
        Me.Label9.TabIndex = 230
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(-3, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(510, 2)
        Me.Label4.TabIndex = 231
        '
        'hp_grech
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(504, 258)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.hp_gr_b_weg)
        Me.Controls.Add(Me.hp_gr_b_weiter)
        Me.Controls.Add(Me.hp_gr_k_schall)
        Me.Controls.Add(Me.hp_gr_k_heizen)
        Me.Controls.Add(Me.hp_gr_k_rohr_iso)
        Me.Controls.Add(Me.hp_gr_l)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "hp_grech"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents hp_gr_l As System.Windows.Forms.ComboBox
    Friend WithEvents hp_gr_k_rohr_iso As System.Windows.Forms.CheckBox
    Friend WithEvents hp_gr_k_heizen As System.Windows.Forms.CheckBox
    Friend WithEvents hp_gr_k_schall As System.Windows.Forms.CheckBox
    Friend WithEvents hp_gr_b_weiter As System.Windows.Forms.Button
    Friend WithEvents hp_gr_b_weg As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
