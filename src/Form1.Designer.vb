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
        Me.btnstart = New System.Windows.Forms.Button()
        Me.txtHS1Value = New System.Windows.Forms.TextBox()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffectsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfileEditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfileEditorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfileEditorHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MovieMaker26ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WM9CodecsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FAQToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoHelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FAQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MovieMaker26ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.HScrollBar4 = New System.Windows.Forms.HScrollBar()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.HScrollBar6 = New System.Windows.Forms.HScrollBar()
        Me.HScrollBar5 = New System.Windows.Forms.HScrollBar()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.cboFilter = New System.Windows.Forms.ComboBox()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.WM9CodecsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AxVideoEdit1 = New AxVIDEOEDITLib.AxVideoEdit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.AxVideoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnstart
        '
        Me.btnstart.BackColor = System.Drawing.SystemColors.Control
        Me.btnstart.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnstart.Location = New System.Drawing.Point(132, 183)
        Me.btnstart.Name = "btnstart"
        Me.btnstart.Size = New System.Drawing.Size(93, 48)
        Me.btnstart.TabIndex = 81
        Me.btnstart.Text = "Apply Change"
        Me.btnstart.UseVisualStyleBackColor = False
        '
        'txtHS1Value
        '
        Me.txtHS1Value.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtHS1Value.Location = New System.Drawing.Point(293, 49)
        Me.txtHS1Value.MaxLength = 3
        Me.txtHS1Value.Name = "txtHS1Value"
        Me.txtHS1Value.Size = New System.Drawing.Size(32, 20)
        Me.txtHS1Value.TabIndex = 120
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem1, Me.SavToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem1
        '
        Me.OpenToolStripMenuItem1.Name = "OpenToolStripMenuItem1"
        Me.OpenToolStripMenuItem1.Size = New System.Drawing.Size(103, 22)
        Me.OpenToolStripMenuItem1.Text = "Open"
        '
        'SavToolStripMenuItem
        '
        Me.SavToolStripMenuItem.Name = "SavToolStripMenuItem"
        Me.SavToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.SavToolStripMenuItem.Text = "Save"
        '
        'EffectsToolStripMenuItem
        '
        Me.EffectsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem})
        Me.EffectsToolStripMenuItem.Name = "EffectsToolStripMenuItem"
        Me.EffectsToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.EffectsToolStripMenuItem.Text = "Effects"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'ProfileEditorToolStripMenuItem
        '
        Me.ProfileEditorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProfileEditorToolStripMenuItem1, Me.ProfileEditorHelpToolStripMenuItem})
        Me.ProfileEditorToolStripMenuItem.Name = "ProfileEditorToolStripMenuItem"
        Me.ProfileEditorToolStripMenuItem.Size = New System.Drawing.Size(87, 20)
        Me.ProfileEditorToolStripMenuItem.Text = "Profile Editor"
        '
        'ProfileEditorToolStripMenuItem1
        '
        Me.ProfileEditorToolStripMenuItem1.Name = "ProfileEditorToolStripMenuItem1"
        Me.ProfileEditorToolStripMenuItem1.Size = New System.Drawing.Size(170, 22)
        Me.ProfileEditorToolStripMenuItem1.Text = "Profile Editor"
        '
        'ProfileEditorHelpToolStripMenuItem
        '
        Me.ProfileEditorHelpToolStripMenuItem.Name = "ProfileEditorHelpToolStripMenuItem"
        Me.ProfileEditorHelpToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ProfileEditorHelpToolStripMenuItem.Text = "Profile Editor Help"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MovieMaker26ToolStripMenuItem1, Me.WM9CodecsToolStripMenuItem1, Me.FAQToolStripMenuItem1, Me.VideoHelpToolStripMenuItem1})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'MovieMaker26ToolStripMenuItem1
        '
        Me.MovieMaker26ToolStripMenuItem1.Name = "MovieMaker26ToolStripMenuItem1"
        Me.MovieMaker26ToolStripMenuItem1.Size = New System.Drawing.Size(155, 22)
        Me.MovieMaker26ToolStripMenuItem1.Text = "MovieMaker 26"
        '
        'WM9CodecsToolStripMenuItem1
        '
        Me.WM9CodecsToolStripMenuItem1.Name = "WM9CodecsToolStripMenuItem1"
        Me.WM9CodecsToolStripMenuItem1.Size = New System.Drawing.Size(155, 22)
        Me.WM9CodecsToolStripMenuItem1.Text = "WM9 Codecs"
        '
        'FAQToolStripMenuItem1
        '
        Me.FAQToolStripMenuItem1.Name = "FAQToolStripMenuItem1"
        Me.FAQToolStripMenuItem1.Size = New System.Drawing.Size(155, 22)
        Me.FAQToolStripMenuItem1.Text = "FAQ"
        '
        'VideoHelpToolStripMenuItem1
        '
        Me.VideoHelpToolStripMenuItem1.Name = "VideoHelpToolStripMenuItem1"
        Me.VideoHelpToolStripMenuItem1.Size = New System.Drawing.Size(155, 22)
        Me.VideoHelpToolStripMenuItem1.Text = "Video Help"
        '
        'VideoHelpToolStripMenuItem
        '
        Me.VideoHelpToolStripMenuItem.Name = "VideoHelpToolStripMenuItem"
        Me.VideoHelpToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.VideoHelpToolStripMenuItem.Text = "Video Help"
        '
        'FAQToolStripMenuItem
        '
        Me.FAQToolStripMenuItem.Name = "FAQToolStripMenuItem"
        Me.FAQToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.FAQToolStripMenuItem.Text = "FAQ"
        '
        'MovieMaker26ToolStripMenuItem
        '
        Me.MovieMaker26ToolStripMenuItem.Name = "MovieMaker26ToolStripMenuItem"
        Me.MovieMaker26ToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.MovieMaker26ToolStripMenuItem.Text = "Movie Maker 2.6"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'LicenseToolStripMenuItem
        '
        Me.LicenseToolStripMenuItem.Name = "LicenseToolStripMenuItem"
        Me.LicenseToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.LicenseToolStripMenuItem.Text = "License"
        '
        'BuyToolStripMenuItem
        '
        Me.BuyToolStripMenuItem.Name = "BuyToolStripMenuItem"
        Me.BuyToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.BuyToolStripMenuItem.Text = "Buy"
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.RegisterToolStripMenuItem.Text = "Register"
        '
        'OpenFileDialog1
        '
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.TextBox5.Location = New System.Drawing.Point(293, 107)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(32, 20)
        Me.TextBox5.TabIndex = 135
        '
        'HScrollBar4
        '
        Me.HScrollBar4.Location = New System.Drawing.Point(65, 79)
        Me.HScrollBar4.Maximum = 109
        Me.HScrollBar4.Name = "HScrollBar4"
        Me.HScrollBar4.Size = New System.Drawing.Size(219, 17)
        Me.HScrollBar4.TabIndex = 130
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.TextBox4.Location = New System.Drawing.Point(293, 77)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(32, 20)
        Me.TextBox4.TabIndex = 131
        '
        'HScrollBar6
        '
        Me.HScrollBar6.Location = New System.Drawing.Point(65, 137)
        Me.HScrollBar6.Maximum = 109
        Me.HScrollBar6.Name = "HScrollBar6"
        Me.HScrollBar6.Size = New System.Drawing.Size(219, 17)
        Me.HScrollBar6.TabIndex = 132
        '
        'HScrollBar5
        '
        Me.HScrollBar5.Location = New System.Drawing.Point(65, 109)
        Me.HScrollBar5.Maximum = 109
        Me.HScrollBar5.Name = "HScrollBar5"
        Me.HScrollBar5.Size = New System.Drawing.Size(219, 17)
        Me.HScrollBar5.TabIndex = 133
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.TextBox6.Location = New System.Drawing.Point(293, 135)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(32, 20)
        Me.TextBox6.TabIndex = 134
        '
        'cboFilter
        '
        Me.cboFilter.BackColor = System.Drawing.Color.White
        Me.cboFilter.DropDownHeight = 400
        Me.cboFilter.FormattingEnabled = True
        Me.cboFilter.IntegralHeight = False
        Me.cboFilter.Items.AddRange(New Object() {"None ", "Accents ", "AngledStrokes ", "BasRelief ", "Mosaic ", "ChalkAndCharcoal ", "Charcoal ", "Chrome ", "ColoredPencil ", "Craquelure ", "Crosshatch ", "Cutout ", "DarkStrokes ", "DiffuseGlow ", "DryBrush ", "Emboss ", "FilmGrain ", "InkOutline ", "NotePaper ", "Fresco ", "GlowingEdges ", "Grain ", "HalftoneScreen ", "Patchwork ", "NeonGlow ", "PaintDaubs ", "PaletteKnife ", "Plaster ", "PlasticWrap ", "PosterEdges ", "Ripple ", "Reticulation ", "SmudgeStick ", "Sponge ", "SprayedStrokes ", "Stamp ", "Photocopy ", "Sumie ", "GraphicPen ", "TornEdges ", "Watercolor"})
        Me.cboFilter.Location = New System.Drawing.Point(65, 19)
        Me.cboFilter.MaxDropDownItems = 20
        Me.cboFilter.Name = "cboFilter"
        Me.cboFilter.Size = New System.Drawing.Size(219, 21)
        Me.cboFilter.TabIndex = 137
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Location = New System.Drawing.Point(65, 51)
        Me.HScrollBar1.Maximum = 264
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(220, 17)
        Me.HScrollBar1.TabIndex = 138
        Me.HScrollBar1.Value = 255
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 139
        Me.Label1.Text = "Colors:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 140
        Me.Label2.Text = "Setting 1:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 141
        Me.Label3.Text = "Setting 2:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 139)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 142
        Me.Label4.Text = "Setting 3:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Century", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(80, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(287, 28)
        Me.Label5.TabIndex = 144
        Me.Label5.Text = "Cartoon Effect Creator"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(30, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 146
        Me.Label6.Text = "Filter:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.HScrollBar4)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtHS1Value)
        Me.GroupBox1.Controls.Add(Me.btnstart)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.HScrollBar5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.HScrollBar6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboFilter)
        Me.GroupBox1.Controls.Add(Me.HScrollBar1)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 154)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(357, 264)
        Me.GroupBox1.TabIndex = 147
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Adjustments"
        '
        'SaveFileDialog1
        '
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(33, 115)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(298, 26)
        Me.Label7.TabIndex = 149
        Me.Label7.Text = "Important! If all you get is a grey effect, then install" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Movie Maker 2.6" & _
            " from the help menu."
        '
        'WM9CodecsToolStripMenuItem
        '
        Me.WM9CodecsToolStripMenuItem.Name = "WM9CodecsToolStripMenuItem"
        Me.WM9CodecsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.WM9CodecsToolStripMenuItem.Text = "WM9 Codecs"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Artist
        Me.PictureBox1.Location = New System.Drawing.Point(12, 37)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(62, 62)
        Me.PictureBox1.TabIndex = 151
        Me.PictureBox1.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EffectsToolStripMenuItem, Me.ProfileEditorToolStripMenuItem, Me.HelpToolStripMenuItem, Me.AboutToolStripMenuItem, Me.LicenseToolStripMenuItem, Me.RegisterToolStripMenuItem, Me.BuyToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1038, 24)
        Me.MenuStrip1.TabIndex = 152
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AxVideoEdit1
        '
        Me.AxVideoEdit1.Enabled = True
        Me.AxVideoEdit1.Location = New System.Drawing.Point(382, 37)
        Me.AxVideoEdit1.Name = "AxVideoEdit1"
        Me.AxVideoEdit1.OcxState = CType(resources.GetObject("AxVideoEdit1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxVideoEdit1.Size = New System.Drawing.Size(640, 480)
        Me.AxVideoEdit1.TabIndex = 153
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1038, 529)
        Me.Controls.Add(Me.AxVideoEdit1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cartoon Effect Creator"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.AxVideoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnstart As System.Windows.Forms.Button
    Friend WithEvents txtHS1Value As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents HScrollBar4 As System.Windows.Forms.HScrollBar
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents HScrollBar6 As System.Windows.Forms.HScrollBar
    Friend WithEvents HScrollBar5 As System.Windows.Forms.HScrollBar
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents cboFilter As System.Windows.Forms.ComboBox
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ProfileEditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfileEditorToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfileEditorHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FAQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SavToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EffectsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MovieMaker26ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents WM9CodecsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MovieMaker26ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WM9CodecsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FAQToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoHelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AxVideoEdit1 As AxVIDEOEDITLib.AxVideoEdit

End Class
