Partial Class LanguageSetForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents CheckBoxAuto As System.Windows.Forms.CheckBox
    Private WithEvents ButtonOK As System.Windows.Forms.Button
    Private WithEvents ComboBoxSelect As System.Windows.Forms.ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(LanguageSetForm))
        Me.CheckBoxAuto = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ComboBoxSelect = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'CheckBoxAuto
        '
        Me.CheckBoxAuto.AccessibleDescription = resources.GetString("CheckBoxAuto.AccessibleDescription")
        Me.CheckBoxAuto.AccessibleName = resources.GetString("CheckBoxAuto.AccessibleName")
        Me.CheckBoxAuto.Anchor = CType(resources.GetObject("CheckBoxAuto.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAuto.Appearance = CType(resources.GetObject("CheckBoxAuto.Appearance"), System.Windows.Forms.Appearance)
        Me.CheckBoxAuto.BackgroundImage = CType(resources.GetObject("CheckBoxAuto.BackgroundImage"), System.Drawing.Image)
        Me.CheckBoxAuto.CheckAlign = CType(resources.GetObject("CheckBoxAuto.CheckAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxAuto.Dock = CType(resources.GetObject("CheckBoxAuto.Dock"), System.Windows.Forms.DockStyle)
        Me.CheckBoxAuto.Enabled = CType(resources.GetObject("CheckBoxAuto.Enabled"), Boolean)
        Me.CheckBoxAuto.FlatStyle = CType(resources.GetObject("CheckBoxAuto.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.CheckBoxAuto.Font = CType(resources.GetObject("CheckBoxAuto.Font"), System.Drawing.Font)
        Me.CheckBoxAuto.Image = CType(resources.GetObject("CheckBoxAuto.Image"), System.Drawing.Image)
        Me.CheckBoxAuto.ImageAlign = CType(resources.GetObject("CheckBoxAuto.ImageAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxAuto.ImageIndex = CType(resources.GetObject("CheckBoxAuto.ImageIndex"), Integer)
        Me.CheckBoxAuto.ImeMode = CType(resources.GetObject("CheckBoxAuto.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CheckBoxAuto.Location = CType(resources.GetObject("CheckBoxAuto.Location"), System.Drawing.Point)
        Me.CheckBoxAuto.Name = "CheckBoxAuto"
        Me.CheckBoxAuto.RightToLeft = CType(resources.GetObject("CheckBoxAuto.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CheckBoxAuto.Size = CType(resources.GetObject("CheckBoxAuto.Size"), System.Drawing.Size)
        Me.CheckBoxAuto.TabIndex = CType(resources.GetObject("CheckBoxAuto.TabIndex"), Integer)
        Me.CheckBoxAuto.Text = resources.GetString("CheckBoxAuto.Text")
        Me.CheckBoxAuto.TextAlign = CType(resources.GetObject("CheckBoxAuto.TextAlign"), System.Drawing.ContentAlignment)
        Me.CheckBoxAuto.Visible = CType(resources.GetObject("CheckBoxAuto.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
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
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'ButtonOK
        '
        Me.ButtonOK.AccessibleDescription = resources.GetString("ButtonOK.AccessibleDescription")
        Me.ButtonOK.AccessibleName = resources.GetString("ButtonOK.AccessibleName")
        Me.ButtonOK.Anchor = CType(resources.GetObject("ButtonOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonOK.BackgroundImage = CType(resources.GetObject("ButtonOK.BackgroundImage"), System.Drawing.Image)
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Dock = CType(resources.GetObject("ButtonOK.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonOK.Enabled = CType(resources.GetObject("ButtonOK.Enabled"), Boolean)
        Me.ButtonOK.FlatStyle = CType(resources.GetObject("ButtonOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonOK.Font = CType(resources.GetObject("ButtonOK.Font"), System.Drawing.Font)
        Me.ButtonOK.Image = CType(resources.GetObject("ButtonOK.Image"), System.Drawing.Image)
        Me.ButtonOK.ImageAlign = CType(resources.GetObject("ButtonOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonOK.ImageIndex = CType(resources.GetObject("ButtonOK.ImageIndex"), Integer)
        Me.ButtonOK.ImeMode = CType(resources.GetObject("ButtonOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonOK.Location = CType(resources.GetObject("ButtonOK.Location"), System.Drawing.Point)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.RightToLeft = CType(resources.GetObject("ButtonOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonOK.Size = CType(resources.GetObject("ButtonOK.Size"), System.Drawing.Size)
        Me.ButtonOK.TabIndex = CType(resources.GetObject("ButtonOK.TabIndex"), Integer)
        Me.ButtonOK.Text = resources.GetString("ButtonOK.Text")
        Me.ButtonOK.TextAlign = CType(resources.GetObject("ButtonOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonOK.Visible = CType(resources.GetObject("ButtonOK.Visible"), Boolean)
        '
        'ComboBoxSelect
        '
        Me.ComboBoxSelect.AccessibleDescription = resources.GetString("ComboBoxSelect.AccessibleDescription")
        Me.ComboBoxSelect.AccessibleName = resources.GetString("ComboBoxSelect.AccessibleName")
        Me.ComboBoxSelect.Anchor = CType(resources.GetObject("ComboBoxSelect.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSelect.BackgroundImage = CType(resources.GetObject("ComboBoxSelect.BackgroundImage"), System.Drawing.Image)
        Me.ComboBoxSelect.Dock = CType(resources.GetObject("ComboBoxSelect.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBoxSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSelect.Enabled = CType(resources.GetObject("ComboBoxSelect.Enabled"), Boolean)
        Me.ComboBoxSelect.Font = CType(resources.GetObject("ComboBoxSelect.Font"), System.Drawing.Font)
        Me.ComboBoxSelect.ImeMode = CType(resources.GetObject("ComboBoxSelect.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBoxSelect.IntegralHeight = CType(resources.GetObject("ComboBoxSelect.IntegralHeight"), Boolean)
        Me.ComboBoxSelect.ItemHeight = CType(resources.GetObject("ComboBoxSelect.ItemHeight"), Integer)
        Me.ComboBoxSelect.Location = CType(resources.GetObject("ComboBoxSelect.Location"), System.Drawing.Point)
        Me.ComboBoxSelect.MaxDropDownItems = CType(resources.GetObject("ComboBoxSelect.MaxDropDownItems"), Integer)
        Me.ComboBoxSelect.MaxLength = CType(resources.GetObject("ComboBoxSelect.MaxLength"), Integer)
        Me.ComboBoxSelect.Name = "ComboBoxSelect"
        Me.ComboBoxSelect.RightToLeft = CType(resources.GetObject("ComboBoxSelect.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBoxSelect.Size = CType(resources.GetObject("ComboBoxSelect.Size"), System.Drawing.Size)
        Me.ComboBoxSelect.TabIndex = CType(resources.GetObject("ComboBoxSelect.TabIndex"), Integer)
        Me.ComboBoxSelect.Text = resources.GetString("ComboBoxSelect.Text")
        Me.ComboBoxSelect.Visible = CType(resources.GetObject("ComboBoxSelect.Visible"), Boolean)
        '
        'LanguageSetForm
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.ComboBoxSelect)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBoxAuto)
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
        Me.Name = "LanguageSetForm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub
End Class
