Partial Public Class MainForm
   Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

   <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
      Me.ButtonExit = New System.Windows.Forms.Button
      Me.ContextMenuRight = New System.Windows.Forms.ContextMenu
      Me.MenuItemLS = New System.Windows.Forms.MenuItem
      Me.ButtonOpen = New System.Windows.Forms.Button
      Me.GroupBox1 = New System.Windows.Forms.GroupBox
      Me.Label1 = New System.Windows.Forms.Label
      Me.PictureBox13 = New System.Windows.Forms.PictureBox
      Me.PictureBox12 = New System.Windows.Forms.PictureBox
      Me.PictureBox11 = New System.Windows.Forms.PictureBox
      Me.PictureBox10 = New System.Windows.Forms.PictureBox
      Me.PictureBox9 = New System.Windows.Forms.PictureBox
      Me.PictureBox8 = New System.Windows.Forms.PictureBox
      Me.PictureBox7 = New System.Windows.Forms.PictureBox
      Me.PictureBox6 = New System.Windows.Forms.PictureBox
      Me.PictureBox5 = New System.Windows.Forms.PictureBox
      Me.PictureBox4 = New System.Windows.Forms.PictureBox
      Me.PictureBox3 = New System.Windows.Forms.PictureBox
      Me.PictureBox2 = New System.Windows.Forms.PictureBox
      Me.PictureBox1 = New System.Windows.Forms.PictureBox
      Me.TrackBarFilter = New System.Windows.Forms.TrackBar
      Me.LabelResize = New System.Windows.Forms.Label
      Me.LabelFilter = New System.Windows.Forms.Label
      Me.LabelSharp = New System.Windows.Forms.Label
      Me.LabelSkin = New System.Windows.Forms.Label
      Me.LabelBlurLevel = New System.Windows.Forms.Label
      Me.TrackBarSharp = New System.Windows.Forms.TrackBar
      Me.TrackBarBlurLevel = New System.Windows.Forms.TrackBar
      Me.CheckBoxKeepPore = New System.Windows.Forms.CheckBox
      Me.CheckBoxCleanHighLight = New System.Windows.Forms.CheckBox
      Me.TrackBarSkinLevel = New System.Windows.Forms.TrackBar
      Me.CheckBoxCleanPoint = New System.Windows.Forms.CheckBox
      Me.LabelWhiteBalance = New System.Windows.Forms.Label
      Me.TrackBarWhiteBalance = New System.Windows.Forms.TrackBar
      Me.ComboBoxResize = New System.Windows.Forms.ComboBox
      Me.ButtonApply = New System.Windows.Forms.Button
      Me.ButtonView = New System.Windows.Forms.Button
      Me.ButtonAbout = New System.Windows.Forms.Button
      Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
      Me.ProgressBarView = New System.Windows.Forms.ProgressBar
      Me.ButtonSave = New System.Windows.Forms.Button
      Me.LabelProcess = New System.Windows.Forms.Label
      Me.PictureBoxThumbnail = New System.Windows.Forms.PictureBox
      Me.ButtonRotateL = New System.Windows.Forms.Button
      Me.ButtonRotateR = New System.Windows.Forms.Button
      Me.PictureBoxAD = New System.Windows.Forms.PictureBox
      Me.Panel1 = New System.Windows.Forms.Panel
      Me.PictureBoxMain = New System.Windows.Forms.PictureBox
      Me.ButtonZoomIn = New System.Windows.Forms.Button
      Me.ButtonZoomOut = New System.Windows.Forms.Button
      Me.LabelZoom = New System.Windows.Forms.Label
      Me.PictureBoxLogo = New System.Windows.Forms.PictureBox
      Me.Label2 = New System.Windows.Forms.Label
      Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
      Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
      Me.GroupBox1.SuspendLayout()
      CType(Me.TrackBarFilter, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TrackBarSharp, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TrackBarBlurLevel, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TrackBarSkinLevel, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TrackBarWhiteBalance, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.Panel1.SuspendLayout()
      Me.SuspendLayout()
      '
      'ButtonExit
      '
      Me.ButtonExit.AccessibleDescription = resources.GetString("ButtonExit.AccessibleDescription")
      Me.ButtonExit.AccessibleName = resources.GetString("ButtonExit.AccessibleName")
      Me.ButtonExit.Anchor = CType(resources.GetObject("ButtonExit.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.ButtonExit.BackColor = System.Drawing.Color.FromArgb(CType(51, Byte), CType(77, Byte), CType(77, Byte))
      Me.ButtonExit.BackgroundImage = CType(resources.GetObject("ButtonExit.BackgroundImage"), System.Drawing.Image)
      Me.ButtonExit.ContextMenu = Me.ContextMenuRight
      Me.ButtonExit.Dock = CType(resources.GetObject("ButtonExit.Dock"), System.Windows.Forms.DockStyle)
      Me.ButtonExit.Enabled = CType(resources.GetObject("ButtonExit.Enabled"), Boolean)
      Me.ButtonExit.FlatStyle = CType(resources.GetObject("ButtonExit.FlatStyle"), System.Windows.Forms.FlatStyle)
      Me.ButtonExit.Font = CType(resources.GetObject("ButtonExit.Font"), System.Drawing.Font)
      Me.ButtonExit.ForeColor = System.Drawing.Color.WhiteSmoke
      Me.ButtonExit.Image = CType(resources.GetObject("ButtonExit.Image"), System.Drawing.Image)
      Me.ButtonExit.ImageAlign = CType(resources.GetObject("ButtonExit.ImageAlign"), System.Drawing.ContentAlignment)
      Me.ButtonExit.ImageIndex = CType(resources.GetObject("ButtonExit.ImageIndex"), Integer)
      Me.ButtonExit.ImeMode = CType(resources.GetObject("ButtonExit.ImeMode"), System.Windows.Forms.ImeMode)
      Me.ButtonExit.Location = CType(resources.GetObject("ButtonExit.Location"), System.Drawing.Point)
      Me.ButtonExit.Name = "ButtonExit"
      Me.ButtonExit.RightToLeft = CType(resources.GetObject("ButtonExit.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.ButtonExit.Size = CType(resources.GetObject("ButtonExit.Size"), System.Drawing.Size)
      Me.ButtonExit.TabIndex = CType(resources.GetObject("ButtonExit.TabIndex"), Integer)
      Me.ButtonExit.Text = resources.GetString("ButtonExit.Text")
      Me.ButtonExit.TextAlign = CType(resources.GetObject("ButtonExit.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.ButtonExit, resources.GetString("ButtonExit.ToolTip"))
      Me.ButtonExit.Visible = CType(resources.GetObject("ButtonExit.Visible"), Boolean)
      '
      'ContextMenuRight
      '
      Me.ContextMenuRight.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemLS})
      Me.ContextMenuRight.RightToLeft = CType(resources.GetObject("ContextMenuRight.RightToLeft"), System.Windows.Forms.RightToLeft)
      '
      'MenuItemLS
      '
      Me.MenuItemLS.Enabled = CType(resources.GetObject("MenuItemLS.Enabled"), Boolean)
      Me.MenuItemLS.Index = 0
      Me.MenuItemLS.Shortcut = CType(resources.GetObject("MenuItemLS.Shortcut"), System.Windows.Forms.Shortcut)
      Me.MenuItemLS.ShowShortcut = CType(resources.GetObject("MenuItemLS.ShowShortcut"), Boolean)
      Me.MenuItemLS.Text = resources.GetString("MenuItemLS.Text")
      Me.MenuItemLS.Visible = CType(resources.GetObject("MenuItemLS.Visible"), Boolean)
      '
      'ButtonOpen
      '
      Me.ButtonOpen.AccessibleDescription = resources.GetString("ButtonOpen.AccessibleDescription")
      Me.ButtonOpen.AccessibleName = resources.GetString("ButtonOpen.AccessibleName")
      Me.ButtonOpen.Anchor = CType(resources.GetObject("ButtonOpen.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.ButtonOpen.BackColor = System.Drawing.Color.FromArgb(CType(51, Byte), CType(77, Byte), CType(77, Byte))
      Me.ButtonOpen.BackgroundImage = CType(resources.GetObject("ButtonOpen.BackgroundImage"), System.Drawing.Image)
      Me.ButtonOpen.ContextMenu = Me.ContextMenuRight
      Me.ButtonOpen.Dock = CType(resources.GetObject("ButtonOpen.Dock"), System.Windows.Forms.DockStyle)
      Me.ButtonOpen.Enabled = CType(resources.GetObject("ButtonOpen.Enabled"), Boolean)
      Me.ButtonOpen.FlatStyle = CType(resources.GetObject("ButtonOpen.FlatStyle"), System.Windows.Forms.FlatStyle)
      Me.ButtonOpen.Font = CType(resources.GetObject("ButtonOpen.Font"), System.Drawing.Font)
      Me.ButtonOpen.ForeColor = System.Drawing.Color.WhiteSmoke
      Me.ButtonOpen.Image = CType(resources.GetObject("ButtonOpen.Image"), System.Drawing.Image)
      Me.ButtonOpen.ImageAlign = CType(resources.GetObject("ButtonOpen.ImageAlign"), System.Drawing.ContentAlignment)
      Me.ButtonOpen.ImageIndex = CType(resources.GetObject("ButtonOpen.ImageIndex"), Integer)
      Me.ButtonOpen.ImeMode = CType(resources.GetObject("ButtonOpen.ImeMode"), System.Windows.Forms.ImeMode)
      Me.ButtonOpen.Location = CType(resources.GetObject("ButtonOpen.Location"), System.Drawing.Point)
      Me.ButtonOpen.Name = "ButtonOpen"
      Me.ButtonOpen.RightToLeft = CType(resources.GetObject("ButtonOpen.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.ButtonOpen.Size = CType(resources.GetObject("ButtonOpen.Size"), System.Drawing.Size)
      Me.ButtonOpen.TabIndex = CType(resources.GetObject("ButtonOpen.TabIndex"), Integer)
      Me.ButtonOpen.Text = resources.GetString("ButtonOpen.Text")
      Me.ButtonOpen.TextAlign = CType(resources.GetObject("ButtonOpen.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.ButtonOpen, resources.GetString("ButtonOpen.ToolTip"))
      Me.ButtonOpen.Visible = CType(resources.GetObject("ButtonOpen.Visible"), Boolean)
      '
      'GroupBox1
      '
      Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
      Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
      Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(102, Byte), CType(153, Byte), CType(153, Byte))
      Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
      Me.GroupBox1.ContextMenu = Me.ContextMenuRight
      Me.GroupBox1.Controls.Add(Me.Label1)
      Me.GroupBox1.Controls.Add(Me.PictureBox13)
      Me.GroupBox1.Controls.Add(Me.PictureBox12)
      Me.GroupBox1.Controls.Add(Me.PictureBox11)
      Me.GroupBox1.Controls.Add(Me.PictureBox10)
      Me.GroupBox1.Controls.Add(Me.PictureBox9)
      Me.GroupBox1.Controls.Add(Me.PictureBox8)
      Me.GroupBox1.Controls.Add(Me.PictureBox7)
      Me.GroupBox1.Controls.Add(Me.PictureBox6)
      Me.GroupBox1.Controls.Add(Me.PictureBox5)
      Me.GroupBox1.Controls.Add(Me.PictureBox4)
      Me.GroupBox1.Controls.Add(Me.PictureBox3)
      Me.GroupBox1.Controls.Add(Me.PictureBox2)
      Me.GroupBox1.Controls.Add(Me.PictureBox1)
      Me.GroupBox1.Controls.Add(Me.TrackBarFilter)
      Me.GroupBox1.Controls.Add(Me.LabelResize)
      Me.GroupBox1.Controls.Add(Me.LabelFilter)
      Me.GroupBox1.Controls.Add(Me.LabelSharp)
      Me.GroupBox1.Controls.Add(Me.LabelSkin)
      Me.GroupBox1.Controls.Add(Me.LabelBlurLevel)
      Me.GroupBox1.Controls.Add(Me.TrackBarSharp)
      Me.GroupBox1.Controls.Add(Me.TrackBarBlurLevel)
      Me.GroupBox1.Controls.Add(Me.CheckBoxKeepPore)
      Me.GroupBox1.Controls.Add(Me.CheckBoxCleanHighLight)
      Me.GroupBox1.Controls.Add(Me.TrackBarSkinLevel)
      Me.GroupBox1.Controls.Add(Me.CheckBoxCleanPoint)
      Me.GroupBox1.Controls.Add(Me.LabelWhiteBalance)
      Me.GroupBox1.Controls.Add(Me.TrackBarWhiteBalance)
      Me.GroupBox1.Controls.Add(Me.ComboBoxResize)
      Me.GroupBox1.Controls.Add(Me.ButtonApply)
      Me.GroupBox1.Controls.Add(Me.ButtonView)
      Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
      Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
      Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
      Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
      Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
      Me.GroupBox1.Name = "GroupBox1"
      Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
      Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
      Me.GroupBox1.TabStop = False
      Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
      Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
      Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
      '
      'Label1
      '
      Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
      Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
      Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
      Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
      Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
      Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
      Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
      Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(64, Byte), CType(64, Byte))
      Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
      Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
      Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
      Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
      Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
      Me.Label1.Name = "Label1"
      Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
      Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
      Me.Label1.Text = resources.GetString("Label1.Text")
      Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
      Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
      '
      'PictureBox13
      '
      Me.PictureBox13.AccessibleDescription = resources.GetString("PictureBox13.AccessibleDescription")
      Me.PictureBox13.AccessibleName = resources.GetString("PictureBox13.AccessibleName")
      Me.PictureBox13.Anchor = CType(resources.GetObject("PictureBox13.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBox13.BackgroundImage = CType(resources.GetObject("PictureBox13.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox13.Dock = CType(resources.GetObject("PictureBox13.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBox13.Enabled = CType(resources.GetObject("PictureBox13.Enabled"), Boolean)
      Me.PictureBox13.Font = CType(resources.GetObject("PictureBox13.Font"), System.Drawing.Font)
      Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
      Me.PictureBox13.ImeMode = CType(resources.GetObject("PictureBox13.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBox13.Location = CType(resources.GetObject("PictureBox13.Location"), System.Drawing.Point)
      Me.PictureBox13.Name = "PictureBox13"
      Me.PictureBox13.RightToLeft = CType(resources.GetObject("PictureBox13.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBox13.Size = CType(resources.GetObject("PictureBox13.Size"), System.Drawing.Size)
      Me.PictureBox13.SizeMode = CType(resources.GetObject("PictureBox13.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBox13.TabIndex = CType(resources.GetObject("PictureBox13.TabIndex"), Integer)
      Me.PictureBox13.TabStop = False
      Me.PictureBox13.Text = resources.GetString("PictureBox13.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBox13, resources.GetString("PictureBox13.ToolTip"))
      Me.PictureBox13.Visible = CType(resources.GetObject("PictureBox13.Visible"), Boolean)
      '
      'PictureBox12
      '
      Me.PictureBox12.AccessibleDescription = resources.GetString("PictureBox12.AccessibleDescription")
      Me.PictureBox12.AccessibleName = resources.GetString("PictureBox12.AccessibleName")
      Me.PictureBox12.Anchor = CType(resources.GetObject("PictureBox12.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBox12.BackgroundImage = CType(resources.GetObject("PictureBox12.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox12.Dock = CType(resources.GetObject("PictureBox12.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBox12.Enabled = CType(resources.GetObject("PictureBox12.Enabled"), Boolean)
      Me.PictureBox12.Font = CType(resources.GetObject("PictureBox12.Font"), System.Drawing.Font)
      Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
      Me.PictureBox12.ImeMode = CType(resources.GetObject("PictureBox12.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBox12.Location = CType(resources.GetObject("PictureBox12.Location"), System.Drawing.Point)
      Me.PictureBox12.Name = "PictureBox12"
      Me.PictureBox12.RightToLeft = CType(resources.GetObject("PictureBox12.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBox12.Size = CType(resources.GetObject("PictureBox12.Size"), System.Drawing.Size)
      Me.PictureBox12.SizeMode = CType(resources.GetObject("PictureBox12.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBox12.TabIndex = CType(resources.GetObject("PictureBox12.TabIndex"), Integer)
      Me.PictureBox12.TabStop = False
      Me.PictureBox12.Text = resources.GetString("PictureBox12.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBox12, resources.GetString("PictureBox12.ToolTip"))
      Me.PictureBox12.Visible = CType(resources.GetObject("PictureBox12.Visible"), Boolean)
      '
      'PictureBox11
      '
      Me.PictureBox11.AccessibleDescription = resources.GetString("PictureBox11.AccessibleDescription")
      Me.PictureBox11.AccessibleName = resources.GetString("PictureBox11.AccessibleName")
      Me.PictureBox11.Anchor = CType(resources.GetObject("PictureBox11.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBox11.BackgroundImage = CType(resources.GetObject("PictureBox11.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox11.Dock = CType(resources.GetObject("PictureBox11.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBox11.Enabled = CType(resources.GetObject("PictureBox11.Enabled"), Boolean)
      Me.PictureBox11.Font = CType(resources.GetObject("PictureBox11.Font"), System.Drawing.Font)
      Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
      Me.PictureBox11.ImeMode = CType(resources.GetObject("PictureBox11.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBox11.Location = CType(resources.GetObject("PictureBox11.Location"), System.Drawing.Point)
      Me.PictureBox11.Name = "PictureBox11"
      Me.PictureBox11.RightToLeft = CType(resources.GetObject("PictureBox11.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBox11.Size = CType(resources.GetObject("PictureBox11.Size"), System.Drawing.Size)
      Me.PictureBox11.SizeMode = CType(resources.GetObject("PictureBox11.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBox11.TabIndex = CType(resources.GetObject("PictureBox11.TabIndex"), Integer)
      Me.PictureBox11.TabStop = False
      Me.PictureBox11.Tag = ""
      Me.PictureBox11.Text = resources.GetString("PictureBox11.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBox11, resources.GetString("PictureBox11.ToolTip"))
      Me.PictureBox11.Visible = CType(resources.GetObject("PictureBox11.Visible"), Boolean)
      '
      'PictureBox10
      '
      Me.PictureBox10.AccessibleDescription = resources.GetString("PictureBox10.AccessibleDescription")
      Me.PictureBox10.AccessibleName = resources.GetString("PictureBox10.AccessibleName")
      Me.PictureBox10.Anchor = CType(resources.GetObject("PictureBox10.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox10.Dock = CType(resources.GetObject("PictureBox10.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBox10.Enabled = CType(resources.GetObject("PictureBox10.Enabled"), Boolean)
      Me.PictureBox10.Font = CType(resources.GetObject("PictureBox10.Font"), System.Drawing.Font)
      Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
      Me.PictureBox10.ImeMode = CType(resources.GetObject("PictureBox10.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBox10.Location = CType(resources.GetObject("PictureBox10.Location"), System.Drawing.Point)
      Me.PictureBox10.Name = "PictureBox10"
      Me.PictureBox10.RightToLeft = CType(resources.GetObject("PictureBox10.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBox10.Size = CType(resources.GetObject("PictureBox10.Size"), System.Drawing.Size)
      Me.PictureBox10.SizeMode = CType(resources.GetObject("PictureBox10.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBox10.TabIndex = CType(resources.GetObject("PictureBox10.TabIndex"), Integer)
      Me.PictureBox10.TabStop = False
      Me.PictureBox10.Text = resources.GetString("PictureBox10.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBox10, resources.GetString("PictureBox10.ToolTip"))
      Me.PictureBox10.Visible = CType(resources.GetObject("PictureBox10.Visible"), Boolean)
      '
      'PictureBox9
      '
      Me.PictureBox9.AccessibleDescription = resources.GetString("PictureBox9.AccessibleDescription")
      Me.PictureBox9.AccessibleName = resources.GetString("PictureBox9.AccessibleName")
      Me.PictureBox9.Anchor = CType(resources.GetObject("PictureBox9.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox9.Dock = CType(resources.GetObject("PictureBox9.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBox9.Enabled = CType(resources.GetObject("PictureBox9.Enabled"), Boolean)
      Me.PictureBox9.Font = CType(resources.GetObject("PictureBox9.Font"), System.Drawing.Font)
      Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
      Me.PictureBox9.ImeMode = CType(resources.GetObject("PictureBox9.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBox9.Location = CType(resources.GetObject("PictureBox9.Location"), System.Drawing.Point)
      Me.PictureBox9.Name = "PictureBox9"
      Me.PictureBox9.RightToLeft = CType(resources.GetObject("PictureBox9.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBox9.Size = CType(resources.GetObject("PictureBox9.Size"), System.Drawing.Size)
      Me.PictureBox9.SizeMode = CType(resources.GetObject("PictureBox9.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBox9.TabIndex = CType(resources.GetObject("PictureBox9.TabIndex"), Integer)
      Me.PictureBox9.TabStop = False
      Me.PictureBox9.Text = resources.GetString("PictureBox9.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBox9, resources.GetString("PictureBox9.ToolTip"))
      Me.PictureBox9.Visible = CType(resources.GetObject("PictureBox9.Visible"), Boolean)
      '
      'PictureBox8
      '
      Me.PictureBox8.AccessibleDescription = resources.GetString("PictureBox8.AccessibleDescription")
      Me.PictureBox8.AccessibleName = resources.GetString("PictureBox8.AccessibleName")
      Me.PictureBox8.Anchor = CType(resources.GetObject("PictureBox8.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox8.Dock = CType(resources.GetObject("PictureBox8.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBox8.Enabled = CType(resources.GetObject("PictureBox8.Enabled"), Boolean)
      Me.PictureBox8.Font = CType(resources.GetObject("PictureBox8.Font"), System.Drawing.Font)
      Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
      Me.PictureBox8.ImeMode = CType(resources.GetObject("PictureBox8.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBox8.Location = CType(resources.GetObject("PictureBox8.Location"), System.Drawing.Point)
      Me.PictureBox8.Name = "PictureBox8"
      Me.PictureBox8.RightToLeft = CType(resources.GetObject("PictureBox8.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBox8.Size = CType(resources.GetObject("PictureBox8.Size"), System.Drawing.Size)
      Me.PictureBox8.SizeMode = CType(resources.GetObject("PictureBox8.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBox8.TabIndex = CType(resources.GetObject("PictureBox8.TabIndex"), Integer)
      Me.PictureBox8.TabStop = False
      Me.PictureBox8.Text = resources.GetString("PictureBox8.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBox8, resources.GetString("PictureBox8.ToolTip"))
      Me.PictureBox8.Visible = CType(resources.GetObject("PictureBox8.Visible"), Boolean)
      '
      'PictureBox7
      '
      Me.PictureBox7.AccessibleDescription = resources.GetString("PictureBox7.AccessibleDescription")
      Me.PictureBox7.AccessibleName = resources.GetString("PictureBox7.AccessibleName")
      Me.PictureBox7.Anchor = CType(resources.GetObject("PictureBox7.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox7.Dock = CType(resources.GetObject("PictureBox7.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBox7.Enabled = CType(resources.GetObject("PictureBox7.Enabled"), Boolean)
      Me.PictureBox7.Font = CType(resources.GetObject("PictureBox7.Font"), System.Drawing.Font)
      Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
      Me.PictureBox7.ImeMode = CType(resources.GetObject("PictureBox7.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBox7.Location = CType(resources.GetObject("PictureBox7.Location"), System.Drawing.Point)
      Me.PictureBox7.Name = "PictureBox7"
      Me.PictureBox7.RightToLeft = CType(resources.GetObject("PictureBox7.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBox7.Size = CType(resources.GetObject("PictureBox7.Size"), System.Drawing.Size)
      Me.PictureBox7.SizeMode = CType(resources.GetObject("PictureBox7.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBox7.TabIndex = CType(resources.GetObject("PictureBox7.TabIndex"), Integer)
      Me.PictureBox7.TabStop = False
      Me.PictureBox7.Text = resources.GetString("PictureBox7.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBox7, resources.GetString("PictureBox7.ToolTip"))
      Me.PictureBox7.Visible = CType(resources.GetObject("PictureBox7.Visible"), Boolean)
      '
      'PictureBox6
      '
      Me.PictureBox6.AccessibleDescription = resources.GetString("PictureBox6.AccessibleDescription")
      Me.PictureBox6.AccessibleName = resources.GetString("PictureBox6.AccessibleName")
      Me.PictureBox6.Anchor = CType(resources.GetObject("PictureBox6.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox6.Dock = CType(resources.GetObject("PictureBox6.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBox6.Enabled = CType(resources.GetObject("PictureBox6.Enabled"), Boolean)
      Me.PictureBox6.Font = CType(resources.GetObject("PictureBox6.Font"), System.Drawing.Font)
      Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
      Me.PictureBox6.ImeMode = CType(resources.GetObject("PictureBox6.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBox6.Location = CType(resources.GetObject("PictureBox6.Location"), System.Drawing.Point)
      Me.PictureBox6.Name = "PictureBox6"
      Me.PictureBox6.RightToLeft = CType(resources.GetObject("PictureBox6.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBox6.Size = CType(resources.GetObject("PictureBox6.Size"), System.Drawing.Size)
      Me.PictureBox6.SizeMode = CType(resources.GetObject("PictureBox6.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBox6.TabIndex = CType(resources.GetObject("PictureBox6.TabIndex"), Integer)
      Me.PictureBox6.TabStop = False
      Me.PictureBox6.Text = resources.GetString("PictureBox6.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBox6, resources.GetString("PictureBox6.ToolTip"))
      Me.PictureBox6.Visible = CType(resources.GetObject("PictureBox6.Visible"), Boolean)
      '
      'PictureBox5
      '
      Me.PictureBox5.AccessibleDescription = resources.GetString("PictureBox5.AccessibleDescription")
      Me.PictureBox5.AccessibleName = resources.GetString("PictureBox5.AccessibleName")
      Me.PictureBox5.Anchor = CType(resources.GetObject("PictureBox5.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox5.Dock = CType(resources.GetObject("PictureBox5.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBox5.Enabled = CType(resources.GetObject("PictureBox5.Enabled"), Boolean)
      Me.PictureBox5.Font = CType(resources.GetObject("PictureBox5.Font"), System.Drawing.Font)
      Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
      Me.PictureBox5.ImeMode = CType(resources.GetObject("PictureBox5.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBox5.Location = CType(resources.GetObject("PictureBox5.Location"), System.Drawing.Point)
      Me.PictureBox5.Name = "PictureBox5"
      Me.PictureBox5.RightToLeft = CType(resources.GetObject("PictureBox5.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBox5.Size = CType(resources.GetObject("PictureBox5.Size"), System.Drawing.Size)
      Me.PictureBox5.SizeMode = CType(resources.GetObject("PictureBox5.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBox5.TabIndex = CType(resources.GetObject("PictureBox5.TabIndex"), Integer)
      Me.PictureBox5.TabStop = False
      Me.PictureBox5.Text = resources.GetString("PictureBox5.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBox5, resources.GetString("PictureBox5.ToolTip"))
      Me.PictureBox5.Visible = CType(resources.GetObject("PictureBox5.Visible"), Boolean)
      '
      'PictureBox4
      '
      Me.PictureBox4.AccessibleDescription = resources.GetString("PictureBox4.AccessibleDescription")
      Me.PictureBox4.AccessibleName = resources.GetString("PictureBox4.AccessibleName")
      Me.PictureBox4.Anchor = CType(resources.GetObject("PictureBox4.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox4.Dock = CType(resources.GetObject("PictureBox4.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBox4.Enabled = CType(resources.GetObject("PictureBox4.Enabled"), Boolean)
      Me.PictureBox4.Font = CType(resources.GetObject("PictureBox4.Font"), System.Drawing.Font)
      Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
      Me.PictureBox4.ImeMode = CType(resources.GetObject("PictureBox4.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBox4.Location = CType(resources.GetObject("PictureBox4.Location"), System.Drawing.Point)
      Me.PictureBox4.Name = "PictureBox4"
      Me.PictureBox4.RightToLeft = CType(resources.GetObject("PictureBox4.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBox4.Size = CType(resources.GetObject("PictureBox4.Size"), System.Drawing.Size)
      Me.PictureBox4.SizeMode = CType(resources.GetObject("PictureBox4.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBox4.TabIndex = CType(resources.GetObject("PictureBox4.TabIndex"), Integer)
      Me.PictureBox4.TabStop = False
      Me.PictureBox4.Text = resources.GetString("PictureBox4.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBox4, resources.GetString("PictureBox4.ToolTip"))
      Me.PictureBox4.Visible = CType(resources.GetObject("PictureBox4.Visible"), Boolean)
      '
      'PictureBox3
      '
      Me.PictureBox3.AccessibleDescription = resources.GetString("PictureBox3.AccessibleDescription")
      Me.PictureBox3.AccessibleName = resources.GetString("PictureBox3.AccessibleName")
      Me.PictureBox3.Anchor = CType(resources.GetObject("PictureBox3.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox3.Dock = CType(resources.GetObject("PictureBox3.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBox3.Enabled = CType(resources.GetObject("PictureBox3.Enabled"), Boolean)
      Me.PictureBox3.Font = CType(resources.GetObject("PictureBox3.Font"), System.Drawing.Font)
      Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
      Me.PictureBox3.ImeMode = CType(resources.GetObject("PictureBox3.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBox3.Location = CType(resources.GetObject("PictureBox3.Location"), System.Drawing.Point)
      Me.PictureBox3.Name = "PictureBox3"
      Me.PictureBox3.RightToLeft = CType(resources.GetObject("PictureBox3.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBox3.Size = CType(resources.GetObject("PictureBox3.Size"), System.Drawing.Size)
      Me.PictureBox3.SizeMode = CType(resources.GetObject("PictureBox3.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBox3.TabIndex = CType(resources.GetObject("PictureBox3.TabIndex"), Integer)
      Me.PictureBox3.TabStop = False
      Me.PictureBox3.Text = resources.GetString("PictureBox3.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBox3, resources.GetString("PictureBox3.ToolTip"))
      Me.PictureBox3.Visible = CType(resources.GetObject("PictureBox3.Visible"), Boolean)
      '
      'PictureBox2
      '
      Me.PictureBox2.AccessibleDescription = resources.GetString("PictureBox2.AccessibleDescription")
      Me.PictureBox2.AccessibleName = resources.GetString("PictureBox2.AccessibleName")
      Me.PictureBox2.Anchor = CType(resources.GetObject("PictureBox2.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox2.Dock = CType(resources.GetObject("PictureBox2.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBox2.Enabled = CType(resources.GetObject("PictureBox2.Enabled"), Boolean)
      Me.PictureBox2.Font = CType(resources.GetObject("PictureBox2.Font"), System.Drawing.Font)
      Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
      Me.PictureBox2.ImeMode = CType(resources.GetObject("PictureBox2.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBox2.Location = CType(resources.GetObject("PictureBox2.Location"), System.Drawing.Point)
      Me.PictureBox2.Name = "PictureBox2"
      Me.PictureBox2.RightToLeft = CType(resources.GetObject("PictureBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBox2.Size = CType(resources.GetObject("PictureBox2.Size"), System.Drawing.Size)
      Me.PictureBox2.SizeMode = CType(resources.GetObject("PictureBox2.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBox2.TabIndex = CType(resources.GetObject("PictureBox2.TabIndex"), Integer)
      Me.PictureBox2.TabStop = False
      Me.PictureBox2.Text = resources.GetString("PictureBox2.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBox2, resources.GetString("PictureBox2.ToolTip"))
      Me.PictureBox2.Visible = CType(resources.GetObject("PictureBox2.Visible"), Boolean)
      '
      'PictureBox1
      '
      Me.PictureBox1.AccessibleDescription = resources.GetString("PictureBox1.AccessibleDescription")
      Me.PictureBox1.AccessibleName = resources.GetString("PictureBox1.AccessibleName")
      Me.PictureBox1.Anchor = CType(resources.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox1.Dock = CType(resources.GetObject("PictureBox1.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBox1.Enabled = CType(resources.GetObject("PictureBox1.Enabled"), Boolean)
      Me.PictureBox1.Font = CType(resources.GetObject("PictureBox1.Font"), System.Drawing.Font)
      Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
      Me.PictureBox1.ImeMode = CType(resources.GetObject("PictureBox1.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBox1.Location = CType(resources.GetObject("PictureBox1.Location"), System.Drawing.Point)
      Me.PictureBox1.Name = "PictureBox1"
      Me.PictureBox1.RightToLeft = CType(resources.GetObject("PictureBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBox1.Size = CType(resources.GetObject("PictureBox1.Size"), System.Drawing.Size)
      Me.PictureBox1.SizeMode = CType(resources.GetObject("PictureBox1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBox1.TabIndex = CType(resources.GetObject("PictureBox1.TabIndex"), Integer)
      Me.PictureBox1.TabStop = False
      Me.PictureBox1.Text = resources.GetString("PictureBox1.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBox1, resources.GetString("PictureBox1.ToolTip"))
      Me.PictureBox1.Visible = CType(resources.GetObject("PictureBox1.Visible"), Boolean)
      '
      'TrackBarFilter
      '
      Me.TrackBarFilter.AccessibleDescription = resources.GetString("TrackBarFilter.AccessibleDescription")
      Me.TrackBarFilter.AccessibleName = resources.GetString("TrackBarFilter.AccessibleName")
      Me.TrackBarFilter.Anchor = CType(resources.GetObject("TrackBarFilter.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.TrackBarFilter.BackgroundImage = CType(resources.GetObject("TrackBarFilter.BackgroundImage"), System.Drawing.Image)
      Me.TrackBarFilter.Dock = CType(resources.GetObject("TrackBarFilter.Dock"), System.Windows.Forms.DockStyle)
      Me.TrackBarFilter.Enabled = CType(resources.GetObject("TrackBarFilter.Enabled"), Boolean)
      Me.TrackBarFilter.Font = CType(resources.GetObject("TrackBarFilter.Font"), System.Drawing.Font)
      Me.TrackBarFilter.ImeMode = CType(resources.GetObject("TrackBarFilter.ImeMode"), System.Windows.Forms.ImeMode)
      Me.TrackBarFilter.Location = CType(resources.GetObject("TrackBarFilter.Location"), System.Drawing.Point)
      Me.TrackBarFilter.Maximum = 4
      Me.TrackBarFilter.Name = "TrackBarFilter"
      Me.TrackBarFilter.Orientation = CType(resources.GetObject("TrackBarFilter.Orientation"), System.Windows.Forms.Orientation)
      Me.TrackBarFilter.RightToLeft = CType(resources.GetObject("TrackBarFilter.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.TrackBarFilter.Size = CType(resources.GetObject("TrackBarFilter.Size"), System.Drawing.Size)
      Me.TrackBarFilter.TabIndex = CType(resources.GetObject("TrackBarFilter.TabIndex"), Integer)
      Me.TrackBarFilter.Text = resources.GetString("TrackBarFilter.Text")
      Me.TrackBarFilter.TickStyle = System.Windows.Forms.TickStyle.Both
      Me.ToolTip1.SetToolTip(Me.TrackBarFilter, resources.GetString("TrackBarFilter.ToolTip"))
      Me.TrackBarFilter.Value = 2
      Me.TrackBarFilter.Visible = CType(resources.GetObject("TrackBarFilter.Visible"), Boolean)
      '
      'LabelResize
      '
      Me.LabelResize.AccessibleDescription = resources.GetString("LabelResize.AccessibleDescription")
      Me.LabelResize.AccessibleName = resources.GetString("LabelResize.AccessibleName")
      Me.LabelResize.Anchor = CType(resources.GetObject("LabelResize.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.LabelResize.AutoSize = CType(resources.GetObject("LabelResize.AutoSize"), Boolean)
      Me.LabelResize.Dock = CType(resources.GetObject("LabelResize.Dock"), System.Windows.Forms.DockStyle)
      Me.LabelResize.Enabled = CType(resources.GetObject("LabelResize.Enabled"), Boolean)
      Me.LabelResize.Font = CType(resources.GetObject("LabelResize.Font"), System.Drawing.Font)
      Me.LabelResize.Image = CType(resources.GetObject("LabelResize.Image"), System.Drawing.Image)
      Me.LabelResize.ImageAlign = CType(resources.GetObject("LabelResize.ImageAlign"), System.Drawing.ContentAlignment)
      Me.LabelResize.ImageIndex = CType(resources.GetObject("LabelResize.ImageIndex"), Integer)
      Me.LabelResize.ImeMode = CType(resources.GetObject("LabelResize.ImeMode"), System.Windows.Forms.ImeMode)
      Me.LabelResize.Location = CType(resources.GetObject("LabelResize.Location"), System.Drawing.Point)
      Me.LabelResize.Name = "LabelResize"
      Me.LabelResize.RightToLeft = CType(resources.GetObject("LabelResize.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.LabelResize.Size = CType(resources.GetObject("LabelResize.Size"), System.Drawing.Size)
      Me.LabelResize.TabIndex = CType(resources.GetObject("LabelResize.TabIndex"), Integer)
      Me.LabelResize.Text = resources.GetString("LabelResize.Text")
      Me.LabelResize.TextAlign = CType(resources.GetObject("LabelResize.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.LabelResize, resources.GetString("LabelResize.ToolTip"))
      Me.LabelResize.Visible = CType(resources.GetObject("LabelResize.Visible"), Boolean)
      '
      'LabelFilter
      '
      Me.LabelFilter.AccessibleDescription = resources.GetString("LabelFilter.AccessibleDescription")
      Me.LabelFilter.AccessibleName = resources.GetString("LabelFilter.AccessibleName")
      Me.LabelFilter.Anchor = CType(resources.GetObject("LabelFilter.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.LabelFilter.AutoSize = CType(resources.GetObject("LabelFilter.AutoSize"), Boolean)
      Me.LabelFilter.Dock = CType(resources.GetObject("LabelFilter.Dock"), System.Windows.Forms.DockStyle)
      Me.LabelFilter.Enabled = CType(resources.GetObject("LabelFilter.Enabled"), Boolean)
      Me.LabelFilter.Font = CType(resources.GetObject("LabelFilter.Font"), System.Drawing.Font)
      Me.LabelFilter.Image = CType(resources.GetObject("LabelFilter.Image"), System.Drawing.Image)
      Me.LabelFilter.ImageAlign = CType(resources.GetObject("LabelFilter.ImageAlign"), System.Drawing.ContentAlignment)
      Me.LabelFilter.ImageIndex = CType(resources.GetObject("LabelFilter.ImageIndex"), Integer)
      Me.LabelFilter.ImeMode = CType(resources.GetObject("LabelFilter.ImeMode"), System.Windows.Forms.ImeMode)
      Me.LabelFilter.Location = CType(resources.GetObject("LabelFilter.Location"), System.Drawing.Point)
      Me.LabelFilter.Name = "LabelFilter"
      Me.LabelFilter.RightToLeft = CType(resources.GetObject("LabelFilter.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.LabelFilter.Size = CType(resources.GetObject("LabelFilter.Size"), System.Drawing.Size)
      Me.LabelFilter.TabIndex = CType(resources.GetObject("LabelFilter.TabIndex"), Integer)
      Me.LabelFilter.Text = resources.GetString("LabelFilter.Text")
      Me.LabelFilter.TextAlign = CType(resources.GetObject("LabelFilter.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.LabelFilter, resources.GetString("LabelFilter.ToolTip"))
      Me.LabelFilter.Visible = CType(resources.GetObject("LabelFilter.Visible"), Boolean)
      '
      'LabelSharp
      '
      Me.LabelSharp.AccessibleDescription = resources.GetString("LabelSharp.AccessibleDescription")
      Me.LabelSharp.AccessibleName = resources.GetString("LabelSharp.AccessibleName")
      Me.LabelSharp.Anchor = CType(resources.GetObject("LabelSharp.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.LabelSharp.AutoSize = CType(resources.GetObject("LabelSharp.AutoSize"), Boolean)
      Me.LabelSharp.Dock = CType(resources.GetObject("LabelSharp.Dock"), System.Windows.Forms.DockStyle)
      Me.LabelSharp.Enabled = CType(resources.GetObject("LabelSharp.Enabled"), Boolean)
      Me.LabelSharp.Font = CType(resources.GetObject("LabelSharp.Font"), System.Drawing.Font)
      Me.LabelSharp.Image = CType(resources.GetObject("LabelSharp.Image"), System.Drawing.Image)
      Me.LabelSharp.ImageAlign = CType(resources.GetObject("LabelSharp.ImageAlign"), System.Drawing.ContentAlignment)
      Me.LabelSharp.ImageIndex = CType(resources.GetObject("LabelSharp.ImageIndex"), Integer)
      Me.LabelSharp.ImeMode = CType(resources.GetObject("LabelSharp.ImeMode"), System.Windows.Forms.ImeMode)
      Me.LabelSharp.Location = CType(resources.GetObject("LabelSharp.Location"), System.Drawing.Point)
      Me.LabelSharp.Name = "LabelSharp"
      Me.LabelSharp.RightToLeft = CType(resources.GetObject("LabelSharp.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.LabelSharp.Size = CType(resources.GetObject("LabelSharp.Size"), System.Drawing.Size)
      Me.LabelSharp.TabIndex = CType(resources.GetObject("LabelSharp.TabIndex"), Integer)
      Me.LabelSharp.Text = resources.GetString("LabelSharp.Text")
      Me.LabelSharp.TextAlign = CType(resources.GetObject("LabelSharp.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.LabelSharp, resources.GetString("LabelSharp.ToolTip"))
      Me.LabelSharp.Visible = CType(resources.GetObject("LabelSharp.Visible"), Boolean)
      '
      'LabelSkin
      '
      Me.LabelSkin.AccessibleDescription = resources.GetString("LabelSkin.AccessibleDescription")
      Me.LabelSkin.AccessibleName = resources.GetString("LabelSkin.AccessibleName")
      Me.LabelSkin.Anchor = CType(resources.GetObject("LabelSkin.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.LabelSkin.AutoSize = CType(resources.GetObject("LabelSkin.AutoSize"), Boolean)
      Me.LabelSkin.Dock = CType(resources.GetObject("LabelSkin.Dock"), System.Windows.Forms.DockStyle)
      Me.LabelSkin.Enabled = CType(resources.GetObject("LabelSkin.Enabled"), Boolean)
      Me.LabelSkin.Font = CType(resources.GetObject("LabelSkin.Font"), System.Drawing.Font)
      Me.LabelSkin.Image = CType(resources.GetObject("LabelSkin.Image"), System.Drawing.Image)
      Me.LabelSkin.ImageAlign = CType(resources.GetObject("LabelSkin.ImageAlign"), System.Drawing.ContentAlignment)
      Me.LabelSkin.ImageIndex = CType(resources.GetObject("LabelSkin.ImageIndex"), Integer)
      Me.LabelSkin.ImeMode = CType(resources.GetObject("LabelSkin.ImeMode"), System.Windows.Forms.ImeMode)
      Me.LabelSkin.Location = CType(resources.GetObject("LabelSkin.Location"), System.Drawing.Point)
      Me.LabelSkin.Name = "LabelSkin"
      Me.LabelSkin.RightToLeft = CType(resources.GetObject("LabelSkin.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.LabelSkin.Size = CType(resources.GetObject("LabelSkin.Size"), System.Drawing.Size)
      Me.LabelSkin.TabIndex = CType(resources.GetObject("LabelSkin.TabIndex"), Integer)
      Me.LabelSkin.Text = resources.GetString("LabelSkin.Text")
      Me.LabelSkin.TextAlign = CType(resources.GetObject("LabelSkin.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.LabelSkin, resources.GetString("LabelSkin.ToolTip"))
      Me.LabelSkin.Visible = CType(resources.GetObject("LabelSkin.Visible"), Boolean)
      '
      'LabelBlurLevel
      '
      Me.LabelBlurLevel.AccessibleDescription = resources.GetString("LabelBlurLevel.AccessibleDescription")
      Me.LabelBlurLevel.AccessibleName = resources.GetString("LabelBlurLevel.AccessibleName")
      Me.LabelBlurLevel.Anchor = CType(resources.GetObject("LabelBlurLevel.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.LabelBlurLevel.AutoSize = CType(resources.GetObject("LabelBlurLevel.AutoSize"), Boolean)
      Me.LabelBlurLevel.Dock = CType(resources.GetObject("LabelBlurLevel.Dock"), System.Windows.Forms.DockStyle)
      Me.LabelBlurLevel.Enabled = CType(resources.GetObject("LabelBlurLevel.Enabled"), Boolean)
      Me.LabelBlurLevel.Font = CType(resources.GetObject("LabelBlurLevel.Font"), System.Drawing.Font)
      Me.LabelBlurLevel.Image = CType(resources.GetObject("LabelBlurLevel.Image"), System.Drawing.Image)
      Me.LabelBlurLevel.ImageAlign = CType(resources.GetObject("LabelBlurLevel.ImageAlign"), System.Drawing.ContentAlignment)
      Me.LabelBlurLevel.ImageIndex = CType(resources.GetObject("LabelBlurLevel.ImageIndex"), Integer)
      Me.LabelBlurLevel.ImeMode = CType(resources.GetObject("LabelBlurLevel.ImeMode"), System.Windows.Forms.ImeMode)
      Me.LabelBlurLevel.Location = CType(resources.GetObject("LabelBlurLevel.Location"), System.Drawing.Point)
      Me.LabelBlurLevel.Name = "LabelBlurLevel"
      Me.LabelBlurLevel.RightToLeft = CType(resources.GetObject("LabelBlurLevel.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.LabelBlurLevel.Size = CType(resources.GetObject("LabelBlurLevel.Size"), System.Drawing.Size)
      Me.LabelBlurLevel.TabIndex = CType(resources.GetObject("LabelBlurLevel.TabIndex"), Integer)
      Me.LabelBlurLevel.Text = resources.GetString("LabelBlurLevel.Text")
      Me.LabelBlurLevel.TextAlign = CType(resources.GetObject("LabelBlurLevel.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.LabelBlurLevel, resources.GetString("LabelBlurLevel.ToolTip"))
      Me.LabelBlurLevel.Visible = CType(resources.GetObject("LabelBlurLevel.Visible"), Boolean)
      '
      'TrackBarSharp
      '
      Me.TrackBarSharp.AccessibleDescription = resources.GetString("TrackBarSharp.AccessibleDescription")
      Me.TrackBarSharp.AccessibleName = resources.GetString("TrackBarSharp.AccessibleName")
      Me.TrackBarSharp.Anchor = CType(resources.GetObject("TrackBarSharp.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.TrackBarSharp.BackgroundImage = CType(resources.GetObject("TrackBarSharp.BackgroundImage"), System.Drawing.Image)
      Me.TrackBarSharp.Dock = CType(resources.GetObject("TrackBarSharp.Dock"), System.Windows.Forms.DockStyle)
      Me.TrackBarSharp.Enabled = CType(resources.GetObject("TrackBarSharp.Enabled"), Boolean)
      Me.TrackBarSharp.Font = CType(resources.GetObject("TrackBarSharp.Font"), System.Drawing.Font)
      Me.TrackBarSharp.ImeMode = CType(resources.GetObject("TrackBarSharp.ImeMode"), System.Windows.Forms.ImeMode)
      Me.TrackBarSharp.Location = CType(resources.GetObject("TrackBarSharp.Location"), System.Drawing.Point)
      Me.TrackBarSharp.Maximum = 20
      Me.TrackBarSharp.Minimum = -20
      Me.TrackBarSharp.Name = "TrackBarSharp"
      Me.TrackBarSharp.Orientation = CType(resources.GetObject("TrackBarSharp.Orientation"), System.Windows.Forms.Orientation)
      Me.TrackBarSharp.RightToLeft = CType(resources.GetObject("TrackBarSharp.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.TrackBarSharp.Size = CType(resources.GetObject("TrackBarSharp.Size"), System.Drawing.Size)
      Me.TrackBarSharp.SmallChange = 5
      Me.TrackBarSharp.TabIndex = CType(resources.GetObject("TrackBarSharp.TabIndex"), Integer)
      Me.TrackBarSharp.Text = resources.GetString("TrackBarSharp.Text")
      Me.TrackBarSharp.TickFrequency = 20
      Me.ToolTip1.SetToolTip(Me.TrackBarSharp, resources.GetString("TrackBarSharp.ToolTip"))
      Me.TrackBarSharp.Visible = CType(resources.GetObject("TrackBarSharp.Visible"), Boolean)
      '
      'TrackBarBlurLevel
      '
      Me.TrackBarBlurLevel.AccessibleDescription = resources.GetString("TrackBarBlurLevel.AccessibleDescription")
      Me.TrackBarBlurLevel.AccessibleName = resources.GetString("TrackBarBlurLevel.AccessibleName")
      Me.TrackBarBlurLevel.Anchor = CType(resources.GetObject("TrackBarBlurLevel.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.TrackBarBlurLevel.BackgroundImage = CType(resources.GetObject("TrackBarBlurLevel.BackgroundImage"), System.Drawing.Image)
      Me.TrackBarBlurLevel.Dock = CType(resources.GetObject("TrackBarBlurLevel.Dock"), System.Windows.Forms.DockStyle)
      Me.TrackBarBlurLevel.Enabled = CType(resources.GetObject("TrackBarBlurLevel.Enabled"), Boolean)
      Me.TrackBarBlurLevel.Font = CType(resources.GetObject("TrackBarBlurLevel.Font"), System.Drawing.Font)
      Me.TrackBarBlurLevel.ImeMode = CType(resources.GetObject("TrackBarBlurLevel.ImeMode"), System.Windows.Forms.ImeMode)
      Me.TrackBarBlurLevel.Location = CType(resources.GetObject("TrackBarBlurLevel.Location"), System.Drawing.Point)
      Me.TrackBarBlurLevel.Maximum = 30
      Me.TrackBarBlurLevel.Name = "TrackBarBlurLevel"
      Me.TrackBarBlurLevel.Orientation = CType(resources.GetObject("TrackBarBlurLevel.Orientation"), System.Windows.Forms.Orientation)
      Me.TrackBarBlurLevel.RightToLeft = CType(resources.GetObject("TrackBarBlurLevel.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.TrackBarBlurLevel.Size = CType(resources.GetObject("TrackBarBlurLevel.Size"), System.Drawing.Size)
      Me.TrackBarBlurLevel.SmallChange = 5
      Me.TrackBarBlurLevel.TabIndex = CType(resources.GetObject("TrackBarBlurLevel.TabIndex"), Integer)
      Me.TrackBarBlurLevel.Text = resources.GetString("TrackBarBlurLevel.Text")
      Me.TrackBarBlurLevel.TickFrequency = 10
      Me.ToolTip1.SetToolTip(Me.TrackBarBlurLevel, resources.GetString("TrackBarBlurLevel.ToolTip"))
      Me.TrackBarBlurLevel.Value = 10
      Me.TrackBarBlurLevel.Visible = CType(resources.GetObject("TrackBarBlurLevel.Visible"), Boolean)
      '
      'CheckBoxKeepPore
      '
      Me.CheckBoxKeepPore.AccessibleDescription = resources.GetString("CheckBoxKeepPore.AccessibleDescription")
      Me.CheckBoxKeepPore.AccessibleName = resources.GetString("CheckBoxKeepPore.AccessibleName")
      Me.CheckBoxKeepPore.Anchor = CType(resources.GetObject("CheckBoxKeepPore.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.CheckBoxKeepPore.Appearance = CType(resources.GetObject("CheckBoxKeepPore.Appearance"), System.Windows.Forms.Appearance)
      Me.CheckBoxKeepPore.BackgroundImage = CType(resources.GetObject("CheckBoxKeepPore.BackgroundImage"), System.Drawing.Image)
      Me.CheckBoxKeepPore.CheckAlign = CType(resources.GetObject("CheckBoxKeepPore.CheckAlign"), System.Drawing.ContentAlignment)
      Me.CheckBoxKeepPore.Dock = CType(resources.GetObject("CheckBoxKeepPore.Dock"), System.Windows.Forms.DockStyle)
      Me.CheckBoxKeepPore.Enabled = CType(resources.GetObject("CheckBoxKeepPore.Enabled"), Boolean)
      Me.CheckBoxKeepPore.FlatStyle = CType(resources.GetObject("CheckBoxKeepPore.FlatStyle"), System.Windows.Forms.FlatStyle)
      Me.CheckBoxKeepPore.Font = CType(resources.GetObject("CheckBoxKeepPore.Font"), System.Drawing.Font)
      Me.CheckBoxKeepPore.Image = CType(resources.GetObject("CheckBoxKeepPore.Image"), System.Drawing.Image)
      Me.CheckBoxKeepPore.ImageAlign = CType(resources.GetObject("CheckBoxKeepPore.ImageAlign"), System.Drawing.ContentAlignment)
      Me.CheckBoxKeepPore.ImageIndex = CType(resources.GetObject("CheckBoxKeepPore.ImageIndex"), Integer)
      Me.CheckBoxKeepPore.ImeMode = CType(resources.GetObject("CheckBoxKeepPore.ImeMode"), System.Windows.Forms.ImeMode)
      Me.CheckBoxKeepPore.Location = CType(resources.GetObject("CheckBoxKeepPore.Location"), System.Drawing.Point)
      Me.CheckBoxKeepPore.Name = "CheckBoxKeepPore"
      Me.CheckBoxKeepPore.RightToLeft = CType(resources.GetObject("CheckBoxKeepPore.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.CheckBoxKeepPore.Size = CType(resources.GetObject("CheckBoxKeepPore.Size"), System.Drawing.Size)
      Me.CheckBoxKeepPore.TabIndex = CType(resources.GetObject("CheckBoxKeepPore.TabIndex"), Integer)
      Me.CheckBoxKeepPore.Text = resources.GetString("CheckBoxKeepPore.Text")
      Me.CheckBoxKeepPore.TextAlign = CType(resources.GetObject("CheckBoxKeepPore.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.CheckBoxKeepPore, resources.GetString("CheckBoxKeepPore.ToolTip"))
      Me.CheckBoxKeepPore.Visible = CType(resources.GetObject("CheckBoxKeepPore.Visible"), Boolean)
      '
      'CheckBoxCleanHighLight
      '
      Me.CheckBoxCleanHighLight.AccessibleDescription = resources.GetString("CheckBoxCleanHighLight.AccessibleDescription")
      Me.CheckBoxCleanHighLight.AccessibleName = resources.GetString("CheckBoxCleanHighLight.AccessibleName")
      Me.CheckBoxCleanHighLight.Anchor = CType(resources.GetObject("CheckBoxCleanHighLight.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.CheckBoxCleanHighLight.Appearance = CType(resources.GetObject("CheckBoxCleanHighLight.Appearance"), System.Windows.Forms.Appearance)
      Me.CheckBoxCleanHighLight.BackgroundImage = CType(resources.GetObject("CheckBoxCleanHighLight.BackgroundImage"), System.Drawing.Image)
      Me.CheckBoxCleanHighLight.CheckAlign = CType(resources.GetObject("CheckBoxCleanHighLight.CheckAlign"), System.Drawing.ContentAlignment)
      Me.CheckBoxCleanHighLight.Dock = CType(resources.GetObject("CheckBoxCleanHighLight.Dock"), System.Windows.Forms.DockStyle)
      Me.CheckBoxCleanHighLight.Enabled = CType(resources.GetObject("CheckBoxCleanHighLight.Enabled"), Boolean)
      Me.CheckBoxCleanHighLight.FlatStyle = CType(resources.GetObject("CheckBoxCleanHighLight.FlatStyle"), System.Windows.Forms.FlatStyle)
      Me.CheckBoxCleanHighLight.Font = CType(resources.GetObject("CheckBoxCleanHighLight.Font"), System.Drawing.Font)
      Me.CheckBoxCleanHighLight.Image = CType(resources.GetObject("CheckBoxCleanHighLight.Image"), System.Drawing.Image)
      Me.CheckBoxCleanHighLight.ImageAlign = CType(resources.GetObject("CheckBoxCleanHighLight.ImageAlign"), System.Drawing.ContentAlignment)
      Me.CheckBoxCleanHighLight.ImageIndex = CType(resources.GetObject("CheckBoxCleanHighLight.ImageIndex"), Integer)
      Me.CheckBoxCleanHighLight.ImeMode = CType(resources.GetObject("CheckBoxCleanHighLight.ImeMode"), System.Windows.Forms.ImeMode)
      Me.CheckBoxCleanHighLight.Location = CType(resources.GetObject("CheckBoxCleanHighLight.Location"), System.Drawing.Point)
      Me.CheckBoxCleanHighLight.Name = "CheckBoxCleanHighLight"
      Me.CheckBoxCleanHighLight.RightToLeft = CType(resources.GetObject("CheckBoxCleanHighLight.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.CheckBoxCleanHighLight.Size = CType(resources.GetObject("CheckBoxCleanHighLight.Size"), System.Drawing.Size)
      Me.CheckBoxCleanHighLight.TabIndex = CType(resources.GetObject("CheckBoxCleanHighLight.TabIndex"), Integer)
      Me.CheckBoxCleanHighLight.Text = resources.GetString("CheckBoxCleanHighLight.Text")
      Me.CheckBoxCleanHighLight.TextAlign = CType(resources.GetObject("CheckBoxCleanHighLight.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.CheckBoxCleanHighLight, resources.GetString("CheckBoxCleanHighLight.ToolTip"))
      Me.CheckBoxCleanHighLight.Visible = CType(resources.GetObject("CheckBoxCleanHighLight.Visible"), Boolean)
      '
      'TrackBarSkinLevel
      '
      Me.TrackBarSkinLevel.AccessibleDescription = resources.GetString("TrackBarSkinLevel.AccessibleDescription")
      Me.TrackBarSkinLevel.AccessibleName = resources.GetString("TrackBarSkinLevel.AccessibleName")
      Me.TrackBarSkinLevel.Anchor = CType(resources.GetObject("TrackBarSkinLevel.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.TrackBarSkinLevel.BackgroundImage = CType(resources.GetObject("TrackBarSkinLevel.BackgroundImage"), System.Drawing.Image)
      Me.TrackBarSkinLevel.Dock = CType(resources.GetObject("TrackBarSkinLevel.Dock"), System.Windows.Forms.DockStyle)
      Me.TrackBarSkinLevel.Enabled = CType(resources.GetObject("TrackBarSkinLevel.Enabled"), Boolean)
      Me.TrackBarSkinLevel.Font = CType(resources.GetObject("TrackBarSkinLevel.Font"), System.Drawing.Font)
      Me.TrackBarSkinLevel.ImeMode = CType(resources.GetObject("TrackBarSkinLevel.ImeMode"), System.Windows.Forms.ImeMode)
      Me.TrackBarSkinLevel.Location = CType(resources.GetObject("TrackBarSkinLevel.Location"), System.Drawing.Point)
      Me.TrackBarSkinLevel.Minimum = -10
      Me.TrackBarSkinLevel.Name = "TrackBarSkinLevel"
      Me.TrackBarSkinLevel.Orientation = CType(resources.GetObject("TrackBarSkinLevel.Orientation"), System.Windows.Forms.Orientation)
      Me.TrackBarSkinLevel.RightToLeft = CType(resources.GetObject("TrackBarSkinLevel.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.TrackBarSkinLevel.Size = CType(resources.GetObject("TrackBarSkinLevel.Size"), System.Drawing.Size)
      Me.TrackBarSkinLevel.SmallChange = 2
      Me.TrackBarSkinLevel.TabIndex = CType(resources.GetObject("TrackBarSkinLevel.TabIndex"), Integer)
      Me.TrackBarSkinLevel.Text = resources.GetString("TrackBarSkinLevel.Text")
      Me.TrackBarSkinLevel.TickFrequency = 10
      Me.ToolTip1.SetToolTip(Me.TrackBarSkinLevel, resources.GetString("TrackBarSkinLevel.ToolTip"))
      Me.TrackBarSkinLevel.Value = 5
      Me.TrackBarSkinLevel.Visible = CType(resources.GetObject("TrackBarSkinLevel.Visible"), Boolean)
      '
      'CheckBoxCleanPoint
      '
      Me.CheckBoxCleanPoint.AccessibleDescription = resources.GetString("CheckBoxCleanPoint.AccessibleDescription")
      Me.CheckBoxCleanPoint.AccessibleName = resources.GetString("CheckBoxCleanPoint.AccessibleName")
      Me.CheckBoxCleanPoint.Anchor = CType(resources.GetObject("CheckBoxCleanPoint.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.CheckBoxCleanPoint.Appearance = CType(resources.GetObject("CheckBoxCleanPoint.Appearance"), System.Windows.Forms.Appearance)
      Me.CheckBoxCleanPoint.BackgroundImage = CType(resources.GetObject("CheckBoxCleanPoint.BackgroundImage"), System.Drawing.Image)
      Me.CheckBoxCleanPoint.CheckAlign = CType(resources.GetObject("CheckBoxCleanPoint.CheckAlign"), System.Drawing.ContentAlignment)
      Me.CheckBoxCleanPoint.Dock = CType(resources.GetObject("CheckBoxCleanPoint.Dock"), System.Windows.Forms.DockStyle)
      Me.CheckBoxCleanPoint.Enabled = CType(resources.GetObject("CheckBoxCleanPoint.Enabled"), Boolean)
      Me.CheckBoxCleanPoint.FlatStyle = CType(resources.GetObject("CheckBoxCleanPoint.FlatStyle"), System.Windows.Forms.FlatStyle)
      Me.CheckBoxCleanPoint.Font = CType(resources.GetObject("CheckBoxCleanPoint.Font"), System.Drawing.Font)
      Me.CheckBoxCleanPoint.Image = CType(resources.GetObject("CheckBoxCleanPoint.Image"), System.Drawing.Image)
      Me.CheckBoxCleanPoint.ImageAlign = CType(resources.GetObject("CheckBoxCleanPoint.ImageAlign"), System.Drawing.ContentAlignment)
      Me.CheckBoxCleanPoint.ImageIndex = CType(resources.GetObject("CheckBoxCleanPoint.ImageIndex"), Integer)
      Me.CheckBoxCleanPoint.ImeMode = CType(resources.GetObject("CheckBoxCleanPoint.ImeMode"), System.Windows.Forms.ImeMode)
      Me.CheckBoxCleanPoint.Location = CType(resources.GetObject("CheckBoxCleanPoint.Location"), System.Drawing.Point)
      Me.CheckBoxCleanPoint.Name = "CheckBoxCleanPoint"
      Me.CheckBoxCleanPoint.RightToLeft = CType(resources.GetObject("CheckBoxCleanPoint.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.CheckBoxCleanPoint.Size = CType(resources.GetObject("CheckBoxCleanPoint.Size"), System.Drawing.Size)
      Me.CheckBoxCleanPoint.TabIndex = CType(resources.GetObject("CheckBoxCleanPoint.TabIndex"), Integer)
      Me.CheckBoxCleanPoint.Text = resources.GetString("CheckBoxCleanPoint.Text")
      Me.CheckBoxCleanPoint.TextAlign = CType(resources.GetObject("CheckBoxCleanPoint.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.CheckBoxCleanPoint, resources.GetString("CheckBoxCleanPoint.ToolTip"))
      Me.CheckBoxCleanPoint.Visible = CType(resources.GetObject("CheckBoxCleanPoint.Visible"), Boolean)
      '
      'LabelWhiteBalance
      '
      Me.LabelWhiteBalance.AccessibleDescription = resources.GetString("LabelWhiteBalance.AccessibleDescription")
      Me.LabelWhiteBalance.AccessibleName = resources.GetString("LabelWhiteBalance.AccessibleName")
      Me.LabelWhiteBalance.Anchor = CType(resources.GetObject("LabelWhiteBalance.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.LabelWhiteBalance.AutoSize = CType(resources.GetObject("LabelWhiteBalance.AutoSize"), Boolean)
      Me.LabelWhiteBalance.Dock = CType(resources.GetObject("LabelWhiteBalance.Dock"), System.Windows.Forms.DockStyle)
      Me.LabelWhiteBalance.Enabled = CType(resources.GetObject("LabelWhiteBalance.Enabled"), Boolean)
      Me.LabelWhiteBalance.Font = CType(resources.GetObject("LabelWhiteBalance.Font"), System.Drawing.Font)
      Me.LabelWhiteBalance.Image = CType(resources.GetObject("LabelWhiteBalance.Image"), System.Drawing.Image)
      Me.LabelWhiteBalance.ImageAlign = CType(resources.GetObject("LabelWhiteBalance.ImageAlign"), System.Drawing.ContentAlignment)
      Me.LabelWhiteBalance.ImageIndex = CType(resources.GetObject("LabelWhiteBalance.ImageIndex"), Integer)
      Me.LabelWhiteBalance.ImeMode = CType(resources.GetObject("LabelWhiteBalance.ImeMode"), System.Windows.Forms.ImeMode)
      Me.LabelWhiteBalance.Location = CType(resources.GetObject("LabelWhiteBalance.Location"), System.Drawing.Point)
      Me.LabelWhiteBalance.Name = "LabelWhiteBalance"
      Me.LabelWhiteBalance.RightToLeft = CType(resources.GetObject("LabelWhiteBalance.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.LabelWhiteBalance.Size = CType(resources.GetObject("LabelWhiteBalance.Size"), System.Drawing.Size)
      Me.LabelWhiteBalance.TabIndex = CType(resources.GetObject("LabelWhiteBalance.TabIndex"), Integer)
      Me.LabelWhiteBalance.Text = resources.GetString("LabelWhiteBalance.Text")
      Me.LabelWhiteBalance.TextAlign = CType(resources.GetObject("LabelWhiteBalance.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.LabelWhiteBalance, resources.GetString("LabelWhiteBalance.ToolTip"))
      Me.LabelWhiteBalance.Visible = CType(resources.GetObject("LabelWhiteBalance.Visible"), Boolean)
      '
      'TrackBarWhiteBalance
      '
      Me.TrackBarWhiteBalance.AccessibleDescription = resources.GetString("TrackBarWhiteBalance.AccessibleDescription")
      Me.TrackBarWhiteBalance.AccessibleName = resources.GetString("TrackBarWhiteBalance.AccessibleName")
      Me.TrackBarWhiteBalance.Anchor = CType(resources.GetObject("TrackBarWhiteBalance.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.TrackBarWhiteBalance.AutoSize = False
      Me.TrackBarWhiteBalance.BackgroundImage = CType(resources.GetObject("TrackBarWhiteBalance.BackgroundImage"), System.Drawing.Image)
      Me.TrackBarWhiteBalance.Dock = CType(resources.GetObject("TrackBarWhiteBalance.Dock"), System.Windows.Forms.DockStyle)
      Me.TrackBarWhiteBalance.Enabled = CType(resources.GetObject("TrackBarWhiteBalance.Enabled"), Boolean)
      Me.TrackBarWhiteBalance.Font = CType(resources.GetObject("TrackBarWhiteBalance.Font"), System.Drawing.Font)
      Me.TrackBarWhiteBalance.ImeMode = CType(resources.GetObject("TrackBarWhiteBalance.ImeMode"), System.Windows.Forms.ImeMode)
      Me.TrackBarWhiteBalance.LargeChange = 2
      Me.TrackBarWhiteBalance.Location = CType(resources.GetObject("TrackBarWhiteBalance.Location"), System.Drawing.Point)
      Me.TrackBarWhiteBalance.Minimum = -10
      Me.TrackBarWhiteBalance.Name = "TrackBarWhiteBalance"
      Me.TrackBarWhiteBalance.Orientation = CType(resources.GetObject("TrackBarWhiteBalance.Orientation"), System.Windows.Forms.Orientation)
      Me.TrackBarWhiteBalance.RightToLeft = CType(resources.GetObject("TrackBarWhiteBalance.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.TrackBarWhiteBalance.Size = CType(resources.GetObject("TrackBarWhiteBalance.Size"), System.Drawing.Size)
      Me.TrackBarWhiteBalance.SmallChange = 2
      Me.TrackBarWhiteBalance.TabIndex = CType(resources.GetObject("TrackBarWhiteBalance.TabIndex"), Integer)
      Me.TrackBarWhiteBalance.Text = resources.GetString("TrackBarWhiteBalance.Text")
      Me.TrackBarWhiteBalance.TickFrequency = 10
      Me.ToolTip1.SetToolTip(Me.TrackBarWhiteBalance, resources.GetString("TrackBarWhiteBalance.ToolTip"))
      Me.TrackBarWhiteBalance.Visible = CType(resources.GetObject("TrackBarWhiteBalance.Visible"), Boolean)
      '
      'ComboBoxResize
      '
      Me.ComboBoxResize.AccessibleDescription = resources.GetString("ComboBoxResize.AccessibleDescription")
      Me.ComboBoxResize.AccessibleName = resources.GetString("ComboBoxResize.AccessibleName")
      Me.ComboBoxResize.Anchor = CType(resources.GetObject("ComboBoxResize.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.ComboBoxResize.BackgroundImage = CType(resources.GetObject("ComboBoxResize.BackgroundImage"), System.Drawing.Image)
      Me.ComboBoxResize.Dock = CType(resources.GetObject("ComboBoxResize.Dock"), System.Windows.Forms.DockStyle)
      Me.ComboBoxResize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.ComboBoxResize.Enabled = CType(resources.GetObject("ComboBoxResize.Enabled"), Boolean)
      Me.ComboBoxResize.Font = CType(resources.GetObject("ComboBoxResize.Font"), System.Drawing.Font)
      Me.ComboBoxResize.ImeMode = CType(resources.GetObject("ComboBoxResize.ImeMode"), System.Windows.Forms.ImeMode)
      Me.ComboBoxResize.IntegralHeight = CType(resources.GetObject("ComboBoxResize.IntegralHeight"), Boolean)
      Me.ComboBoxResize.ItemHeight = CType(resources.GetObject("ComboBoxResize.ItemHeight"), Integer)
      Me.ComboBoxResize.Location = CType(resources.GetObject("ComboBoxResize.Location"), System.Drawing.Point)
      Me.ComboBoxResize.MaxDropDownItems = CType(resources.GetObject("ComboBoxResize.MaxDropDownItems"), Integer)
      Me.ComboBoxResize.MaxLength = CType(resources.GetObject("ComboBoxResize.MaxLength"), Integer)
      Me.ComboBoxResize.Name = "ComboBoxResize"
      Me.ComboBoxResize.RightToLeft = CType(resources.GetObject("ComboBoxResize.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.ComboBoxResize.Size = CType(resources.GetObject("ComboBoxResize.Size"), System.Drawing.Size)
      Me.ComboBoxResize.TabIndex = CType(resources.GetObject("ComboBoxResize.TabIndex"), Integer)
      Me.ComboBoxResize.Text = resources.GetString("ComboBoxResize.Text")
      Me.ToolTip1.SetToolTip(Me.ComboBoxResize, resources.GetString("ComboBoxResize.ToolTip"))
      Me.ComboBoxResize.Visible = CType(resources.GetObject("ComboBoxResize.Visible"), Boolean)
      '
      'ButtonApply
      '
      Me.ButtonApply.AccessibleDescription = resources.GetString("ButtonApply.AccessibleDescription")
      Me.ButtonApply.AccessibleName = resources.GetString("ButtonApply.AccessibleName")
      Me.ButtonApply.Anchor = CType(resources.GetObject("ButtonApply.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.ButtonApply.BackColor = System.Drawing.Color.FromArgb(CType(51, Byte), CType(77, Byte), CType(77, Byte))
      Me.ButtonApply.BackgroundImage = CType(resources.GetObject("ButtonApply.BackgroundImage"), System.Drawing.Image)
      Me.ButtonApply.Dock = CType(resources.GetObject("ButtonApply.Dock"), System.Windows.Forms.DockStyle)
      Me.ButtonApply.Enabled = CType(resources.GetObject("ButtonApply.Enabled"), Boolean)
      Me.ButtonApply.FlatStyle = CType(resources.GetObject("ButtonApply.FlatStyle"), System.Windows.Forms.FlatStyle)
      Me.ButtonApply.Font = CType(resources.GetObject("ButtonApply.Font"), System.Drawing.Font)
      Me.ButtonApply.ForeColor = System.Drawing.Color.WhiteSmoke
      Me.ButtonApply.Image = CType(resources.GetObject("ButtonApply.Image"), System.Drawing.Image)
      Me.ButtonApply.ImageAlign = CType(resources.GetObject("ButtonApply.ImageAlign"), System.Drawing.ContentAlignment)
      Me.ButtonApply.ImageIndex = CType(resources.GetObject("ButtonApply.ImageIndex"), Integer)
      Me.ButtonApply.ImeMode = CType(resources.GetObject("ButtonApply.ImeMode"), System.Windows.Forms.ImeMode)
      Me.ButtonApply.Location = CType(resources.GetObject("ButtonApply.Location"), System.Drawing.Point)
      Me.ButtonApply.Name = "ButtonApply"
      Me.ButtonApply.RightToLeft = CType(resources.GetObject("ButtonApply.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.ButtonApply.Size = CType(resources.GetObject("ButtonApply.Size"), System.Drawing.Size)
      Me.ButtonApply.TabIndex = CType(resources.GetObject("ButtonApply.TabIndex"), Integer)
      Me.ButtonApply.Text = resources.GetString("ButtonApply.Text")
      Me.ButtonApply.TextAlign = CType(resources.GetObject("ButtonApply.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.ButtonApply, resources.GetString("ButtonApply.ToolTip"))
      Me.ButtonApply.Visible = CType(resources.GetObject("ButtonApply.Visible"), Boolean)
      '
      'ButtonView
      '
      Me.ButtonView.AccessibleDescription = resources.GetString("ButtonView.AccessibleDescription")
      Me.ButtonView.AccessibleName = resources.GetString("ButtonView.AccessibleName")
      Me.ButtonView.Anchor = CType(resources.GetObject("ButtonView.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.ButtonView.BackColor = System.Drawing.Color.FromArgb(CType(51, Byte), CType(77, Byte), CType(77, Byte))
      Me.ButtonView.BackgroundImage = CType(resources.GetObject("ButtonView.BackgroundImage"), System.Drawing.Image)
      Me.ButtonView.Dock = CType(resources.GetObject("ButtonView.Dock"), System.Windows.Forms.DockStyle)
      Me.ButtonView.Enabled = CType(resources.GetObject("ButtonView.Enabled"), Boolean)
      Me.ButtonView.FlatStyle = CType(resources.GetObject("ButtonView.FlatStyle"), System.Windows.Forms.FlatStyle)
      Me.ButtonView.Font = CType(resources.GetObject("ButtonView.Font"), System.Drawing.Font)
      Me.ButtonView.ForeColor = System.Drawing.Color.WhiteSmoke
      Me.ButtonView.Image = CType(resources.GetObject("ButtonView.Image"), System.Drawing.Image)
      Me.ButtonView.ImageAlign = CType(resources.GetObject("ButtonView.ImageAlign"), System.Drawing.ContentAlignment)
      Me.ButtonView.ImageIndex = CType(resources.GetObject("ButtonView.ImageIndex"), Integer)
      Me.ButtonView.ImeMode = CType(resources.GetObject("ButtonView.ImeMode"), System.Windows.Forms.ImeMode)
      Me.ButtonView.Location = CType(resources.GetObject("ButtonView.Location"), System.Drawing.Point)
      Me.ButtonView.Name = "ButtonView"
      Me.ButtonView.RightToLeft = CType(resources.GetObject("ButtonView.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.ButtonView.Size = CType(resources.GetObject("ButtonView.Size"), System.Drawing.Size)
      Me.ButtonView.TabIndex = CType(resources.GetObject("ButtonView.TabIndex"), Integer)
      Me.ButtonView.Text = resources.GetString("ButtonView.Text")
      Me.ButtonView.TextAlign = CType(resources.GetObject("ButtonView.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.ButtonView, resources.GetString("ButtonView.ToolTip"))
      Me.ButtonView.Visible = CType(resources.GetObject("ButtonView.Visible"), Boolean)
      '
      'ButtonAbout
      '
      Me.ButtonAbout.AccessibleDescription = resources.GetString("ButtonAbout.AccessibleDescription")
      Me.ButtonAbout.AccessibleName = resources.GetString("ButtonAbout.AccessibleName")
      Me.ButtonAbout.Anchor = CType(resources.GetObject("ButtonAbout.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.ButtonAbout.BackColor = System.Drawing.Color.FromArgb(CType(51, Byte), CType(77, Byte), CType(77, Byte))
      Me.ButtonAbout.BackgroundImage = CType(resources.GetObject("ButtonAbout.BackgroundImage"), System.Drawing.Image)
      Me.ButtonAbout.ContextMenu = Me.ContextMenuRight
      Me.ButtonAbout.Dock = CType(resources.GetObject("ButtonAbout.Dock"), System.Windows.Forms.DockStyle)
      Me.ButtonAbout.Enabled = CType(resources.GetObject("ButtonAbout.Enabled"), Boolean)
      Me.ButtonAbout.FlatStyle = CType(resources.GetObject("ButtonAbout.FlatStyle"), System.Windows.Forms.FlatStyle)
      Me.ButtonAbout.Font = CType(resources.GetObject("ButtonAbout.Font"), System.Drawing.Font)
      Me.ButtonAbout.ForeColor = System.Drawing.Color.WhiteSmoke
      Me.ButtonAbout.Image = CType(resources.GetObject("ButtonAbout.Image"), System.Drawing.Image)
      Me.ButtonAbout.ImageAlign = CType(resources.GetObject("ButtonAbout.ImageAlign"), System.Drawing.ContentAlignment)
      Me.ButtonAbout.ImageIndex = CType(resources.GetObject("ButtonAbout.ImageIndex"), Integer)
      Me.ButtonAbout.ImeMode = CType(resources.GetObject("ButtonAbout.ImeMode"), System.Windows.Forms.ImeMode)
      Me.ButtonAbout.Location = CType(resources.GetObject("ButtonAbout.Location"), System.Drawing.Point)
      Me.ButtonAbout.Name = "ButtonAbout"
      Me.ButtonAbout.RightToLeft = CType(resources.GetObject("ButtonAbout.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.ButtonAbout.Size = CType(resources.GetObject("ButtonAbout.Size"), System.Drawing.Size)
      Me.ButtonAbout.TabIndex = CType(resources.GetObject("ButtonAbout.TabIndex"), Integer)
      Me.ButtonAbout.Text = resources.GetString("ButtonAbout.Text")
      Me.ButtonAbout.TextAlign = CType(resources.GetObject("ButtonAbout.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.ButtonAbout, resources.GetString("ButtonAbout.ToolTip"))
      Me.ButtonAbout.Visible = CType(resources.GetObject("ButtonAbout.Visible"), Boolean)
      '
      'ProgressBarView
      '
      Me.ProgressBarView.AccessibleDescription = resources.GetString("ProgressBarView.AccessibleDescription")
      Me.ProgressBarView.AccessibleName = resources.GetString("ProgressBarView.AccessibleName")
      Me.ProgressBarView.Anchor = CType(resources.GetObject("ProgressBarView.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.ProgressBarView.BackgroundImage = CType(resources.GetObject("ProgressBarView.BackgroundImage"), System.Drawing.Image)
      Me.ProgressBarView.Dock = CType(resources.GetObject("ProgressBarView.Dock"), System.Windows.Forms.DockStyle)
      Me.ProgressBarView.Enabled = CType(resources.GetObject("ProgressBarView.Enabled"), Boolean)
      Me.ProgressBarView.Font = CType(resources.GetObject("ProgressBarView.Font"), System.Drawing.Font)
      Me.ProgressBarView.ImeMode = CType(resources.GetObject("ProgressBarView.ImeMode"), System.Windows.Forms.ImeMode)
      Me.ProgressBarView.Location = CType(resources.GetObject("ProgressBarView.Location"), System.Drawing.Point)
      Me.ProgressBarView.Name = "ProgressBarView"
      Me.ProgressBarView.RightToLeft = CType(resources.GetObject("ProgressBarView.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.ProgressBarView.Size = CType(resources.GetObject("ProgressBarView.Size"), System.Drawing.Size)
      Me.ProgressBarView.TabIndex = CType(resources.GetObject("ProgressBarView.TabIndex"), Integer)
      Me.ProgressBarView.Text = resources.GetString("ProgressBarView.Text")
      Me.ToolTip1.SetToolTip(Me.ProgressBarView, resources.GetString("ProgressBarView.ToolTip"))
      Me.ProgressBarView.Visible = CType(resources.GetObject("ProgressBarView.Visible"), Boolean)
      '
      'ButtonSave
      '
      Me.ButtonSave.AccessibleDescription = resources.GetString("ButtonSave.AccessibleDescription")
      Me.ButtonSave.AccessibleName = resources.GetString("ButtonSave.AccessibleName")
      Me.ButtonSave.Anchor = CType(resources.GetObject("ButtonSave.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.ButtonSave.BackColor = System.Drawing.Color.FromArgb(CType(51, Byte), CType(77, Byte), CType(77, Byte))
      Me.ButtonSave.BackgroundImage = CType(resources.GetObject("ButtonSave.BackgroundImage"), System.Drawing.Image)
      Me.ButtonSave.ContextMenu = Me.ContextMenuRight
      Me.ButtonSave.Dock = CType(resources.GetObject("ButtonSave.Dock"), System.Windows.Forms.DockStyle)
      Me.ButtonSave.Enabled = CType(resources.GetObject("ButtonSave.Enabled"), Boolean)
      Me.ButtonSave.FlatStyle = CType(resources.GetObject("ButtonSave.FlatStyle"), System.Windows.Forms.FlatStyle)
      Me.ButtonSave.Font = CType(resources.GetObject("ButtonSave.Font"), System.Drawing.Font)
      Me.ButtonSave.ForeColor = System.Drawing.Color.WhiteSmoke
      Me.ButtonSave.Image = CType(resources.GetObject("ButtonSave.Image"), System.Drawing.Image)
      Me.ButtonSave.ImageAlign = CType(resources.GetObject("ButtonSave.ImageAlign"), System.Drawing.ContentAlignment)
      Me.ButtonSave.ImageIndex = CType(resources.GetObject("ButtonSave.ImageIndex"), Integer)
      Me.ButtonSave.ImeMode = CType(resources.GetObject("ButtonSave.ImeMode"), System.Windows.Forms.ImeMode)
      Me.ButtonSave.Location = CType(resources.GetObject("ButtonSave.Location"), System.Drawing.Point)
      Me.ButtonSave.Name = "ButtonSave"
      Me.ButtonSave.RightToLeft = CType(resources.GetObject("ButtonSave.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.ButtonSave.Size = CType(resources.GetObject("ButtonSave.Size"), System.Drawing.Size)
      Me.ButtonSave.TabIndex = CType(resources.GetObject("ButtonSave.TabIndex"), Integer)
      Me.ButtonSave.Text = resources.GetString("ButtonSave.Text")
      Me.ButtonSave.TextAlign = CType(resources.GetObject("ButtonSave.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.ButtonSave, resources.GetString("ButtonSave.ToolTip"))
      Me.ButtonSave.Visible = CType(resources.GetObject("ButtonSave.Visible"), Boolean)
      '
      'LabelProcess
      '
      Me.LabelProcess.AccessibleDescription = resources.GetString("LabelProcess.AccessibleDescription")
      Me.LabelProcess.AccessibleName = resources.GetString("LabelProcess.AccessibleName")
      Me.LabelProcess.Anchor = CType(resources.GetObject("LabelProcess.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.LabelProcess.AutoSize = CType(resources.GetObject("LabelProcess.AutoSize"), Boolean)
      Me.LabelProcess.ContextMenu = Me.ContextMenuRight
      Me.LabelProcess.Dock = CType(resources.GetObject("LabelProcess.Dock"), System.Windows.Forms.DockStyle)
      Me.LabelProcess.Enabled = CType(resources.GetObject("LabelProcess.Enabled"), Boolean)
      Me.LabelProcess.Font = CType(resources.GetObject("LabelProcess.Font"), System.Drawing.Font)
      Me.LabelProcess.ForeColor = System.Drawing.Color.FromArgb(CType(204, Byte), CType(255, Byte), CType(0, Byte))
      Me.LabelProcess.Image = CType(resources.GetObject("LabelProcess.Image"), System.Drawing.Image)
      Me.LabelProcess.ImageAlign = CType(resources.GetObject("LabelProcess.ImageAlign"), System.Drawing.ContentAlignment)
      Me.LabelProcess.ImageIndex = CType(resources.GetObject("LabelProcess.ImageIndex"), Integer)
      Me.LabelProcess.ImeMode = CType(resources.GetObject("LabelProcess.ImeMode"), System.Windows.Forms.ImeMode)
      Me.LabelProcess.Location = CType(resources.GetObject("LabelProcess.Location"), System.Drawing.Point)
      Me.LabelProcess.Name = "LabelProcess"
      Me.LabelProcess.RightToLeft = CType(resources.GetObject("LabelProcess.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.LabelProcess.Size = CType(resources.GetObject("LabelProcess.Size"), System.Drawing.Size)
      Me.LabelProcess.TabIndex = CType(resources.GetObject("LabelProcess.TabIndex"), Integer)
      Me.LabelProcess.Text = resources.GetString("LabelProcess.Text")
      Me.LabelProcess.TextAlign = CType(resources.GetObject("LabelProcess.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.LabelProcess, resources.GetString("LabelProcess.ToolTip"))
      Me.LabelProcess.Visible = CType(resources.GetObject("LabelProcess.Visible"), Boolean)
      '
      'PictureBoxThumbnail
      '
      Me.PictureBoxThumbnail.AccessibleDescription = resources.GetString("PictureBoxThumbnail.AccessibleDescription")
      Me.PictureBoxThumbnail.AccessibleName = resources.GetString("PictureBoxThumbnail.AccessibleName")
      Me.PictureBoxThumbnail.Anchor = CType(resources.GetObject("PictureBoxThumbnail.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBoxThumbnail.BackColor = System.Drawing.Color.FromArgb(CType(64, Byte), CType(64, Byte), CType(64, Byte))
      Me.PictureBoxThumbnail.BackgroundImage = CType(resources.GetObject("PictureBoxThumbnail.BackgroundImage"), System.Drawing.Image)
      Me.PictureBoxThumbnail.ContextMenu = Me.ContextMenuRight
      Me.PictureBoxThumbnail.Cursor = System.Windows.Forms.Cursors.Default
      Me.PictureBoxThumbnail.Dock = CType(resources.GetObject("PictureBoxThumbnail.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBoxThumbnail.Enabled = CType(resources.GetObject("PictureBoxThumbnail.Enabled"), Boolean)
      Me.PictureBoxThumbnail.Font = CType(resources.GetObject("PictureBoxThumbnail.Font"), System.Drawing.Font)
      Me.PictureBoxThumbnail.Image = CType(resources.GetObject("PictureBoxThumbnail.Image"), System.Drawing.Image)
      Me.PictureBoxThumbnail.ImeMode = CType(resources.GetObject("PictureBoxThumbnail.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBoxThumbnail.Location = CType(resources.GetObject("PictureBoxThumbnail.Location"), System.Drawing.Point)
      Me.PictureBoxThumbnail.Name = "PictureBoxThumbnail"
      Me.PictureBoxThumbnail.RightToLeft = CType(resources.GetObject("PictureBoxThumbnail.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBoxThumbnail.Size = CType(resources.GetObject("PictureBoxThumbnail.Size"), System.Drawing.Size)
      Me.PictureBoxThumbnail.SizeMode = CType(resources.GetObject("PictureBoxThumbnail.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBoxThumbnail.TabIndex = CType(resources.GetObject("PictureBoxThumbnail.TabIndex"), Integer)
      Me.PictureBoxThumbnail.TabStop = False
      Me.PictureBoxThumbnail.Text = resources.GetString("PictureBoxThumbnail.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBoxThumbnail, resources.GetString("PictureBoxThumbnail.ToolTip"))
      Me.PictureBoxThumbnail.Visible = CType(resources.GetObject("PictureBoxThumbnail.Visible"), Boolean)
      '
      'ButtonRotateL
      '
      Me.ButtonRotateL.AccessibleDescription = resources.GetString("ButtonRotateL.AccessibleDescription")
      Me.ButtonRotateL.AccessibleName = resources.GetString("ButtonRotateL.AccessibleName")
      Me.ButtonRotateL.Anchor = CType(resources.GetObject("ButtonRotateL.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.ButtonRotateL.BackColor = System.Drawing.Color.FromArgb(CType(51, Byte), CType(77, Byte), CType(77, Byte))
      Me.ButtonRotateL.BackgroundImage = CType(resources.GetObject("ButtonRotateL.BackgroundImage"), System.Drawing.Image)
      Me.ButtonRotateL.Dock = CType(resources.GetObject("ButtonRotateL.Dock"), System.Windows.Forms.DockStyle)
      Me.ButtonRotateL.Enabled = CType(resources.GetObject("ButtonRotateL.Enabled"), Boolean)
      Me.ButtonRotateL.FlatStyle = CType(resources.GetObject("ButtonRotateL.FlatStyle"), System.Windows.Forms.FlatStyle)
      Me.ButtonRotateL.Font = CType(resources.GetObject("ButtonRotateL.Font"), System.Drawing.Font)
      Me.ButtonRotateL.ForeColor = System.Drawing.Color.WhiteSmoke
      Me.ButtonRotateL.Image = CType(resources.GetObject("ButtonRotateL.Image"), System.Drawing.Image)
      Me.ButtonRotateL.ImageAlign = CType(resources.GetObject("ButtonRotateL.ImageAlign"), System.Drawing.ContentAlignment)
      Me.ButtonRotateL.ImageIndex = CType(resources.GetObject("ButtonRotateL.ImageIndex"), Integer)
      Me.ButtonRotateL.ImeMode = CType(resources.GetObject("ButtonRotateL.ImeMode"), System.Windows.Forms.ImeMode)
      Me.ButtonRotateL.Location = CType(resources.GetObject("ButtonRotateL.Location"), System.Drawing.Point)
      Me.ButtonRotateL.Name = "ButtonRotateL"
      Me.ButtonRotateL.RightToLeft = CType(resources.GetObject("ButtonRotateL.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.ButtonRotateL.Size = CType(resources.GetObject("ButtonRotateL.Size"), System.Drawing.Size)
      Me.ButtonRotateL.TabIndex = CType(resources.GetObject("ButtonRotateL.TabIndex"), Integer)
      Me.ButtonRotateL.Text = resources.GetString("ButtonRotateL.Text")
      Me.ButtonRotateL.TextAlign = CType(resources.GetObject("ButtonRotateL.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.ButtonRotateL, resources.GetString("ButtonRotateL.ToolTip"))
      Me.ButtonRotateL.Visible = CType(resources.GetObject("ButtonRotateL.Visible"), Boolean)
      '
      'ButtonRotateR
      '
      Me.ButtonRotateR.AccessibleDescription = resources.GetString("ButtonRotateR.AccessibleDescription")
      Me.ButtonRotateR.AccessibleName = resources.GetString("ButtonRotateR.AccessibleName")
      Me.ButtonRotateR.Anchor = CType(resources.GetObject("ButtonRotateR.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.ButtonRotateR.BackColor = System.Drawing.Color.FromArgb(CType(51, Byte), CType(77, Byte), CType(77, Byte))
      Me.ButtonRotateR.BackgroundImage = CType(resources.GetObject("ButtonRotateR.BackgroundImage"), System.Drawing.Image)
      Me.ButtonRotateR.Dock = CType(resources.GetObject("ButtonRotateR.Dock"), System.Windows.Forms.DockStyle)
      Me.ButtonRotateR.Enabled = CType(resources.GetObject("ButtonRotateR.Enabled"), Boolean)
      Me.ButtonRotateR.FlatStyle = CType(resources.GetObject("ButtonRotateR.FlatStyle"), System.Windows.Forms.FlatStyle)
      Me.ButtonRotateR.Font = CType(resources.GetObject("ButtonRotateR.Font"), System.Drawing.Font)
      Me.ButtonRotateR.ForeColor = System.Drawing.Color.WhiteSmoke
      Me.ButtonRotateR.Image = CType(resources.GetObject("ButtonRotateR.Image"), System.Drawing.Image)
      Me.ButtonRotateR.ImageAlign = CType(resources.GetObject("ButtonRotateR.ImageAlign"), System.Drawing.ContentAlignment)
      Me.ButtonRotateR.ImageIndex = CType(resources.GetObject("ButtonRotateR.ImageIndex"), Integer)
      Me.ButtonRotateR.ImeMode = CType(resources.GetObject("ButtonRotateR.ImeMode"), System.Windows.Forms.ImeMode)
      Me.ButtonRotateR.Location = CType(resources.GetObject("ButtonRotateR.Location"), System.Drawing.Point)
      Me.ButtonRotateR.Name = "ButtonRotateR"
      Me.ButtonRotateR.RightToLeft = CType(resources.GetObject("ButtonRotateR.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.ButtonRotateR.Size = CType(resources.GetObject("ButtonRotateR.Size"), System.Drawing.Size)
      Me.ButtonRotateR.TabIndex = CType(resources.GetObject("ButtonRotateR.TabIndex"), Integer)
      Me.ButtonRotateR.Text = resources.GetString("ButtonRotateR.Text")
      Me.ButtonRotateR.TextAlign = CType(resources.GetObject("ButtonRotateR.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.ButtonRotateR, resources.GetString("ButtonRotateR.ToolTip"))
      Me.ButtonRotateR.Visible = CType(resources.GetObject("ButtonRotateR.Visible"), Boolean)
      '
      'PictureBoxAD
      '
      Me.PictureBoxAD.AccessibleDescription = resources.GetString("PictureBoxAD.AccessibleDescription")
      Me.PictureBoxAD.AccessibleName = resources.GetString("PictureBoxAD.AccessibleName")
      Me.PictureBoxAD.Anchor = CType(resources.GetObject("PictureBoxAD.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBoxAD.BackColor = System.Drawing.Color.FromArgb(CType(62, Byte), CType(94, Byte), CType(94, Byte))
      Me.PictureBoxAD.BackgroundImage = CType(resources.GetObject("PictureBoxAD.BackgroundImage"), System.Drawing.Image)
      Me.PictureBoxAD.Cursor = System.Windows.Forms.Cursors.Hand
      Me.PictureBoxAD.Dock = CType(resources.GetObject("PictureBoxAD.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBoxAD.Enabled = CType(resources.GetObject("PictureBoxAD.Enabled"), Boolean)
      Me.PictureBoxAD.Font = CType(resources.GetObject("PictureBoxAD.Font"), System.Drawing.Font)
      Me.PictureBoxAD.Image = CType(resources.GetObject("PictureBoxAD.Image"), System.Drawing.Image)
      Me.PictureBoxAD.ImeMode = CType(resources.GetObject("PictureBoxAD.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBoxAD.Location = CType(resources.GetObject("PictureBoxAD.Location"), System.Drawing.Point)
      Me.PictureBoxAD.Name = "PictureBoxAD"
      Me.PictureBoxAD.RightToLeft = CType(resources.GetObject("PictureBoxAD.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBoxAD.Size = CType(resources.GetObject("PictureBoxAD.Size"), System.Drawing.Size)
      Me.PictureBoxAD.SizeMode = CType(resources.GetObject("PictureBoxAD.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBoxAD.TabIndex = CType(resources.GetObject("PictureBoxAD.TabIndex"), Integer)
      Me.PictureBoxAD.TabStop = False
      Me.PictureBoxAD.Text = resources.GetString("PictureBoxAD.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBoxAD, resources.GetString("PictureBoxAD.ToolTip"))
      Me.PictureBoxAD.Visible = CType(resources.GetObject("PictureBoxAD.Visible"), Boolean)
      '
      'Panel1
      '
      Me.Panel1.AccessibleDescription = resources.GetString("Panel1.AccessibleDescription")
      Me.Panel1.AccessibleName = resources.GetString("Panel1.AccessibleName")
      Me.Panel1.Anchor = CType(resources.GetObject("Panel1.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.Panel1.AutoScroll = CType(resources.GetObject("Panel1.AutoScroll"), Boolean)
      Me.Panel1.AutoScrollMargin = CType(resources.GetObject("Panel1.AutoScrollMargin"), System.Drawing.Size)
      Me.Panel1.AutoScrollMinSize = CType(resources.GetObject("Panel1.AutoScrollMinSize"), System.Drawing.Size)
      Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(64, Byte), CType(64, Byte), CType(64, Byte))
      Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
      Me.Panel1.Controls.Add(Me.PictureBoxMain)
      Me.Panel1.Dock = CType(resources.GetObject("Panel1.Dock"), System.Windows.Forms.DockStyle)
      Me.Panel1.Enabled = CType(resources.GetObject("Panel1.Enabled"), Boolean)
      Me.Panel1.Font = CType(resources.GetObject("Panel1.Font"), System.Drawing.Font)
      Me.Panel1.ImeMode = CType(resources.GetObject("Panel1.ImeMode"), System.Windows.Forms.ImeMode)
      Me.Panel1.Location = CType(resources.GetObject("Panel1.Location"), System.Drawing.Point)
      Me.Panel1.Name = "Panel1"
      Me.Panel1.RightToLeft = CType(resources.GetObject("Panel1.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.Panel1.Size = CType(resources.GetObject("Panel1.Size"), System.Drawing.Size)
      Me.Panel1.TabIndex = CType(resources.GetObject("Panel1.TabIndex"), Integer)
      Me.Panel1.Text = resources.GetString("Panel1.Text")
      Me.ToolTip1.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
      Me.Panel1.Visible = CType(resources.GetObject("Panel1.Visible"), Boolean)
      '
      'PictureBoxMain
      '
      Me.PictureBoxMain.AccessibleDescription = resources.GetString("PictureBoxMain.AccessibleDescription")
      Me.PictureBoxMain.AccessibleName = resources.GetString("PictureBoxMain.AccessibleName")
      Me.PictureBoxMain.Anchor = CType(resources.GetObject("PictureBoxMain.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBoxMain.BackgroundImage = CType(resources.GetObject("PictureBoxMain.BackgroundImage"), System.Drawing.Image)
      Me.PictureBoxMain.Dock = CType(resources.GetObject("PictureBoxMain.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBoxMain.Enabled = CType(resources.GetObject("PictureBoxMain.Enabled"), Boolean)
      Me.PictureBoxMain.Font = CType(resources.GetObject("PictureBoxMain.Font"), System.Drawing.Font)
      Me.PictureBoxMain.Image = CType(resources.GetObject("PictureBoxMain.Image"), System.Drawing.Image)
      Me.PictureBoxMain.ImeMode = CType(resources.GetObject("PictureBoxMain.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBoxMain.Location = CType(resources.GetObject("PictureBoxMain.Location"), System.Drawing.Point)
      Me.PictureBoxMain.Name = "PictureBoxMain"
      Me.PictureBoxMain.RightToLeft = CType(resources.GetObject("PictureBoxMain.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBoxMain.Size = CType(resources.GetObject("PictureBoxMain.Size"), System.Drawing.Size)
      Me.PictureBoxMain.SizeMode = CType(resources.GetObject("PictureBoxMain.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBoxMain.TabIndex = CType(resources.GetObject("PictureBoxMain.TabIndex"), Integer)
      Me.PictureBoxMain.TabStop = False
      Me.PictureBoxMain.Text = resources.GetString("PictureBoxMain.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBoxMain, resources.GetString("PictureBoxMain.ToolTip"))
      Me.PictureBoxMain.Visible = CType(resources.GetObject("PictureBoxMain.Visible"), Boolean)
      '
      'ButtonZoomIn
      '
      Me.ButtonZoomIn.AccessibleDescription = resources.GetString("ButtonZoomIn.AccessibleDescription")
      Me.ButtonZoomIn.AccessibleName = resources.GetString("ButtonZoomIn.AccessibleName")
      Me.ButtonZoomIn.Anchor = CType(resources.GetObject("ButtonZoomIn.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.ButtonZoomIn.BackColor = System.Drawing.Color.FromArgb(CType(51, Byte), CType(77, Byte), CType(77, Byte))
      Me.ButtonZoomIn.BackgroundImage = CType(resources.GetObject("ButtonZoomIn.BackgroundImage"), System.Drawing.Image)
      Me.ButtonZoomIn.Dock = CType(resources.GetObject("ButtonZoomIn.Dock"), System.Windows.Forms.DockStyle)
      Me.ButtonZoomIn.Enabled = CType(resources.GetObject("ButtonZoomIn.Enabled"), Boolean)
      Me.ButtonZoomIn.FlatStyle = CType(resources.GetObject("ButtonZoomIn.FlatStyle"), System.Windows.Forms.FlatStyle)
      Me.ButtonZoomIn.Font = CType(resources.GetObject("ButtonZoomIn.Font"), System.Drawing.Font)
      Me.ButtonZoomIn.Image = CType(resources.GetObject("ButtonZoomIn.Image"), System.Drawing.Image)
      Me.ButtonZoomIn.ImageAlign = CType(resources.GetObject("ButtonZoomIn.ImageAlign"), System.Drawing.ContentAlignment)
      Me.ButtonZoomIn.ImageIndex = CType(resources.GetObject("ButtonZoomIn.ImageIndex"), Integer)
      Me.ButtonZoomIn.ImeMode = CType(resources.GetObject("ButtonZoomIn.ImeMode"), System.Windows.Forms.ImeMode)
      Me.ButtonZoomIn.Location = CType(resources.GetObject("ButtonZoomIn.Location"), System.Drawing.Point)
      Me.ButtonZoomIn.Name = "ButtonZoomIn"
      Me.ButtonZoomIn.RightToLeft = CType(resources.GetObject("ButtonZoomIn.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.ButtonZoomIn.Size = CType(resources.GetObject("ButtonZoomIn.Size"), System.Drawing.Size)
      Me.ButtonZoomIn.TabIndex = CType(resources.GetObject("ButtonZoomIn.TabIndex"), Integer)
      Me.ButtonZoomIn.Text = resources.GetString("ButtonZoomIn.Text")
      Me.ButtonZoomIn.TextAlign = CType(resources.GetObject("ButtonZoomIn.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.ButtonZoomIn, resources.GetString("ButtonZoomIn.ToolTip"))
      Me.ButtonZoomIn.Visible = CType(resources.GetObject("ButtonZoomIn.Visible"), Boolean)
      '
      'ButtonZoomOut
      '
      Me.ButtonZoomOut.AccessibleDescription = resources.GetString("ButtonZoomOut.AccessibleDescription")
      Me.ButtonZoomOut.AccessibleName = resources.GetString("ButtonZoomOut.AccessibleName")
      Me.ButtonZoomOut.Anchor = CType(resources.GetObject("ButtonZoomOut.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.ButtonZoomOut.BackColor = System.Drawing.Color.FromArgb(CType(51, Byte), CType(77, Byte), CType(77, Byte))
      Me.ButtonZoomOut.BackgroundImage = CType(resources.GetObject("ButtonZoomOut.BackgroundImage"), System.Drawing.Image)
      Me.ButtonZoomOut.Dock = CType(resources.GetObject("ButtonZoomOut.Dock"), System.Windows.Forms.DockStyle)
      Me.ButtonZoomOut.Enabled = CType(resources.GetObject("ButtonZoomOut.Enabled"), Boolean)
      Me.ButtonZoomOut.FlatStyle = CType(resources.GetObject("ButtonZoomOut.FlatStyle"), System.Windows.Forms.FlatStyle)
      Me.ButtonZoomOut.Font = CType(resources.GetObject("ButtonZoomOut.Font"), System.Drawing.Font)
      Me.ButtonZoomOut.Image = CType(resources.GetObject("ButtonZoomOut.Image"), System.Drawing.Image)
      Me.ButtonZoomOut.ImageAlign = CType(resources.GetObject("ButtonZoomOut.ImageAlign"), System.Drawing.ContentAlignment)
      Me.ButtonZoomOut.ImageIndex = CType(resources.GetObject("ButtonZoomOut.ImageIndex"), Integer)
      Me.ButtonZoomOut.ImeMode = CType(resources.GetObject("ButtonZoomOut.ImeMode"), System.Windows.Forms.ImeMode)
      Me.ButtonZoomOut.Location = CType(resources.GetObject("ButtonZoomOut.Location"), System.Drawing.Point)
      Me.ButtonZoomOut.Name = "ButtonZoomOut"
      Me.ButtonZoomOut.RightToLeft = CType(resources.GetObject("ButtonZoomOut.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.ButtonZoomOut.Size = CType(resources.GetObject("ButtonZoomOut.Size"), System.Drawing.Size)
      Me.ButtonZoomOut.TabIndex = CType(resources.GetObject("ButtonZoomOut.TabIndex"), Integer)
      Me.ButtonZoomOut.Text = resources.GetString("ButtonZoomOut.Text")
      Me.ButtonZoomOut.TextAlign = CType(resources.GetObject("ButtonZoomOut.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.ButtonZoomOut, resources.GetString("ButtonZoomOut.ToolTip"))
      Me.ButtonZoomOut.Visible = CType(resources.GetObject("ButtonZoomOut.Visible"), Boolean)
      '
      'LabelZoom
      '
      Me.LabelZoom.AccessibleDescription = resources.GetString("LabelZoom.AccessibleDescription")
      Me.LabelZoom.AccessibleName = resources.GetString("LabelZoom.AccessibleName")
      Me.LabelZoom.Anchor = CType(resources.GetObject("LabelZoom.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.LabelZoom.AutoSize = CType(resources.GetObject("LabelZoom.AutoSize"), Boolean)
      Me.LabelZoom.BackColor = System.Drawing.Color.FromArgb(CType(51, Byte), CType(77, Byte), CType(77, Byte))
      Me.LabelZoom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.LabelZoom.Dock = CType(resources.GetObject("LabelZoom.Dock"), System.Windows.Forms.DockStyle)
      Me.LabelZoom.Enabled = CType(resources.GetObject("LabelZoom.Enabled"), Boolean)
      Me.LabelZoom.Font = CType(resources.GetObject("LabelZoom.Font"), System.Drawing.Font)
      Me.LabelZoom.ForeColor = System.Drawing.Color.WhiteSmoke
      Me.LabelZoom.Image = CType(resources.GetObject("LabelZoom.Image"), System.Drawing.Image)
      Me.LabelZoom.ImageAlign = CType(resources.GetObject("LabelZoom.ImageAlign"), System.Drawing.ContentAlignment)
      Me.LabelZoom.ImageIndex = CType(resources.GetObject("LabelZoom.ImageIndex"), Integer)
      Me.LabelZoom.ImeMode = CType(resources.GetObject("LabelZoom.ImeMode"), System.Windows.Forms.ImeMode)
      Me.LabelZoom.Location = CType(resources.GetObject("LabelZoom.Location"), System.Drawing.Point)
      Me.LabelZoom.Name = "LabelZoom"
      Me.LabelZoom.RightToLeft = CType(resources.GetObject("LabelZoom.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.LabelZoom.Size = CType(resources.GetObject("LabelZoom.Size"), System.Drawing.Size)
      Me.LabelZoom.TabIndex = CType(resources.GetObject("LabelZoom.TabIndex"), Integer)
      Me.LabelZoom.Text = resources.GetString("LabelZoom.Text")
      Me.LabelZoom.TextAlign = CType(resources.GetObject("LabelZoom.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.LabelZoom, resources.GetString("LabelZoom.ToolTip"))
      Me.LabelZoom.Visible = CType(resources.GetObject("LabelZoom.Visible"), Boolean)
      '
      'PictureBoxLogo
      '
      Me.PictureBoxLogo.AccessibleDescription = resources.GetString("PictureBoxLogo.AccessibleDescription")
      Me.PictureBoxLogo.AccessibleName = resources.GetString("PictureBoxLogo.AccessibleName")
      Me.PictureBoxLogo.Anchor = CType(resources.GetObject("PictureBoxLogo.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.PictureBoxLogo.BackgroundImage = CType(resources.GetObject("PictureBoxLogo.BackgroundImage"), System.Drawing.Image)
      Me.PictureBoxLogo.Cursor = System.Windows.Forms.Cursors.Hand
      Me.PictureBoxLogo.Dock = CType(resources.GetObject("PictureBoxLogo.Dock"), System.Windows.Forms.DockStyle)
      Me.PictureBoxLogo.Enabled = CType(resources.GetObject("PictureBoxLogo.Enabled"), Boolean)
      Me.PictureBoxLogo.Font = CType(resources.GetObject("PictureBoxLogo.Font"), System.Drawing.Font)
      Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
      Me.PictureBoxLogo.ImeMode = CType(resources.GetObject("PictureBoxLogo.ImeMode"), System.Windows.Forms.ImeMode)
      Me.PictureBoxLogo.Location = CType(resources.GetObject("PictureBoxLogo.Location"), System.Drawing.Point)
      Me.PictureBoxLogo.Name = "PictureBoxLogo"
      Me.PictureBoxLogo.RightToLeft = CType(resources.GetObject("PictureBoxLogo.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.PictureBoxLogo.Size = CType(resources.GetObject("PictureBoxLogo.Size"), System.Drawing.Size)
      Me.PictureBoxLogo.SizeMode = CType(resources.GetObject("PictureBoxLogo.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
      Me.PictureBoxLogo.TabIndex = CType(resources.GetObject("PictureBoxLogo.TabIndex"), Integer)
      Me.PictureBoxLogo.TabStop = False
      Me.PictureBoxLogo.Text = resources.GetString("PictureBoxLogo.Text")
      Me.ToolTip1.SetToolTip(Me.PictureBoxLogo, resources.GetString("PictureBoxLogo.ToolTip"))
      Me.PictureBoxLogo.Visible = CType(resources.GetObject("PictureBoxLogo.Visible"), Boolean)
      '
      'Label2
      '
      Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
      Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
      Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
      Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
      Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
      Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
      Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
      Me.Label2.ForeColor = System.Drawing.Color.Black
      Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
      Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
      Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
      Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
      Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
      Me.Label2.Name = "Label2"
      Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
      Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
      Me.Label2.Text = resources.GetString("Label2.Text")
      Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
      Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
      Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
      '
      'OpenFileDialog
      '
      Me.OpenFileDialog.Filter = resources.GetString("OpenFileDialog.Filter")
      Me.OpenFileDialog.Title = resources.GetString("OpenFileDialog.Title")
      '
      'SaveFileDialog
      '
      Me.SaveFileDialog.Filter = resources.GetString("SaveFileDialog.Filter")
      Me.SaveFileDialog.Title = resources.GetString("SaveFileDialog.Title")
      '
      'MainForm
      '
      Me.AcceptButton = Me.ButtonApply
      Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
      Me.AccessibleName = resources.GetString("$this.AccessibleName")
      Me.AllowDrop = True
      Me.AutoScale = False
      Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
      Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
      Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
      Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
      Me.BackColor = System.Drawing.Color.FromArgb(CType(62, Byte), CType(94, Byte), CType(94, Byte))
      Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
      Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
      Me.Controls.Add(Me.Label2)
      Me.Controls.Add(Me.PictureBoxLogo)
      Me.Controls.Add(Me.LabelZoom)
      Me.Controls.Add(Me.ButtonZoomOut)
      Me.Controls.Add(Me.ButtonZoomIn)
      Me.Controls.Add(Me.Panel1)
      Me.Controls.Add(Me.PictureBoxAD)
      Me.Controls.Add(Me.ButtonRotateR)
      Me.Controls.Add(Me.ButtonRotateL)
      Me.Controls.Add(Me.PictureBoxThumbnail)
      Me.Controls.Add(Me.LabelProcess)
      Me.Controls.Add(Me.ButtonSave)
      Me.Controls.Add(Me.ProgressBarView)
      Me.Controls.Add(Me.ButtonAbout)
      Me.Controls.Add(Me.GroupBox1)
      Me.Controls.Add(Me.ButtonOpen)
      Me.Controls.Add(Me.ButtonExit)
      Me.DockPadding.All = 8
      Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
      Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
      Me.ForeColor = System.Drawing.Color.WhiteSmoke
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
      Me.KeyPreview = True
      Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
      Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
      Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
      Me.Name = "MainForm"
      Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
      Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
      Me.Text = resources.GetString("$this.Text")
      Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
      Me.GroupBox1.ResumeLayout(False)
      CType(Me.TrackBarFilter, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TrackBarSharp, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TrackBarBlurLevel, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TrackBarSkinLevel, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TrackBarWhiteBalance, System.ComponentModel.ISupportInitialize).EndInit()
      Me.Panel1.ResumeLayout(False)
      Me.ResumeLayout(False)

   End Sub

#End Region

End Class
