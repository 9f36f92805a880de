<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hp_db_suche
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
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gg_db = New System.Windows.Forms.DataGridView()
        Me.Artikel_nr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Beschreibung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hp_db_e_suche = New System.Windows.Forms.TextBox()
        Me.hp_db_such_p_art = New System.Windows.Forms.RadioButton()
        Me.hp_db_such_p_bez = New System.Windows.Forms.RadioButton()
        Me.hp_db_suche_a_suche = New System.Windows.Forms.Label()
        Me.hp_db_suche_a_OK = New System.Windows.Forms.Label()
        Me.hp_db_suche_b_ok = New System.Windows.Forms.Button()
        Me.hp_db_suche_b_weg = New System.Windows.Forms.Button()
        Me.hp_db_suche_a_anzahl = New System.Windows.Forms.Label()
        Me.hp_db_suche_e_anzahl = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.hp_db_suche_a_pos_nr = New System.Windows.Forms.TextBox()
        CType(Me.gg_db, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gg_db
        '
        Me.gg_db.AllowUserToAddRows = False
        Me.gg_db.AllowUserToDeleteRows = False
        Me.gg_db.AllowUserToResizeColumns = False
        Me.gg_db.AllowUserToResizeRows = False
        Me.gg_db.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gg_db.BackgroundColor = System.Drawing.Color.White
        Me.gg_db.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gg_db.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gg_db.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.gg_db.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gg_db.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Artikel_nr, Me.Beschreibung})
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gg_db.DefaultCellStyle = DataGridViewCellStyle28
        Me.gg_db.Location = New System.Drawing.Point(7, 133)
        Me.gg_db.MultiSelect = False
        Me.gg_db.Name = "gg_db"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gg_db.RowHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.gg_db.RowHeadersVisible = False
        Me.gg_db.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gg_db.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gg_db.Size = New System.Drawing.Size(620, 264)
        Me.gg_db.TabIndex = 39
        '
        'Artikel_nr
        '
        Me.Artikel_nr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Artikel_nr.DataPropertyName = "art_nr"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Artikel_nr.DefaultCellStyle = DataGridViewCellStyle32
        Me.Artikel_nr.Frozen = True
        Me.Artikel_nr.HeaderText = "Artikel Nr."
        Me.Artikel_nr.Name = "Artikel_nr"
        Me.Artikel_nr.ReadOnly = True
        Me.Artikel_nr.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Artikel_nr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Artikel_nr.Width = 170
        '
        'Beschreibung
        '
        Me.Beschreibung.DataPropertyName = "Bezeichnung_1"
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Beschreibung.DefaultCellStyle = DataGridViewCellStyle30
        Me.Beschreibung.Frozen = True
        Me.Beschreibung.HeaderText = "Beschreibung"
        Me.Beschreibung.Name = "Beschreibung"
        Me.Beschreibung.ReadOnly = True
        Me.Beschreibung.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Beschreibung.Width = 495
        '
        'hp_db_e_suche
        '
        Me.hp_db_e_suche.Location = New System.Drawing.Point(281, 42)
        Me.hp_db_e_suche.Name = "hp_db_e_suche"
        Me.hp_db_e_suche.Size = New System.Drawing.Size(341, 20)
        Me.hp_db_e_suche.TabIndex = 40
        '
        'hp_db_such_p_art
        '
        Me.hp_db_such_p_art.Checked = True
        Me.hp_db_such_p_art.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_db_such_p_art.Location = New System.Drawing.Point(7, 2)
        Me.hp_db_such_p_art.Name = "hp_db_such_p_art"
        Me.hp_db_such_p_art.Size = New System.Drawing.Size(229, 26)
        Me.hp_db_such_p_art.TabIndex = 41
        Me.hp_db_such_p_art.TabStop = True
        Me.hp_db_such_p_art.Text = "Suche nach Artikel - Nr."
        Me.hp_db_such_p_art.UseVisualStyleBackColor = True
        '
        'hp_db_such_p_bez
        '
        Me.hp_db_such_p_bez.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_db_such_p_bez.Location = New System.Drawing.Point(197, 2)
        Me.hp_db_such_p_bez.Name = "hp_db_such_p_bez"
        Me.hp_db_such_p_bez.Size = New System.Drawing.Size(207, 26)
        Me.hp_db_such_p_bez.TabIndex = 42
        Me.hp_db_such_p_bez.Text = "Suche nach Beschreibung"
        Me.hp_db_such_p_bez.UseVisualStyleBackColor = True
        '
        'hp_db_suche_a_suche
        '
        Me.hp_db_suche_a_suche.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.hp_db_suche_a_suche.Location = New System.Drawing.Point(9, 43)
        Me.hp_db_suche_a_suche.Name = "hp_db_suche_a_suche"
        Me.hp_db_suche_a_suche.Size = New System.Drawing.Size(266, 19)
        Me.hp_db_suche_a_suche.TabIndex = 43
        Me.hp_db_suche_a_suche.Text = "Bitte geben Sie den Suchbegriff ein : "
        Me.hp_db_suche_a_suche.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_db_suche_a_OK
        '
        Me.hp_db_suche_a_OK.AutoSize = True
        Me.hp_db_suche_a_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.hp_db_suche_a_OK.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hp_db_suche_a_OK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hp_db_suche_a_OK.Location = New System.Drawing.Point(131, 225)
        Me.hp_db_suche_a_OK.Name = "hp_db_suche_a_OK"
        Me.hp_db_suche_a_OK.Size = New System.Drawing.Size(374, 96)
        Me.hp_db_suche_a_OK.TabIndex = 44
        Me.hp_db_suche_a_OK.Text = "Das Bauteil wurde übernommen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bitte geben Sie we" & _
            "itere Bauteile ein, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "oder klicken Sie auf Abbrechen."
        '
        'hp_db_suche_b_ok
        '
        Me.hp_db_suche_b_ok.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.hp_db_suche_b_ok.Location = New System.Drawing.Point(451, 406)
        Me.hp_db_suche_b_ok.Name = "hp_db_suche_b_ok"
        Me.hp_db_suche_b_ok.Size = New System.Drawing.Size(176, 24)
        Me.hp_db_suche_b_ok.TabIndex = 45
        Me.hp_db_suche_b_ok.Text = "Bauteil übernehmen"
        Me.hp_db_suche_b_ok.UseVisualStyleBackColor = True
        '
        'hp_db_suche_b_weg
        '
        Me.hp_db_suche_b_weg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.hp_db_suche_b_weg.Location = New System.Drawing.Point(12, 406)
        Me.hp_db_suche_b_weg.Name = "hp_db_suche_b_weg"
        Me.hp_db_suche_b_weg.Size = New System.Drawing.Size(150, 24)
        Me.hp_db_suche_b_weg.TabIndex = 46
        Me.hp_db_suche_b_weg.Text = "Abbrechen"
        Me.hp_db_suche_b_weg.UseVisualStyleBackColor = True
        '
        'hp_db_suche_a_anzahl
        '
        Me.hp_db_suche_a_anzahl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.hp_db_suche_a_anzahl.Location = New System.Drawing.Point(9, 72)
        Me.hp_db_suche_a_anzahl.Name = "hp_db_suche_a_anzahl"
        Me.hp_db_suche_a_anzahl.Size = New System.Drawing.Size(266, 19)
        Me.hp_db_suche_a_anzahl.TabIndex = 48
        Me.hp_db_suche_a_anzahl.Text = "Bitte geben die Anzahl ein : "
        Me.hp_db_suche_a_anzahl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_db_suche_e_anzahl
        '
        Me.hp_db_suche_e_anzahl.Location = New System.Drawing.Point(281, 71)
        Me.hp_db_suche_e_anzahl.Name = "hp_db_suche_e_anzahl"
        Me.hp_db_suche_e_anzahl.Size = New System.Drawing.Size(57, 20)
        Me.hp_db_suche_e_anzahl.TabIndex = 47
        Me.hp_db_suche_e_anzahl.Text = "1"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(9, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(266, 19)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Bitte geben die Positions-Nr. ein : "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hp_db_suche_a_pos_nr
        '
        Me.hp_db_suche_a_pos_nr.Location = New System.Drawing.Point(281, 103)
        Me.hp_db_suche_a_pos_nr.Name = "hp_db_suche_a_pos_nr"
        Me.hp_db_suche_a_pos_nr.Size = New System.Drawing.Size(100, 20)
        Me.hp_db_suche_a_pos_nr.TabIndex = 49
        Me.hp_db_suche_a_pos_nr.Text = "1"
        '
        'hp_db_suche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 442)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.hp_db_suche_a_pos_nr)
        Me.Controls.Add(Me.hp_db_suche_a_anzahl)
        Me.Controls.Add(Me.hp_db_suche_e_anzahl)
        Me.Controls.Add(Me.hp_db_suche_b_weg)
        Me.Controls.Add(Me.hp_db_suche_b_ok)
        Me.Controls.Add(Me.hp_db_suche_a_OK)
        Me.Controls.Add(Me.hp_db_suche_a_suche)
        Me.Controls.Add(Me.hp_db_such_p_bez)
        Me.Controls.Add(Me.hp_db_such_p_art)
        Me.Controls.Add(Me.hp_db_e_suche)
        Me.Controls.Add(Me.gg_db)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "hp_db_suche"
        Me.Text = "hp_db_suche"
        CType(Me.gg_db, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gg_db As System.Windows.Forms.DataGridView
    Friend WithEvents hp_db_e_suche As System.Windows.Forms.TextBox
    Friend WithEvents hp_db_such_p_art As System.Windows.Forms.RadioButton
    Friend WithEvents hp_db_such_p_bez As System.Windows.Forms.RadioButton
    Friend WithEvents hp_db_suche_a_suche As System.Windows.Forms.Label
    Friend WithEvents hp_db_suche_a_OK As System.Windows.Forms.Label
    Friend WithEvents hp_db_suche_b_ok As System.Windows.Forms.Button
    Friend WithEvents hp_db_suche_b_weg As System.Windows.Forms.Button
    Friend WithEvents hp_db_suche_a_anzahl As System.Windows.Forms.Label
    Friend WithEvents hp_db_suche_e_anzahl As System.Windows.Forms.TextBox
    Friend WithEvents Artikel_nr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Beschreibung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents hp_db_suche_a_pos_nr As System.Windows.Forms.TextBox
End Class
