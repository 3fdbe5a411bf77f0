<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.panelTop = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.txtRight = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtLeft = New System.Windows.Forms.TextBox()
        Me.btnFull = New System.Windows.Forms.Button()
        Me.cMode = New System.Windows.Forms.ComboBox()
        Me.lblMode = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblRight = New System.Windows.Forms.Label()
        Me.lblLeft = New System.Windows.Forms.Label()
        Me.pdraw = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.toolFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolHelpMain = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolLang = New System.Windows.Forms.ToolStripMenuItem()
        Me.langEng = New System.Windows.Forms.ToolStripMenuItem()
        Me.langSwe = New System.Windows.Forms.ToolStripMenuItem()
        Me.langPol = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.SidebysideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TopbottomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolFull = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelTop.SuspendLayout()
        CType(Me.pdraw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelTop
        '
        Me.panelTop.Controls.Add(Me.Button4)
        Me.panelTop.Controls.Add(Me.txtRight)
        Me.panelTop.Controls.Add(Me.Button3)
        Me.panelTop.Controls.Add(Me.txtLeft)
        Me.panelTop.Controls.Add(Me.btnFull)
        Me.panelTop.Controls.Add(Me.cMode)
        Me.panelTop.Controls.Add(Me.lblMode)
        Me.panelTop.Controls.Add(Me.btnSave)
        Me.panelTop.Controls.Add(Me.lblRight)
        Me.panelTop.Controls.Add(Me.lblLeft)
        Me.panelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTop.Location = New System.Drawing.Point(0, 24)
        Me.panelTop.Name = "panelTop"
        Me.panelTop.Size = New System.Drawing.Size(823, 76)
        Me.panelTop.TabIndex = 0
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(248, 36)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(29, 23)
        Me.Button4.TabIndex = 11
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'txtRight
        '
        Me.txtRight.Location = New System.Drawing.Point(74, 38)
        Me.txtRight.Name = "txtRight"
        Me.txtRight.Size = New System.Drawing.Size(168, 20)
        Me.txtRight.TabIndex = 10
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(248, 10)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(29, 23)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txtLeft
        '
        Me.txtLeft.Location = New System.Drawing.Point(75, 12)
        Me.txtLeft.Name = "txtLeft"
        Me.txtLeft.Size = New System.Drawing.Size(167, 20)
        Me.txtLeft.TabIndex = 8
        '
        'btnFull
        '
        Me.btnFull.Location = New System.Drawing.Point(288, 36)
        Me.btnFull.Name = "btnFull"
        Me.btnFull.Size = New System.Drawing.Size(81, 23)
        Me.btnFull.TabIndex = 7
        Me.btnFull.Text = "Full Preview"
        Me.btnFull.UseVisualStyleBackColor = True
        '
        'cMode
        '
        Me.cMode.FormattingEnabled = True
        Me.cMode.Items.AddRange(New Object() {"Side-by-side", "Top-bottom"})
        Me.cMode.Location = New System.Drawing.Point(328, 12)
        Me.cMode.Name = "cMode"
        Me.cMode.Size = New System.Drawing.Size(121, 21)
        Me.cMode.TabIndex = 6
        Me.cMode.Text = "Side-by-side"
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Location = New System.Drawing.Point(285, 15)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(37, 13)
        Me.lblMode.TabIndex = 5
        Me.lblMode.Text = "Mode:"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(375, 36)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(74, 23)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblRight
        '
        Me.lblRight.AutoSize = True
        Me.lblRight.Location = New System.Drawing.Point(12, 41)
        Me.lblRight.Name = "lblRight"
        Me.lblRight.Size = New System.Drawing.Size(56, 13)
        Me.lblRight.TabIndex = 1
        Me.lblRight.Text = "Right Eye:"
        '
        'lblLeft
        '
        Me.lblLeft.AutoSize = True
        Me.lblLeft.Location = New System.Drawing.Point(20, 15)
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.Size = New System.Drawing.Size(49, 13)
        Me.lblLeft.TabIndex = 0
        Me.lblLeft.Text = "Left Eye:"
        '
        'pdraw
        '
        Me.pdraw.BackColor = System.Drawing.Color.Black
        Me.pdraw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pdraw.Location = New System.Drawing.Point(0, 100)
        Me.pdraw.Name = "pdraw"
        Me.pdraw.Size = New System.Drawing.Size(823, 440)
        Me.pdraw.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pdraw.TabIndex = 5
        Me.pdraw.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolFile, Me.toolEdit, Me.toolHelpMain})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(823, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'toolFile
        '
        Me.toolFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolNew, Me.toolSave, Me.toolExit})
        Me.toolFile.Name = "toolFile"
        Me.toolFile.Size = New System.Drawing.Size(37, 20)
        Me.toolFile.Text = "File"
        '
        'toolNew
        '
        Me.toolNew.Image = CType(resources.GetObject("toolNew.Image"), System.Drawing.Image)
        Me.toolNew.Name = "toolNew"
        Me.toolNew.Size = New System.Drawing.Size(152, 22)
        Me.toolNew.Text = "New"
        '
        'toolSave
        '
        Me.toolSave.Image = CType(resources.GetObject("toolSave.Image"), System.Drawing.Image)
        Me.toolSave.Name = "toolSave"
        Me.toolSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.toolSave.Size = New System.Drawing.Size(152, 22)
        Me.toolSave.Text = "Save"
        '
        'toolExit
        '
        Me.toolExit.Image = CType(resources.GetObject("toolExit.Image"), System.Drawing.Image)
        Me.toolExit.Name = "toolExit"
        Me.toolExit.Size = New System.Drawing.Size(152, 22)
        Me.toolExit.Text = "Exit"
        '
        'toolEdit
        '
        Me.toolEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolMode, Me.toolFull})
        Me.toolEdit.Name = "toolEdit"
        Me.toolEdit.Size = New System.Drawing.Size(39, 20)
        Me.toolEdit.Text = "Edit"
        '
        'toolHelpMain
        '
        Me.toolHelpMain.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolLang, Me.toolHelp, Me.toolAbout})
        Me.toolHelpMain.Name = "toolHelpMain"
        Me.toolHelpMain.Size = New System.Drawing.Size(44, 20)
        Me.toolHelpMain.Text = "Help"
        '
        'toolLang
        '
        Me.toolLang.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.langEng, Me.langSwe, Me.langPol})
        Me.toolLang.Image = CType(resources.GetObject("toolLang.Image"), System.Drawing.Image)
        Me.toolLang.Name = "toolLang"
        Me.toolLang.Size = New System.Drawing.Size(152, 22)
        Me.toolLang.Text = "Language"
        '
        'langEng
        '
        Me.langEng.Checked = True
        Me.langEng.CheckOnClick = True
        Me.langEng.CheckState = System.Windows.Forms.CheckState.Checked
        Me.langEng.Name = "langEng"
        Me.langEng.Size = New System.Drawing.Size(152, 22)
        Me.langEng.Text = "English"
        '
        'langSwe
        '
        Me.langSwe.CheckOnClick = True
        Me.langSwe.Name = "langSwe"
        Me.langSwe.Size = New System.Drawing.Size(152, 22)
        Me.langSwe.Text = "Swedish"
        Me.langSwe.Visible = False
        '
        'langPol
        '
        Me.langPol.CheckOnClick = True
        Me.langPol.Name = "langPol"
        Me.langPol.Size = New System.Drawing.Size(152, 22)
        Me.langPol.Text = "Polish"
        '
        'toolHelp
        '
        Me.toolHelp.Image = CType(resources.GetObject("toolHelp.Image"), System.Drawing.Image)
        Me.toolHelp.Name = "toolHelp"
        Me.toolHelp.Size = New System.Drawing.Size(152, 22)
        Me.toolHelp.Text = "Help"
        '
        'toolAbout
        '
        Me.toolAbout.Image = CType(resources.GetObject("toolAbout.Image"), System.Drawing.Image)
        Me.toolAbout.Name = "toolAbout"
        Me.toolAbout.Size = New System.Drawing.Size(152, 22)
        Me.toolAbout.Text = "About"
        '
        'toolMode
        '
        Me.toolMode.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SidebysideToolStripMenuItem, Me.TopbottomToolStripMenuItem})
        Me.toolMode.Name = "toolMode"
        Me.toolMode.Size = New System.Drawing.Size(162, 22)
        Me.toolMode.Text = "Mode"
        '
        'SidebysideToolStripMenuItem
        '
        Me.SidebysideToolStripMenuItem.Name = "SidebysideToolStripMenuItem"
        Me.SidebysideToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SidebysideToolStripMenuItem.Text = "Side-by-side"
        '
        'TopbottomToolStripMenuItem
        '
        Me.TopbottomToolStripMenuItem.Name = "TopbottomToolStripMenuItem"
        Me.TopbottomToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.TopbottomToolStripMenuItem.Text = "Top-bottom"
        '
        'toolFull
        '
        Me.toolFull.Image = CType(resources.GetObject("toolFull.Image"), System.Drawing.Image)
        Me.toolFull.Name = "toolFull"
        Me.toolFull.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.toolFull.Size = New System.Drawing.Size(162, 22)
        Me.toolFull.Text = "Full Preview"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 540)
        Me.Controls.Add(Me.pdraw)
        Me.Controls.Add(Me.panelTop)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "3D Merge"
        Me.panelTop.ResumeLayout(False)
        Me.panelTop.PerformLayout()
        CType(Me.pdraw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents panelTop As System.Windows.Forms.Panel
    Friend WithEvents lblRight As System.Windows.Forms.Label
    Friend WithEvents lblLeft As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents pdraw As System.Windows.Forms.PictureBox
    Friend WithEvents btnFull As System.Windows.Forms.Button
    Friend WithEvents cMode As System.Windows.Forms.ComboBox
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents txtLeft As System.Windows.Forms.TextBox
    Friend WithEvents txtRight As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents toolFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolHelpMain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolLang As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents langEng As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents langSwe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents langPol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SidebysideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TopbottomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolFull As System.Windows.Forms.ToolStripMenuItem

End Class
