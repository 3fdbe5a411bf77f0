<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class save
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
        Me.lblFormat = New System.Windows.Forms.Label()
        Me.cFormat = New System.Windows.Forms.ComboBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblFormat
        '
        Me.lblFormat.AutoSize = True
        Me.lblFormat.Location = New System.Drawing.Point(12, 15)
        Me.lblFormat.Name = "lblFormat"
        Me.lblFormat.Size = New System.Drawing.Size(42, 13)
        Me.lblFormat.TabIndex = 0
        Me.lblFormat.Text = "Format:"
        '
        'cFormat
        '
        Me.cFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cFormat.FormattingEnabled = True
        Me.cFormat.Items.AddRange(New Object() {"PNG", "JPEG", "BMP"})
        Me.cFormat.Location = New System.Drawing.Point(60, 12)
        Me.cFormat.Name = "cFormat"
        Me.cFormat.Size = New System.Drawing.Size(90, 21)
        Me.cFormat.TabIndex = 1
        Me.cFormat.SelectedIndex = 0
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(160, 11)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(74, 23)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'save
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(246, 46)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.cFormat)
        Me.Controls.Add(Me.lblFormat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "save"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Save"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFormat As System.Windows.Forms.Label
    Friend WithEvents cFormat As System.Windows.Forms.ComboBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
End Class
