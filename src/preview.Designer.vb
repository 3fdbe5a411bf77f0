<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class preview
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
        Me.box = New System.Windows.Forms.PictureBox()
        CType(Me.box, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'box
        '
        Me.box.BackColor = System.Drawing.Color.Black
        Me.box.Dock = System.Windows.Forms.DockStyle.Fill
        Me.box.Location = New System.Drawing.Point(0, 0)
        Me.box.Name = "box"
        Me.box.Size = New System.Drawing.Size(784, 562)
        Me.box.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.box.TabIndex = 0
        Me.box.TabStop = False
        '
        'preview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.box)
        Me.Name = "preview"
        Me.Text = "Full Preview"
        CType(Me.box, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents box As System.Windows.Forms.PictureBox
End Class
