<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_hinweis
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
        Me.hp_hinweis_a_oben = New System.Windows.Forms.Label()
        Me.hp_hinweis_b_ok = New System.Windows.Forms.Button()
        Me.hp_hinweis_a_text = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'hp_hinweis_a_oben
        '
        Me.hp_hinweis_a_oben.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.hp_hinweis_a_oben.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_hinweis_a_oben.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_hinweis_a_oben.Location = New System.Drawing.Point(0, -1)
        Me.hp_hinweis_a_oben.Name = "hp_hinweis_a_oben"
        Me.hp_hinweis_a_oben.Size = New System.Drawing.Size(535, 27)
        Me.hp_hinweis_a_oben.TabIndex = 9
        Me.hp_hinweis_a_oben.Text = "Grundlagen der Berechnung"
        Me.hp_hinweis_a_oben.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_hinweis_b_ok
        '
        Me.hp_hinweis_b_ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_hinweis_b_ok.Location = New System.Drawing.Point(381, 328)
        Me.hp_hinweis_b_ok.Name = "hp_hinweis_b_ok"
        Me.hp_hinweis_b_ok.Size = New System.Drawing.Size(141, 26)
        Me.hp_hinweis_b_ok.TabIndex = 11
        Me.hp_hinweis_b_ok.Text = "OK"
        Me.hp_hinweis_b_ok.UseVisualStyleBackColor = True
        '
        'hp_hinweis_a_text
        '
        Me.hp_hinweis_a_text.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.hp_hinweis_a_text.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hp_hinweis_a_text.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_hinweis_a_text.Location = New System.Drawing.Point(12, 29)
        Me.hp_hinweis_a_text.Name = "hp_hinweis_a_text"
        Me.hp_hinweis_a_text.Size = New System.Drawing.Size(510, 293)
        Me.hp_hinweis_a_text.TabIndex = 12
        Me.hp_hinweis_a_text.Text = "jjj"
        '
        'hp_hinweis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(534, 364)
        Me.ControlBox = False
        Me.Controls.Add(Me.hp_hinweis_a_text)
        Me.Controls.Add(Me.hp_hinweis_b_ok)
        Me.Controls.Add(Me.hp_hinweis_a_oben)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "hp_hinweis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents hp_hinweis_a_oben As System.Windows.Forms.Label
    Friend WithEvents hp_hinweis_b_ok As System.Windows.Forms.Button
    Friend WithEvents hp_hinweis_a_text As System.Windows.Forms.RichTextBox
End Class
