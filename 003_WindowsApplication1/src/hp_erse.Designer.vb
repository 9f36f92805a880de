<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_erse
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
        Me.hp_erse_oben = New System.Windows.Forms.Label()
        Me.hp_erse_k_wand_500 = New System.Windows.Forms.CheckBox()
        Me.hp_erse_k_dw_ew = New System.Windows.Forms.CheckBox()
        Me.hp_erse_k_stutzen = New System.Windows.Forms.CheckBox()
        Me.hp_erse_l_du_stutzen = New System.Windows.Forms.ComboBox()
        Me.hp_erse_k_wahl = New System.Windows.Forms.CheckBox()
        Me.hp_erse_l_wahl = New System.Windows.Forms.ComboBox()
        Me.hp_erse_b_weg = New System.Windows.Forms.Button()
        Me.hp_erse_b_weiter = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'hp_erse_oben
        '
        Me.hp_erse_oben.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_erse_oben.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_erse_oben.Location = New System.Drawing.Point(1, -1)
        Me.hp_erse_oben.Name = "hp_erse_oben"
        Me.hp_erse_oben.Size = New System.Drawing.Size(660, 24)
        Me.hp_erse_oben.TabIndex = 0
        Me.hp_erse_oben.Text = "Bitte wählen Sie die Teile aus, die Sie benötigen :"
        Me.hp_erse_oben.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_erse_k_wand_500
        '
        Me.hp_erse_k_wand_500.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_erse_k_wand_500.Location = New System.Drawing.Point(22, 167)
        Me.hp_erse_k_wand_500.Name = "hp_erse_k_wand_500"
        Me.hp_erse_k_wand_500.Size = New System.Drawing.Size(553, 31)
        Me.hp_erse_k_wand_500.TabIndex = 1
        Me.hp_erse_k_wand_500.Text = "Längenelement 500 mm mit integriertem Wandfutter kürzbar im Ø des senkrechten Teil" & _
    " "
        Me.hp_erse_k_wand_500.UseVisualStyleBackColor = True
        '
        'hp_erse_k_dw_ew
        '
        Me.hp_erse_k_dw_ew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_erse_k_dw_ew.Location = New System.Drawing.Point(22, 44)
        Me.hp_erse_k_dw_ew.Name = "hp_erse_k_dw_ew"
        Me.hp_erse_k_dw_ew.Size = New System.Drawing.Size(553, 31)
        Me.hp_erse_k_dw_ew.TabIndex = 2
        Me.hp_erse_k_dw_ew.Text = "Übergangsstück  EW-DW   für einwandige Verbindungsleitung im Ø des senkrechten Te" & _
    "il "
        Me.hp_erse_k_dw_ew.UseVisualStyleBackColor = True
        '
        'hp_erse_k_stutzen
        '
        Me.hp_erse_k_stutzen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_erse_k_stutzen.Location = New System.Drawing.Point(22, 130)
        Me.hp_erse_k_stutzen.Name = "hp_erse_k_stutzen"
        Me.hp_erse_k_stutzen.Size = New System.Drawing.Size(327, 31)
        Me.hp_erse_k_stutzen.TabIndex = 5
        Me.hp_erse_k_stutzen.Text = "Anschlussstutzen mit integriertem Wandfutter im Ø : "
        Me.hp_erse_k_stutzen.UseVisualStyleBackColor = True
        '
        'hp_erse_l_du_stutzen
        '
        Me.hp_erse_l_du_stutzen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_erse_l_du_stutzen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_erse_l_du_stutzen.FormattingEnabled = True
        Me.hp_erse_l_du_stutzen.Items.AddRange(New Object() {"-----------"})
        Me.hp_erse_l_du_stutzen.Location = New System.Drawing.Point(355, 130)
        Me.hp_erse_l_du_stutzen.Name = "hp_erse_l_du_stutzen"
        Me.hp_erse_l_du_stutzen.Size = New System.Drawing.Size(88, 24)
        Me.hp_erse_l_du_stutzen.Sorted = True
        Me.hp_erse_l_du_stutzen.TabIndex = 11
        Me.hp_erse_l_du_stutzen.Visible = False
        '
        'hp_erse_k_wahl
        '
        Me.hp_erse_k_wahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_erse_k_wahl.Location = New System.Drawing.Point(22, 81)
        Me.hp_erse_k_wahl.Name = "hp_erse_k_wahl"
        Me.hp_erse_k_wahl.Size = New System.Drawing.Size(327, 31)
        Me.hp_erse_k_wahl.TabIndex = 12
        Me.hp_erse_k_wahl.Text = "Es wird eine Erweiterung / Reduzierung benötigt :"
        Me.hp_erse_k_wahl.UseVisualStyleBackColor = True
        '
        'hp_erse_l_wahl
        '
        Me.hp_erse_l_wahl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_erse_l_wahl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_erse_l_wahl.FormattingEnabled = True
        Me.hp_erse_l_wahl.Items.AddRange(New Object() {"-----------"})
        Me.hp_erse_l_wahl.Location = New System.Drawing.Point(355, 81)
        Me.hp_erse_l_wahl.Name = "hp_erse_l_wahl"
        Me.hp_erse_l_wahl.Size = New System.Drawing.Size(293, 24)
        Me.hp_erse_l_wahl.Sorted = True
        Me.hp_erse_l_wahl.TabIndex = 13
        Me.hp_erse_l_wahl.Visible = False
        '
        'hp_erse_b_weg
        '
        Me.hp_erse_b_weg.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_erse_b_weg.Location = New System.Drawing.Point(195, 311)
        Me.hp_erse_b_weg.Name = "hp_erse_b_weg"
        Me.hp_erse_b_weg.Size = New System.Drawing.Size(200, 34)
        Me.hp_erse_b_weg.TabIndex = 64
        Me.hp_erse_b_weg.Text = "Zurück"
        Me.hp_erse_b_weg.UseVisualStyleBackColor = True
        '
        'hp_erse_b_weiter
        '
        Me.hp_erse_b_weiter.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_erse_b_weiter.Location = New System.Drawing.Point(447, 311)
        Me.hp_erse_b_weiter.Name = "hp_erse_b_weiter"
        Me.hp_erse_b_weiter.Size = New System.Drawing.Size(200, 34)
        Me.hp_erse_b_weiter.TabIndex = 63
        Me.hp_erse_b_weiter.Text = "Berechnen"
        Me.hp_erse_b_weiter.UseVisualStyleBackColor = True
        '
        'hp_erse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(659, 387)
        Me.ControlBox = False
        Me.Controls.Add(Me.hp_erse_b_weg)
        Me.Controls.Add(Me.hp_erse_b_weiter)
        Me.Controls.Add(Me.hp_erse_l_wahl)
        Me.Controls.Add(Me.hp_erse_k_wahl)
        Me.Controls.Add(Me.hp_erse_l_du_stutzen)
        Me.Controls.Add(Me.hp_erse_k_stutzen)
        Me.Controls.Add(Me.hp_erse_k_dw_ew)
        Me.Controls.Add(Me.hp_erse_k_wand_500)
        Me.Controls.Add(Me.hp_erse_oben)
        Me.Name = "hp_erse"
        Me.Text = "hp_erse"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents hp_erse_oben As System.Windows.Forms.Label
    Friend WithEvents hp_erse_k_wand_500 As System.Windows.Forms.CheckBox
    Friend WithEvents hp_erse_k_dw_ew As System.Windows.Forms.CheckBox
    Friend WithEvents hp_erse_k_stutzen As System.Windows.Forms.CheckBox
    Friend WithEvents hp_erse_l_du_stutzen As System.Windows.Forms.ComboBox
    Friend WithEvents hp_erse_k_wahl As System.Windows.Forms.CheckBox
    Friend WithEvents hp_erse_l_wahl As System.Windows.Forms.ComboBox
    Friend WithEvents hp_erse_b_weg As System.Windows.Forms.Button
    Friend WithEvents hp_erse_b_weiter As System.Windows.Forms.Button
End Class
