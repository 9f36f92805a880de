Namespace ixvevo
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_kunden_suche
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
        Me.hp_ds_l_suchliste = New System.Windows.Forms.ComboBox()
        Me.hp_ds_text_liste = New System.Windows.Forms.Label()
        Me.hp_ds_k_suche = New System.Windows.Forms.CheckBox()
        Me.hp_ds_b_suche = New System.Windows.Forms.Button()
        Me.hp_ds_wert_suche = New System.Windows.Forms.TextBox()
        Me.hp_ds_text_suche = New System.Windows.Forms.Label()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'hp_ds_l_suchliste
        '
        Me.hp_ds_l_suchliste.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hp_ds_l_suchliste.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_ds_l_suchliste.FormattingEnabled = True
        Me.hp_ds_l_suchliste.Items.AddRange(New Object() {"Name 1", "Name 2", "Strasse", "Postleitzahl", "Ort", "Telefon", "Fax", "Mobil", "E-Mail"})
        Me.hp_ds_l_suchliste.Location = New System.Drawing.Point(162, 18)
        Me.hp_ds_l_suchliste.Name = "hp_ds_l_suchliste"
        Me.hp_ds_l_suchliste.Size = New System.Drawing.Size(270, 24)
        Me.hp_ds_l_suchliste.TabIndex = 6
        '
        'hp_ds_text_liste
        '
        Me.hp_ds_text_liste.Location = New System.Drawing.Point(12, 23)
        Me.hp_ds_text_liste.Name = "hp_ds_text_liste"
        Me.hp_ds_text_liste.Size = New System.Drawing.Size(144, 19)
        Me.hp_ds_text_liste.TabIndex = 7
        Me.hp_ds_text_liste.Text = "Wonach wollen Sie suchen : "
        '
        'hp_ds_k_suche
        '
        Me.hp_ds_k_suche.AutoSize = True
        Me.hp_ds_k_suche.Location = New System.Drawing.Point(15, 108)
        Me.hp_ds_k_suche.Name = "hp_ds_k_suche"
        Me.hp_ds_k_suche.Size = New System.Drawing.Size(248, 17)
        Me.hp_ds_k_suche.TabIndex = 8
        Me.hp_ds_k_suche.Text = "Soll genau nach den Begriff gesucht werden  ?"
        Me.hp_ds_k_suche.UseVisualStyleBackColor = True
        '
        'hp_ds_b_suche
        '
        Me.hp_ds_b_suche.Location = New System.Drawing.Point(283, 150)
        Me.hp_ds_b_suche.Name = "hp_ds_b_suche"
        Me.hp_ds_b_suche.Size = New System.Drawing.Size(149, 28)
        Me.hp_ds_b_suche.TabIndex = 9
        Me.hp_ds_b_suche.Text = "Suche starten"
        Me.hp_ds_b_suche.UseVisualStyleBackColor = True
        '
        'hp_ds_wert_suche
        '
        Me.hp_ds_wert_suche.Location = New System.Drawing.Point(162, 64)
        Me.hp_ds_wert_suche.Name = "hp_ds_wert_suche"
        Me.hp_ds_wert_suche.Size = New System.Drawing.Size(270, 20)
        Me.hp_ds_wert_suche.TabIndex = 10
        '
        'hp_ds_text_suche
        '
        Me.hp_ds_text_suche.Location = New System.Drawing.Point(12, 67)
        Me.hp_ds_text_suche.Name = "hp_ds_text_suche"
        Me.hp_ds_text_suche.Size = New System.Drawing.Size(144, 20)
        Me.hp_ds_text_suche.TabIndex = 11
        Me.hp_ds_text_suche.Text = "Wonach wollen Sie suchen : "
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(80, 150)
        Me.CancelButton.Name = "hp_ds_b_weg"
        Me.CancelButton.Size = New System.Drawing.Size(149, 28)
        Me.CancelButton.TabIndex = 12
        Me.CancelButton.Text = "Abbrechen"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'hp_kunden_suche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 202)
        Me.ControlBox = False
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.hp_ds_text_suche)
        Me.Controls.Add(Me.hp_ds_wert_suche)
        Me.Controls.Add(Me.hp_ds_b_suche)
        Me.Controls.Add(Me.hp_ds_k_suche)
        Me.Controls.Add(Me.hp_ds_text_liste)
        Me.Controls.Add(Me.hp_ds_l_suchliste)
        Me.Name = "hp_kunden_suche"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "kunden_db_suche"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hp_ds_l_suchliste As System.Windows.Forms.ComboBox
    Friend WithEvents hp_ds_text_liste As System.Windows.Forms.Label
    Friend WithEvents hp_ds_k_suche As System.Windows.Forms.CheckBox
    Friend WithEvents hp_ds_b_suche As System.Windows.Forms.Button
    Friend WithEvents hp_ds_wert_suche As System.Windows.Forms.TextBox
    Friend WithEvents hp_ds_text_suche As System.Windows.Forms.Label
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
End Class
End Namespace
