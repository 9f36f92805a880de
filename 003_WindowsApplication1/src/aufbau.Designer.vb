<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aufbau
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
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gg = New System.Windows.Forms.DataGridView()
        Me.aufbau_a = New System.Windows.Forms.TextBox()
        Me.Artikel_nr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.l_100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.l_50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.l_25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.gg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gg
        '
        Me.gg.AllowUserToAddRows = False
        Me.gg.AllowUserToDeleteRows = False
        Me.gg.AllowUserToResizeColumns = False
        Me.gg.AllowUserToResizeRows = False
        Me.gg.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gg.BackgroundColor = System.Drawing.Color.White
        Me.gg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gg.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.gg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Artikel_nr, Me.l_100, Me.l_50, Me.l_25})
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gg.DefaultCellStyle = DataGridViewCellStyle32
        Me.gg.Location = New System.Drawing.Point(12, 8)
        Me.gg.MultiSelect = False
        Me.gg.Name = "gg"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gg.RowHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.gg.RowHeadersVisible = False
        Me.gg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gg.Size = New System.Drawing.Size(441, 154)
        Me.gg.TabIndex = 36
        '
        'aufbau_a
        '
        Me.aufbau_a.Location = New System.Drawing.Point(12, 168)
        Me.aufbau_a.Name = "aufbau_a"
        Me.aufbau_a.Size = New System.Drawing.Size(441, 20)
        Me.aufbau_a.TabIndex = 37
        '
        'Artikel_nr
        '
        Me.Artikel_nr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Artikel_nr.DefaultCellStyle = DataGridViewCellStyle30
        Me.Artikel_nr.Frozen = True
        Me.Artikel_nr.HeaderText = "Position des Längenelementes"
        Me.Artikel_nr.Name = "Artikel_nr"
        Me.Artikel_nr.ReadOnly = True
        Me.Artikel_nr.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Artikel_nr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Artikel_nr.Width = 250
        '
        'l_100
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.l_100.DefaultCellStyle = DataGridViewCellStyle31
        Me.l_100.Frozen = True
        Me.l_100.HeaderText = "1000 mm Element"
        Me.l_100.Name = "l_100"
        Me.l_100.ReadOnly = True
        Me.l_100.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.l_100.Width = 60
        '
        'l_50
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.l_50.DefaultCellStyle = DataGridViewCellStyle33
        Me.l_50.HeaderText = "500 mm Element"
        Me.l_50.Name = "l_50"
        Me.l_50.ReadOnly = True
        Me.l_50.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.l_50.Width = 60
        '
        'l_25
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.l_25.DefaultCellStyle = DataGridViewCellStyle34
        Me.l_25.HeaderText = "250 mm Element"
        Me.l_25.Name = "l_25"
        Me.l_25.ReadOnly = True
        Me.l_25.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.l_25.Width = 60
        '
        'aufbau
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(459, 197)
        Me.Controls.Add(Me.aufbau_a)
        Me.Controls.Add(Me.gg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "aufbau"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Verteilung der Längenelemente"
        CType(Me.gg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gg As System.Windows.Forms.DataGridView
    Friend WithEvents aufbau_a As System.Windows.Forms.TextBox
    Friend WithEvents Artikel_nr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents l_100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents l_50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents l_25 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
