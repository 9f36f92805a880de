<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_abspann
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(hp_abspann))
    Me.hp_ap_b_ok = New System.Windows.Forms.Button()
    Me.hp_ap_p_0 = New System.Windows.Forms.RadioButton()
    Me.hp_ap_text = New System.Windows.Forms.Label()
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    Me.hp_ap_p_1 = New System.Windows.Forms.RadioButton()
    Me.hp_ap_p_2 = New System.Windows.Forms.RadioButton()
    Me.hp_ap_p_3 = New System.Windows.Forms.RadioButton()
    Me.hp_ap_p_4 = New System.Windows.Forms.RadioButton()
    Me.hp_ap_p_5 = New System.Windows.Forms.RadioButton()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout
    '
    'hp_ap_b_ok
    '
    Me.hp_ap_b_ok.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.hp_ap_b_ok.Location = New System.Drawing.Point(417, 271)
    Me.hp_ap_b_ok.Name = "hp_ap_b_ok"
    Me.hp_ap_b_ok.Size = New System.Drawing.Size(161, 30)
    Me.hp_ap_b_ok.TabIndex = 0
    Me.hp_ap_b_ok.Text = "OK"
    Me.hp_ap_b_ok.UseVisualStyleBackColor = true
    '
    'hp_ap_p_0
    '
    Me.hp_ap_p_0.AutoSize = true
    Me.hp_ap_p_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.hp_ap_p_0.Location = New System.Drawing.Point(209, 69)
    Me.hp_ap_p_0.Name = "hp_ap_p_0"
    Me.hp_ap_p_0.Size = New System.Drawing.Size(158, 20)
    Me.hp_ap_p_0.TabIndex = 1
    Me.hp_ap_p_0.TabStop = true
    Me.hp_ap_p_0.Text = "Keine Abspannung   "
    Me.hp_ap_p_0.UseVisualStyleBackColor = true
    '
    'hp_ap_text
    '
    Me.hp_ap_text.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.hp_ap_text.Location = New System.Drawing.Point(191, 9)
    Me.hp_ap_text.Name = "hp_ap_text"
    Me.hp_ap_text.Size = New System.Drawing.Size(416, 57)
    Me.hp_ap_text.TabIndex = 2
    Me.hp_ap_text.Text = "Label1"
    '
    'PictureBox1
    '
    Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"),System.Drawing.Image)
    Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(173, 237)
    Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PictureBox1.TabIndex = 3
    Me.PictureBox1.TabStop = false
    '
    'hp_ap_p_1
    '
    Me.hp_ap_p_1.AutoSize = true
    Me.hp_ap_p_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.hp_ap_p_1.Location = New System.Drawing.Point(209, 99)
    Me.hp_ap_p_1.Name = "hp_ap_p_1"
    Me.hp_ap_p_1.Size = New System.Drawing.Size(369, 20)
    Me.hp_ap_p_1.TabIndex = 4
    Me.hp_ap_p_1.TabStop = true
    Me.hp_ap_p_1.Text = "2-Punktabspannung mit Rundrohr verstellbar bis 2,0 m"
    Me.hp_ap_p_1.UseVisualStyleBackColor = true
    '
    'hp_ap_p_2
    '
    Me.hp_ap_p_2.AutoSize = true
    Me.hp_ap_p_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.hp_ap_p_2.Location = New System.Drawing.Point(209, 129)
    Me.hp_ap_p_2.Name = "hp_ap_p_2"
    Me.hp_ap_p_2.Size = New System.Drawing.Size(369, 20)
    Me.hp_ap_p_2.TabIndex = 5
    Me.hp_ap_p_2.TabStop = true
    Me.hp_ap_p_2.Text = "2-Punktabspannung mit Rundrohr verstellbar bis 2,5 m"
    Me.hp_ap_p_2.UseVisualStyleBackColor = true
    '
    'hp_ap_p_3
    '
    Me.hp_ap_p_3.AutoSize = true
    Me.hp_ap_p_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.hp_ap_p_3.Location = New System.Drawing.Point(209, 159)
    Me.hp_ap_p_3.Name = "hp_ap_p_3"
    Me.hp_ap_p_3.Size = New System.Drawing.Size(369, 20)
    Me.hp_ap_p_3.TabIndex = 6
    Me.hp_ap_p_3.TabStop = true
    Me.hp_ap_p_3.Text = "2-Punktabspannung mit Rundrohr verstellbar bis 3,0 m"
    Me.hp_ap_p_3.UseVisualStyleBackColor = true
    '
    'hp_ap_p_4
    '
    Me.hp_ap_p_4.AutoSize = true
    Me.hp_ap_p_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.hp_ap_p_4.Location = New System.Drawing.Point(209, 189)
    Me.hp_ap_p_4.Name = "hp_ap_p_4"
    Me.hp_ap_p_4.Size = New System.Drawing.Size(369, 20)
    Me.hp_ap_p_4.TabIndex = 7
    Me.hp_ap_p_4.TabStop = true
    Me.hp_ap_p_4.Text = "2-Punktabspannung mit Rundrohr verstellbar bis 3,5 m"
    Me.hp_ap_p_4.UseVisualStyleBackColor = true
    '
    'hp_ap_p_5
    '
    Me.hp_ap_p_5.AutoSize = true
    Me.hp_ap_p_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.hp_ap_p_5.Location = New System.Drawing.Point(209, 219)
    Me.hp_ap_p_5.Name = "hp_ap_p_5"
    Me.hp_ap_p_5.Size = New System.Drawing.Size(369, 20)
    Me.hp_ap_p_5.TabIndex = 8
    Me.hp_ap_p_5.TabStop = true
    Me.hp_ap_p_5.Text = "2-Punktabspannung mit Rundrohr verstellbar bis 4,0 m"
    Me.hp_ap_p_5.UseVisualStyleBackColor = true
    '
    'hp_abspann
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
    Me.ClientSize = New System.Drawing.Size(610, 312)
    Me.ControlBox = false
    Me.Controls.Add(Me.hp_ap_p_5)
    Me.Controls.Add(Me.hp_ap_p_4)
    Me.Controls.Add(Me.hp_ap_p_3)
    Me.Controls.Add(Me.hp_ap_p_2)
    Me.Controls.Add(Me.hp_ap_p_1)
    Me.Controls.Add(Me.PictureBox1)
    Me.Controls.Add(Me.hp_ap_text)
    Me.Controls.Add(Me.hp_ap_p_0)
    Me.Controls.Add(Me.hp_ap_b_ok)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
    Me.MaximizeBox = false
    Me.MinimizeBox = false
    Me.Name = "hp_abspann"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Text = "Fennevo - K.i.s.s. -> Abspannung benötigt"
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit
    Me.ResumeLayout(false)
    Me.PerformLayout

End Sub
    Friend WithEvents hp_ap_b_ok As System.Windows.Forms.Button
    Friend WithEvents hp_ap_p_0 As System.Windows.Forms.RadioButton
    Friend WithEvents hp_ap_text As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents hp_ap_p_1 As System.Windows.Forms.RadioButton
    Friend WithEvents hp_ap_p_2 As System.Windows.Forms.RadioButton
    Friend WithEvents hp_ap_p_3 As System.Windows.Forms.RadioButton
    Friend WithEvents hp_ap_p_4 As System.Windows.Forms.RadioButton
    Friend WithEvents hp_ap_p_5 As System.Windows.Forms.RadioButton
End Class
