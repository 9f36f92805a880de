<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_kurzzeichen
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
        Me.hp_e_kurzzeichen = New System.Windows.Forms.TextBox()
        Me.hp_b_kurzzeichen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(370, 27)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Bitte geben Sie Ihr Benutzerkürzel ein : "
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(217, 27)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Mein Benutzerkürzel ist : "
        '
        'hp_e_kurzzeichen
        '
        Me.hp_e_kurzzeichen.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_e_kurzzeichen.Location = New System.Drawing.Point(212, 63)
        Me.hp_e_kurzzeichen.MaxLength = 8
        Me.hp_e_kurzzeichen.Name = "hp_e_kurzzeichen"
        Me.hp_e_kurzzeichen.Size = New System.Drawing.Size(102, 26)
        Me.hp_e_kurzzeichen.TabIndex = 2
        '
        'hp_b_kurzzeichen
        '
        Me.hp_b_kurzzeichen.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_b_kurzzeichen.Location = New System.Drawing.Point(154, 122)
        Me.hp_b_kurzzeichen.Name = "hp_b_kurzzeichen"
        Me.hp_b_kurzzeichen.Size = New System.Drawing.Size(160, 43)
        Me.hp_b_kurzzeichen.TabIndex = 3
        Me.hp_b_kurzzeichen.Text = "OK"
        Me.hp_b_kurzzeichen.UseVisualStyleBackColor = True
        '
        'hp_kurzzeichen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 225)
        Me.ControlBox = False
        Me.Controls.Add(Me.hp_b_kurzzeichen)
        Me.Controls.Add(Me.hp_e_kurzzeichen)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "hp_kurzzeichen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Benutzerinformationen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents hp_e_kurzzeichen As System.Windows.Forms.TextBox
    Friend WithEvents hp_b_kurzzeichen As System.Windows.Forms.Button
End Class
