<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_druck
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
        Me.hp_druck_drucken = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.hp_druck_vorschau = New System.Windows.Forms.Button()
        Me.hp_d_Ausdruck_kurz = New System.Windows.Forms.RadioButton()
        Me.hp_d_Ausdruck_lang = New System.Windows.Forms.RadioButton()
        Me.hp_druck_mwst_drucken = New System.Windows.Forms.CheckBox()
        Me.hp_druck_überschrift = New System.Windows.Forms.Label()
        Me.hp_druck_weg = New System.Windows.Forms.Button()
        Me.PrintDocument_kurz = New System.Drawing.Printing.PrintDocument()
        Me.SuspendLayout()
        '
        'hp_druck_drucken
        '
        Me.hp_druck_drucken.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_druck_drucken.Location = New System.Drawing.Point(249, 236)
        Me.hp_druck_drucken.Name = "hp_druck_drucken"
        Me.hp_druck_drucken.Size = New System.Drawing.Size(100, 23)
        Me.hp_druck_drucken.TabIndex = 1
        Me.hp_druck_drucken.Text = "Drucken"
        Me.hp_druck_drucken.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'hp_druck_vorschau
        '
        Me.hp_druck_vorschau.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_druck_vorschau.Location = New System.Drawing.Point(130, 236)
        Me.hp_druck_vorschau.Name = "hp_druck_vorschau"
        Me.hp_druck_vorschau.Size = New System.Drawing.Size(100, 23)
        Me.hp_druck_vorschau.TabIndex = 3
        Me.hp_druck_vorschau.Text = "Vorschau"
        Me.hp_druck_vorschau.UseVisualStyleBackColor = True
        '
        'hp_d_Ausdruck_kurz
        '
        Me.hp_d_Ausdruck_kurz.AutoSize = True
        Me.hp_d_Ausdruck_kurz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_Ausdruck_kurz.Location = New System.Drawing.Point(53, 96)
        Me.hp_d_Ausdruck_kurz.Name = "hp_d_Ausdruck_kurz"
        Me.hp_d_Ausdruck_kurz.Size = New System.Drawing.Size(118, 20)
        Me.hp_d_Ausdruck_kurz.TabIndex = 4
        Me.hp_d_Ausdruck_kurz.Text = "Kurzausdruck"
        Me.hp_d_Ausdruck_kurz.UseVisualStyleBackColor = True
        Me.hp_d_Ausdruck_kurz.Visible = False
        '
        'hp_d_Ausdruck_lang
        '
        Me.hp_d_Ausdruck_lang.AutoSize = True
        Me.hp_d_Ausdruck_lang.Checked = True
        Me.hp_d_Ausdruck_lang.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_d_Ausdruck_lang.Location = New System.Drawing.Point(53, 52)
        Me.hp_d_Ausdruck_lang.Name = "hp_d_Ausdruck_lang"
        Me.hp_d_Ausdruck_lang.Size = New System.Drawing.Size(149, 20)
        Me.hp_d_Ausdruck_lang.TabIndex = 5
        Me.hp_d_Ausdruck_lang.TabStop = True
        Me.hp_d_Ausdruck_lang.Text = "Komplettausdruck"
        Me.hp_d_Ausdruck_lang.UseVisualStyleBackColor = True
        '
        'hp_druck_mwst_drucken
        '
        Me.hp_druck_mwst_drucken.AutoSize = True
        Me.hp_druck_mwst_drucken.Checked = True
        Me.hp_druck_mwst_drucken.CheckState = System.Windows.Forms.CheckState.Checked
        Me.hp_druck_mwst_drucken.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_druck_mwst_drucken.Location = New System.Drawing.Point(53, 146)
        Me.hp_druck_mwst_drucken.Name = "hp_druck_mwst_drucken"
        Me.hp_druck_mwst_drucken.Size = New System.Drawing.Size(255, 20)
        Me.hp_druck_mwst_drucken.TabIndex = 6
        Me.hp_druck_mwst_drucken.Text = " Mehrwertsteuer mit ausgeweisen"
        Me.hp_druck_mwst_drucken.UseVisualStyleBackColor = True
        '
        'hp_druck_überschrift
        '
        Me.hp_druck_überschrift.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.hp_druck_überschrift.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.hp_druck_überschrift.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_druck_überschrift.Location = New System.Drawing.Point(0, -1)
        Me.hp_druck_überschrift.Name = "hp_druck_überschrift"
        Me.hp_druck_überschrift.Size = New System.Drawing.Size(376, 23)
        Me.hp_druck_überschrift.TabIndex = 7
        Me.hp_druck_überschrift.Text = "Bitte wählen Sie die Art des Ausdrucks"
        Me.hp_druck_überschrift.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_druck_weg
        '
        Me.hp_druck_weg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_druck_weg.Location = New System.Drawing.Point(12, 236)
        Me.hp_druck_weg.Name = "hp_druck_weg"
        Me.hp_druck_weg.Size = New System.Drawing.Size(100, 23)
        Me.hp_druck_weg.TabIndex = 8
        Me.hp_druck_weg.Text = "Abbrechen"
        Me.hp_druck_weg.UseVisualStyleBackColor = True
        '
        'PrintDocument_kurz
        '
        '
        'hp_druck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 274)
        Me.Controls.Add(Me.hp_druck_weg)
        Me.Controls.Add(Me.hp_druck_überschrift)
        Me.Controls.Add(Me.hp_druck_mwst_drucken)
        Me.Controls.Add(Me.hp_d_Ausdruck_lang)
        Me.Controls.Add(Me.hp_d_Ausdruck_kurz)
        Me.Controls.Add(Me.hp_druck_vorschau)
        Me.Controls.Add(Me.hp_druck_drucken)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "hp_druck"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hp_druck_drucken As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents hp_druck_vorschau As System.Windows.Forms.Button
    Friend WithEvents hp_d_Ausdruck_kurz As System.Windows.Forms.RadioButton
    Friend WithEvents hp_d_Ausdruck_lang As System.Windows.Forms.RadioButton
    Friend WithEvents hp_druck_mwst_drucken As System.Windows.Forms.CheckBox
    Friend WithEvents hp_druck_überschrift As System.Windows.Forms.Label
    Friend WithEvents hp_druck_weg As System.Windows.Forms.Button
    Friend WithEvents PrintDocument_kurz As System.Drawing.Printing.PrintDocument
End Class
