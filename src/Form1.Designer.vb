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
        Me.Button1 = New System.Windows.Forms.Button
        Me.FileSelectionBox = New System.Windows.Forms.TextBox
        Me.TextBoxLabel = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.ButtonBrowse = New System.Windows.Forms.Button
        Me.UseScreenCheck = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SetBackgroundBtn = New System.Windows.Forms.ToolStripButton
        Me.RestoreBackgroundBtn = New System.Windows.Forms.ToolStripButton
        Me.PreviewBtn = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.SettingsBtn = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Button6 = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.SetBackground = New System.Windows.Forms.ToolStripButton
        Me.RestoreBtn = New System.Windows.Forms.ToolStripButton
        Me.PreviewLogonBtn = New System.Windows.Forms.ToolStripButton
        Me.CloseBtn = New System.Windows.Forms.ToolStripButton
        Me.AboutBtn = New System.Windows.Forms.ToolStripButton
        Me.SettingsButton = New System.Windows.Forms.ToolStripButton
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.Button1.Image = Global._7LogoNChangeR_INC.My.Resources.Resources.About
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(448, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(103, 45)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "About"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FileSelectionBox
        '
        Me.FileSelectionBox.Location = New System.Drawing.Point(31, 215)
        Me.FileSelectionBox.Name = "FileSelectionBox"
        Me.FileSelectionBox.Size = New System.Drawing.Size(429, 20)
        Me.FileSelectionBox.TabIndex = 3
        '
        'TextBoxLabel
        '
        Me.TextBoxLabel.AutoSize = True
        Me.TextBoxLabel.BackColor = System.Drawing.Color.Transparent
        Me.TextBoxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxLabel.Location = New System.Drawing.Point(177, 194)
        Me.TextBoxLabel.Name = "TextBoxLabel"
        Me.TextBoxLabel.Size = New System.Drawing.Size(72, 18)
        Me.TextBoxLabel.TabIndex = 4
        Me.TextBoxLabel.Text = "Directory:"
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(399, 65)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 45)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Close"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = Global._7LogoNChangeR_INC.My.Resources.Resources.ok
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(280, 70)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(102, 35)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "Apply"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button4.Location = New System.Drawing.Point(160, 19)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(115, 45)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "Restore Default"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(315, 19)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(95, 45)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "Test"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ButtonBrowse
        '
        Me.ButtonBrowse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.ButtonBrowse.ForeColor = System.Drawing.Color.Black
        Me.ButtonBrowse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonBrowse.Location = New System.Drawing.Point(1, 19)
        Me.ButtonBrowse.Name = "ButtonBrowse"
        Me.ButtonBrowse.Size = New System.Drawing.Size(127, 45)
        Me.ButtonBrowse.TabIndex = 9
        Me.ButtonBrowse.Text = "Set Background"
        Me.ButtonBrowse.UseVisualStyleBackColor = True
        '
        'UseScreenCheck
        '
        Me.UseScreenCheck.AutoSize = True
        Me.UseScreenCheck.BackColor = System.Drawing.Color.Transparent
        Me.UseScreenCheck.Checked = True
        Me.UseScreenCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UseScreenCheck.Location = New System.Drawing.Point(12, 195)
        Me.UseScreenCheck.Name = "UseScreenCheck"
        Me.UseScreenCheck.Size = New System.Drawing.Size(155, 17)
        Me.UseScreenCheck.TabIndex = 10
        Me.UseScreenCheck.Text = "Usar Imagen Personalizada"
        Me.UseScreenCheck.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(221, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 18)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Label2"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(0, 41)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(718, 432)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.WaitOnLoad = True
        '
        'SetBackgroundBtn
        '
        Me.SetBackgroundBtn.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetBackgroundBtn.Image = Global._7LogoNChangeR_INC.My.Resources.Resources.Open
        Me.SetBackgroundBtn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SetBackgroundBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SetBackgroundBtn.Name = "SetBackgroundBtn"
        Me.SetBackgroundBtn.Size = New System.Drawing.Size(159, 35)
        Me.SetBackgroundBtn.Text = "Set Background Image"
        '
        'RestoreBackgroundBtn
        '
        Me.RestoreBackgroundBtn.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RestoreBackgroundBtn.Image = Global._7LogoNChangeR_INC.My.Resources.Resources.Restore
        Me.RestoreBackgroundBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RestoreBackgroundBtn.Name = "RestoreBackgroundBtn"
        Me.RestoreBackgroundBtn.Size = New System.Drawing.Size(122, 35)
        Me.RestoreBackgroundBtn.Text = "Restore Default "
        '
        'PreviewBtn
        '
        Me.PreviewBtn.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreviewBtn.Image = Global._7LogoNChangeR_INC.My.Resources.Resources.preferences_desktop_wallpaper
        Me.PreviewBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PreviewBtn.Name = "PreviewBtn"
        Me.PreviewBtn.Size = New System.Drawing.Size(113, 35)
        Me.PreviewBtn.Text = "Preview Logon"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.Image = Global._7LogoNChangeR_INC.My.Resources.Resources.button_cancel
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(60, 35)
        Me.ToolStripButton1.Text = "Close"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton2.Image = Global._7LogoNChangeR_INC.My.Resources.Resources.About
        Me.ToolStripButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(63, 35)
        Me.ToolStripButton2.Text = "About"
        '
        'SettingsBtn
        '
        Me.SettingsBtn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.SettingsBtn.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsBtn.Image = Global._7LogoNChangeR_INC.My.Resources.Resources.cog_icon_2_48x48
        Me.SettingsBtn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SettingsBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SettingsBtn.Name = "SettingsBtn"
        Me.SettingsBtn.Size = New System.Drawing.Size(74, 35)
        Me.SettingsBtn.Text = "Settings"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonBrowse)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Location = New System.Drawing.Point(366, 633)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(94, 25)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(479, 633)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(195, 22)
        Me.RichTextBox1.TabIndex = 17
        Me.RichTextBox1.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(270, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Background Image Applied SuccesFully!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightBlue
        Me.Panel1.BackgroundImage = Global._7LogoNChangeR_INC.My.Resources.Resources.Fondo2
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(718, 44)
        Me.Panel1.TabIndex = 18
        Me.Panel1.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(285, 11)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(136, 21)
        Me.ProgressBar1.Step = 2
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 2
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(646, 11)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(55, 24)
        Me.Button6.TabIndex = 1
        Me.Button6.Text = "Close"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightBlue
        Me.Panel2.BackgroundImage = Global._7LogoNChangeR_INC.My.Resources.Resources.Fondo2
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.ProgressBar2)
        Me.Panel2.Controls.Add(Me.Button7)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Location = New System.Drawing.Point(0, 429)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(718, 44)
        Me.Panel2.TabIndex = 19
        Me.Panel2.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(296, 10)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(136, 21)
        Me.ProgressBar2.Step = 2
        Me.ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar2.TabIndex = 2
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(646, 11)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(55, 24)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "Close"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(281, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Background Image Restored SuccesFully"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetBackground, Me.RestoreBtn, Me.PreviewLogonBtn, Me.CloseBtn, Me.AboutBtn, Me.SettingsButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(718, 38)
        Me.ToolStrip1.TabIndex = 15
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'SetBackground
        '
        Me.SetBackground.Image = Global._7LogoNChangeR_INC.My.Resources.Resources.Open
        Me.SetBackground.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SetBackground.Name = "SetBackground"
        Me.SetBackground.Size = New System.Drawing.Size(146, 35)
        Me.SetBackground.Text = "Set Background Image"
        '
        'RestoreBtn
        '
        Me.RestoreBtn.Image = Global._7LogoNChangeR_INC.My.Resources.Resources.Restore
        Me.RestoreBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RestoreBtn.Name = "RestoreBtn"
        Me.RestoreBtn.Size = New System.Drawing.Size(107, 35)
        Me.RestoreBtn.Text = "Restore Default"
        '
        'PreviewLogonBtn
        '
        Me.PreviewLogonBtn.Image = Global._7LogoNChangeR_INC.My.Resources.Resources.preferences_desktop_wallpaper
        Me.PreviewLogonBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PreviewLogonBtn.Name = "PreviewLogonBtn"
        Me.PreviewLogonBtn.Size = New System.Drawing.Size(105, 35)
        Me.PreviewLogonBtn.Text = "Preview Logon"
        '
        'CloseBtn
        '
        Me.CloseBtn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CloseBtn.Image = Global._7LogoNChangeR_INC.My.Resources.Resources.button_cancel
        Me.CloseBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CloseBtn.Name = "CloseBtn"
        Me.CloseBtn.Size = New System.Drawing.Size(56, 35)
        Me.CloseBtn.Text = "Close"
        '
        'AboutBtn
        '
        Me.AboutBtn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.AboutBtn.Image = Global._7LogoNChangeR_INC.My.Resources.Resources.About
        Me.AboutBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AboutBtn.Name = "AboutBtn"
        Me.AboutBtn.Size = New System.Drawing.Size(60, 35)
        Me.AboutBtn.Text = "About"
        '
        'SettingsButton
        '
        Me.SettingsButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.SettingsButton.Image = Global._7LogoNChangeR_INC.My.Resources.Resources.cog_icon_2_48x48
        Me.SettingsButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SettingsButton.Name = "SettingsButton"
        Me.SettingsButton.Size = New System.Drawing.Size(69, 35)
        Me.SettingsButton.Text = "Settings"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.ErrorImage = Nothing
        Me.PictureBox2.InitialImage = Nothing
        Me.PictureBox2.Location = New System.Drawing.Point(285, 195)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(128, 120)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 22
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4, Me.MenuItem3, Me.MenuItem2, Me.MenuItem5, Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 4
        Me.MenuItem1.Text = "Extract Background Image..."
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = Global._7LogoNChangeR_INC.My.Resources.Resources.Fondo2
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Location = New System.Drawing.Point(1, 474)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(717, 46)
        Me.Panel3.TabIndex = 23
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "Preview Logon"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "Restore Default"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "Set Background Image"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 3
        Me.MenuItem5.Text = "-"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImage = Global._7LogoNChangeR_INC.My.Resources.Resources.Fondo2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(719, 514)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.UseScreenCheck)
        Me.Controls.Add(Me.TextBoxLabel)
        Me.Controls.Add(Me.FileSelectionBox)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "7LogoNChangeR.INC 5.0"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents FileSelectionBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLabel As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ButtonBrowse As System.Windows.Forms.Button
    Friend WithEvents UseScreenCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SetBackgroundBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents RestoreBackgroundBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents PreviewBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents SettingsBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents SetBackground As System.Windows.Forms.ToolStripButton
    Friend WithEvents RestoreBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents PreviewLogonBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents SettingsButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AboutBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents CloseBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem

End Class
