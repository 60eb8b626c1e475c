<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SaveOptionFrom
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button

    'Windows Form 設計工具» 所需
    Private components As System.ComponentModel.IContainer

    '注意: 以下為「Windows Form 設計工具」所需的程序
    '可以使用「Windows Form 設計工具」修改它。
    '請不要使用程式碼編輯器進行修改。
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxJpg As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxSaveExif As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SaveOptionFrom))
        Me.Button1 = New System.Windows.Forms.Button
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBoxJpg = New System.Windows.Forms.GroupBox
        Me.CheckBoxSaveExif = New System.Windows.Forms.CheckBox
        Me.Button2 = New System.Windows.Forms.Button
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxJpg.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = resources.GetString("Button1.AccessibleDescription")
        Me.Button1.AccessibleName = resources.GetString("Button1.AccessibleName")
        Me.Button1.Anchor = CType(resources.GetObject("Button1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Dock = CType(resources.GetObject("Button1.Dock"), System.Windows.Forms.DockStyle)
        Me.Button1.Enabled = CType(resources.GetObject("Button1.Enabled"), Boolean)
        Me.Button1.FlatStyle = CType(resources.GetObject("Button1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Button1.Font = CType(resources.GetObject("Button1.Font"), System.Drawing.Font)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = CType(resources.GetObject("Button1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Button1.ImageIndex = CType(resources.GetObject("Button1.ImageIndex"), Integer)
        Me.Button1.ImeMode = CType(resources.GetObject("Button1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Button1.Location = CType(resources.GetObject("Button1.Location"), System.Drawing.Point)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = CType(resources.GetObject("Button1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Button1.Size = CType(resources.GetObject("Button1.Size"), System.Drawing.Size)
        Me.Button1.TabIndex = CType(resources.GetObject("Button1.TabIndex"), Integer)
        Me.Button1.Text = resources.GetString("Button1.Text")
        Me.Button1.TextAlign = CType(resources.GetObject("Button1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Button1.Visible = CType(resources.GetObject("Button1.Visible"), Boolean)
        '
        'TrackBar1
        '
        Me.TrackBar1.AccessibleDescription = resources.GetString("TrackBar1.AccessibleDescription")
        Me.TrackBar1.AccessibleName = resources.GetString("TrackBar1.AccessibleName")
        Me.TrackBar1.Anchor = CType(resources.GetObject("TrackBar1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TrackBar1.BackgroundImage = CType(resources.GetObject("TrackBar1.BackgroundImage"), System.Drawing.Image)
        Me.TrackBar1.Dock = CType(resources.GetObject("TrackBar1.Dock"), System.Windows.Forms.DockStyle)
        Me.TrackBar1.Enabled = CType(resources.GetObject("TrackBar1.Enabled"), Boolean)
        Me.TrackBar1.Font = CType(resources.GetObject("TrackBar1.Font"), System.Drawing.Font)
        Me.TrackBar1.ImeMode = CType(resources.GetObject("TrackBar1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TrackBar1.LargeChange = 10
        Me.TrackBar1.Location = CType(resources.GetObject("TrackBar1.Location"), System.Drawing.Point)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Minimum = 30
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Orientation = CType(resources.GetObject("TrackBar1.Orientation"), System.Windows.Forms.Orientation)
        Me.TrackBar1.RightToLeft = CType(resources.GetObject("TrackBar1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TrackBar1.Size = CType(resources.GetObject("TrackBar1.Size"), System.Drawing.Size)
        Me.TrackBar1.TabIndex = CType(resources.GetObject("TrackBar1.TabIndex"), Integer)
        Me.TrackBar1.Text = resources.GetString("TrackBar1.Text")
        Me.TrackBar1.TickFrequency = 10
        Me.TrackBar1.Value = 90
        Me.TrackBar1.Visible = CType(resources.GetObject("TrackBar1.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
        Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CType(resources.GetObject("Label4.Enabled"), Boolean)
        Me.Label4.Font = CType(resources.GetObject("Label4.Font"), System.Drawing.Font)
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = CType(resources.GetObject("Label4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label4.ImageIndex = CType(resources.GetObject("Label4.ImageIndex"), Integer)
        Me.Label4.ImeMode = CType(resources.GetObject("Label4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.Point)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = CType(resources.GetObject("Label4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label4.Size = CType(resources.GetObject("Label4.Size"), System.Drawing.Size)
        Me.Label4.TabIndex = CType(resources.GetObject("Label4.TabIndex"), Integer)
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = CType(resources.GetObject("Label4.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label4.Visible = CType(resources.GetObject("Label4.Visible"), Boolean)
        '
        'GroupBoxJpg
        '
        Me.GroupBoxJpg.AccessibleDescription = resources.GetString("GroupBoxJpg.AccessibleDescription")
        Me.GroupBoxJpg.AccessibleName = resources.GetString("GroupBoxJpg.AccessibleName")
        Me.GroupBoxJpg.Anchor = CType(resources.GetObject("GroupBoxJpg.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxJpg.BackgroundImage = CType(resources.GetObject("GroupBoxJpg.BackgroundImage"), System.Drawing.Image)
        Me.GroupBoxJpg.Controls.Add(Me.Label3)
        Me.GroupBoxJpg.Controls.Add(Me.TrackBar1)
        Me.GroupBoxJpg.Controls.Add(Me.Label4)
        Me.GroupBoxJpg.Dock = CType(resources.GetObject("GroupBoxJpg.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBoxJpg.Enabled = CType(resources.GetObject("GroupBoxJpg.Enabled"), Boolean)
        Me.GroupBoxJpg.Font = CType(resources.GetObject("GroupBoxJpg.Font"), System.Drawing.Font)
        Me.GroupBoxJpg.ImeMode = CType(resources.GetObject("GroupBoxJpg.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBoxJpg.Location = CType(resources.GetObject("GroupBoxJpg.Location"), System.Drawing.Point)
        Me.GroupBoxJpg.Name = "GroupBoxJpg"
        Me.GroupBoxJpg.RightToLeft = CType(resources.GetObject("GroupBoxJpg.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBoxJpg.Size = CType(resources.GetObject("GroupBoxJpg.Size"), System.Drawing.Size)
        Me.GroupBoxJpg.TabIndex = CType(resources.GetObject("GroupBoxJpg.TabIndex"), Integer)
        Me.GroupBoxJpg.TabStop = False
        Me.GroupBoxJpg.Text = resources.GetString("GroupBoxJpg.Text")
        Me.GroupBoxJpg.Visible = CType(resources.GetObject("GroupBoxJpg.Visible"), Boolean)
        '
        'CheckBoxSaveExif
        '
        Me.CheckBoxSaveExif.AccessibleDescription = resources.GetString("CheckBoxSaveExif.AccessibleDescription")
        Me.CheckBoxSaveExif.AccessibleName = resources.GetString("CheckBoxSaveExif.AccessibleName")
        Me.CheckBoxSaveExif.Anchor = CType(resources.GetObject("CheckBoxSaveExif.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxSaveExif.Appearance = CType(resources.GetObject("CheckBoxSaveExif.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxSaveExif.BackgroundImage = CType(resources.GetObject("CheckBoxSaveExif.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxSaveExif.CheckAlign = CType(resources.GetObject("CheckBoxSaveExif.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxSaveExif.Dock = CType(resources.GetObject("CheckBoxSaveExif.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxSaveExif.Enabled = CType(resources.GetObject("CheckBoxSaveExif.Enabled"), Boolean)
        Me.CheckBoxSaveExif.FlatStyle = CType(resources.GetObject("CheckBoxSaveExif.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxSaveExif.Font = CType(resources.GetObject("CheckBoxSaveExif.Font"), System.Drawing.Font)
        Me.CheckBoxSaveExif.Image = CType(resources.GetObject("CheckBoxSaveExif.Image"), System.Drawing.Image)
        Me.CheckBoxSaveExif.ImageAlign = CType(resources.GetObject("CheckBoxSaveExif.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxSaveExif.ImageIndex = CType(resources.GetObject("CheckBoxSaveExif.ImageIndex"), Integer)
        Me.CheckBoxSaveExif.ImeMode = CType(resources.GetObject("CheckBoxSaveExif.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxSaveExif.Location = CType(resources.GetObject("CheckBoxSaveExif.Location"), System.Drawing.Point)
        Me.CheckBoxSaveExif.Name = "CheckBoxSaveExif"
        Me.CheckBoxSaveExif.RightToLeft = CType(resources.GetObject("CheckBoxSaveExif.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxSaveExif.Size = CType(resources.GetObject("CheckBoxSaveExif.Size"), System.Drawing.Size)
        Me.CheckBoxSaveExif.TabIndex = CType(resources.GetObject("CheckBoxSaveExif.TabIndex"), Integer)
        Me.CheckBoxSaveExif.Text = resources.GetString("CheckBoxSaveExif.Text")
        Me.CheckBoxSaveExif.TextAlign = CType(resources.GetObject("CheckBoxSaveExif.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxSaveExif.Visible = CType(resources.GetObject("CheckBoxSaveExif.Visible"), Boolean)
        '
        'Button2
        '
        Me.Button2.AccessibleDescription = resources.GetString("Button2.AccessibleDescription")
        Me.Button2.AccessibleName = resources.GetString("Button2.AccessibleName")
        Me.Button2.Anchor = CType(resources.GetObject("Button2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Dock = CType(resources.GetObject("Button2.Dock"), System.Windows.Forms.DockStyle)
        Me.Button2.Enabled = CType(resources.GetObject("Button2.Enabled"), Boolean)
        Me.Button2.FlatStyle = CType(resources.GetObject("Button2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Button2.Font = CType(resources.GetObject("Button2.Font"), System.Drawing.Font)
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = CType(resources.GetObject("Button2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Button2.ImageIndex = CType(resources.GetObject("Button2.ImageIndex"), Integer)
        Me.Button2.ImeMode = CType(resources.GetObject("Button2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Button2.Location = CType(resources.GetObject("Button2.Location"), System.Drawing.Point)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = CType(resources.GetObject("Button2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Button2.Size = CType(resources.GetObject("Button2.Size"), System.Drawing.Size)
        Me.Button2.TabIndex = CType(resources.GetObject("Button2.TabIndex"), Integer)
        Me.Button2.Text = resources.GetString("Button2.Text")
        Me.Button2.TextAlign = CType(resources.GetObject("Button2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Button2.Visible = CType(resources.GetObject("Button2.Visible"), Boolean)
        '
        'SaveOptionFrom
        '
        Me.AcceptButton = Me.Button1
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScale = False
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBoxJpg)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBoxSaveExif)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "SaveOptionFrom"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxJpg.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
