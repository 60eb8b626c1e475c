''' <summary>
''' Closes the form when its own surface, not a child control, is clicked.
''' </summary>
Public Class FormInfo

    Private Sub FormInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Me.Close()
    End Sub

End Class
