''' <summary>
''' The About window: the program's name and version, and a button that closes it.
''' </summary>
Public Class AboutForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonOK As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AboutForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label1.SetBounds(12, 12, 276, 44)
        ' The label holds two lines: the application name, then a resource string followed by the
        ' four-part version of the assembly that contains AboutForm.
        Me.Label1.Text = DalleRo.Face_Bon.AppName & vbCrLf & resources.GetString("Label1.Text") & " " & GetType(AboutForm).Assembly.GetName().Version.ToString()
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonOK.SetBounds(110, 64, 80, 26)
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Text = resources.GetString("ButtonOK.Text")
        ' The same button serves as both AcceptButton and CancelButton, so Enter and Esc both
        ' close the dialog with DialogResult.OK.
        Me.AcceptButton = Me.ButtonOK
        Me.CancelButton = Me.ButtonOK
        Me.ClientSize = New System.Drawing.Size(300, 102)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        ' CenterParent places the window over the owner passed to ShowDialog.
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = resources.GetString("$this.Text")
    End Sub

End Class
