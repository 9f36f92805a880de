<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_load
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(hp_load))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.hp_load_p_aendern = New System.Windows.Forms.RadioButton()
        Me.hp_load_p_org = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.hp_load_b_laden = New System.Windows.Forms.Button()
        Me.hp_load_b_weg = New System.Windows.Forms.Button()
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
        Me.Label1.Size = New System.Drawing.Size(624, 33)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Bitte wählen Sie aus wie das Angebot geladen werden soll"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hp_load_p_aendern
        '
        Me.hp_load_p_aendern.AutoSize = True
        Me.hp_load_p_aendern.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_load_p_aendern.Location = New System.Drawing.Point(26, 46)
        Me.hp_load_p_aendern.Name = "hp_load_p_aendern"
        Me.hp_load_p_aendern.Size = New System.Drawing.Size(353, 26)
        Me.hp_load_p_aendern.TabIndex = 1
        Me.hp_load_p_aendern.Text = "Das Angebot soll veränderbar sein."
        Me.hp_load_p_aendern.UseVisualStyleBackColor = True
        '
        'hp_load_p_org
        '
        Me.hp_load_p_org.AutoSize = True
        Me.hp_load_p_org.Checked = True
        Me.hp_load_p_org.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_load_p_org.Location = New System.Drawing.Point(26, 184)
        Me.hp_load_p_org.Name = "hp_load_p_org"
        Me.hp_load_p_org.Size = New System.Drawing.Size(424, 26)
        Me.hp_load_p_org.TabIndex = 2
        Me.hp_load_p_org.TabStop = True
        Me.hp_load_p_org.Text = "Das Angebot soll im Originalstatus bleiben."
        Me.hp_load_p_org.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(46, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(564, 84)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(46, 217)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(564, 131)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hp_load_b_laden
        '
        Me.hp_load_b_laden.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_load_b_laden.Location = New System.Drawing.Point(410, 372)
        Me.hp_load_b_laden.Name = "hp_load_b_laden"
        Me.hp_load_b_laden.Size = New System.Drawing.Size(200, 34)
        Me.hp_load_b_laden.TabIndex = 122
        Me.hp_load_b_laden.Text = "Angebot laden"
        Me.hp_load_b_laden.UseVisualStyleBackColor = True
        '
        'hp_load_b_weg
        '
        Me.hp_load_b_weg.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_load_b_weg.Location = New System.Drawing.Point(12, 372)
        Me.hp_load_b_weg.Name = "hp_load_b_weg"
        Me.hp_load_b_weg.Size = New System.Drawing.Size(200, 34)
        Me.hp_load_b_weg.TabIndex = 123
        Me.hp_load_b_weg.Text = "Abbruch"
        Me.hp_load_b_weg.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(0, 357)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(630, 3)
        Me.Label9.TabIndex = 230
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(-3, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(630, 2)
        Me.Label4.TabIndex = 231
        '
        'hp_load
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(628, 428)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.hp_load_b_weg)
        Me.Controls.Add(Me.hp_load_b_laden)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.hp_load_p_org)
        Me.Controls.Add(Me.hp_load_p_aendern)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "hp_load"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents hp_load_p_aendern As System.Windows.Forms.RadioButton
    Friend WithEvents hp_load_p_org As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents hp_load_b_laden As System.Windows.Forms.Button
    Friend WithEvents hp_load_b_weg As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
