''' <summary>
''' The free trial's purchase prompt: it tells that this is the free trial and that the full
''' version lifts its limits. It sells and unlocks nothing; its button only closes it.
''' </summary>
Public Class Buy
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonOK As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Buy))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label1.SetBounds(12, 12, 336, 80)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonOK.SetBounds(268, 100, 80, 26)
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Text = resources.GetString("ButtonOK.Text")
        Me.AcceptButton = Me.ButtonOK
        Me.CancelButton = Me.ButtonOK
        Me.ClientSize = New System.Drawing.Size(360, 138)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = resources.GetString("$this.Text")
    End Sub

End Class
