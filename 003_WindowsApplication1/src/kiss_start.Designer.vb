<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kiss_start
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(kiss_start))
        Me.start_pic = New System.Windows.Forms.PictureBox()
        CType(Me.start_pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'start_pic
        '
        Me.start_pic.Image = CType(resources.GetObject("start_pic.Image"), System.Drawing.Image)
        Me.start_pic.Location = New System.Drawing.Point(0, 0)
        Me.start_pic.Name = "start_pic"
        Me.start_pic.Size = New System.Drawing.Size(932, 688)
        Me.start_pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.start_pic.TabIndex = 0
        Me.start_pic.TabStop = False
        '
        'kiss_start
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 674)
        Me.ControlBox = False
        Me.Controls.Add(Me.start_pic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "kiss_start"
        Me.ShowIcon = False
        CType(Me.start_pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents start_pic As System.Windows.Forms.PictureBox
End Class
