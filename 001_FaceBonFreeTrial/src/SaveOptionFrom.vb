''' <summary>
''' Shows a save-options dialog that reveals a JPEG quality box and grows from 160 to 240 pixels
''' tall only when FileType is 1; the box caption follows the slider value as a percentage.
''' </summary>
Public Class SaveOptionFrom

    ''' <summary>
    ''' Set this before the form is shown, because the Load handler reads it only once.
    ''' </summary>
    Public FileType As Integer
    Dim ComponentResources As New System.Resources.ResourceManager(GetType(SaveOptionFrom))

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll

        GroupBoxJpg.Text = ComponentResources.GetString("GroupBoxJpg.Text") & ":" & TrackBar1.Value & "%"
    End Sub

    Private Sub SaveOptionFrom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        GroupBoxJpg.Visible = False
        Me.Width = 416
        Me.Height = 160
        Select Case FileType
            Case 1 'jpg
                GroupBoxJpg.Text = ComponentResources.GetString("GroupBoxJpg.Text") & ":" & TrackBar1.Value & "%"
                Me.Width = 416
                Me.Height = 240

                GroupBoxJpg.Visible = True
        End Select
    End Sub


End Class
