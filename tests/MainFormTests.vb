Imports System.Drawing.Imaging
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports Face_BonFreeTrial.DalleRo.Face_Bon

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainFormTests

    ''' <summary>
    ''' A noisy skin-toned photo of the given size, saved in the temporary folder.
    ''' </summary>
    Friend Shared Function Photo(ByVal Width As Integer, ByVal Height As Integer) As String
        Dim Bmp As New Bitmap(Width, Height)
        Dim Rnd As New Random(1)
        For x As Integer = 0 To Width - 1
            For y As Integer = 0 To Height - 1
                Bmp.SetPixel(x, y, Color.FromArgb(200 + Rnd.Next(-30, 30), 150 + Rnd.Next(-30, 30), 130 + Rnd.Next(-30, 30)))
            Next
        Next
        Dim FileName As String = Path.Combine(Path.GetTempPath(), "photo" & Width & "x" & Height & ".jpg")
        Bmp.Save(FileName, ImageFormat.Jpeg)
        Return FileName
    End Function

    ''' <summary>
    ''' MainForm as StartForm hands it a file from the command line. Dispose, not Close, ends it:
    ''' closing ends the whole process.
    ''' </summary>
    Private Shared Function Open(ByVal FileName As String) As MainForm
        Dim Form As New MainForm
        Form.CMDOpenFileName = FileName
        Form.Show()
        Return Form
    End Function

    Private Shared Function Find(ByVal Form As Form, ByVal Name As String) As Object
        Return Form.Controls.Find(Name, True)(0)
    End Function

    Private Shared Function Run(ByVal Target As Object, ByVal Name As String, ByVal ParamArray Args() As Object) As Object
        Return Target.GetType().GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, Args)
    End Function

    Private Shared Function Image(ByVal Form As MainForm) As T_Image
        Return GetType(MainForm).GetField("P_image", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form)
    End Function

    ''' <summary>
    ''' Runs Work while a timer hands every modal dialog that opens to Answer; returns the names of
    ''' the dialogs' types in the order they were answered.
    ''' </summary>
    Friend Shared Function Answering(ByVal Answer As Action(Of Form), ByVal Work As Action) As List(Of String)
        Dim Seen As New List(Of String)
        Dim Ticker As New Timer With {.Interval = 200}
        AddHandler Ticker.Tick, Sub()
                                    For Each Dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(F) F.Modal).ToList()
                                        Seen.Add(Dialog.GetType().Name)
                                        Answer(Dialog)
                                    Next
                                End Sub
        Ticker.Start()
        Work()
        Ticker.Dispose()
        Return Seen
    End Function

    <Fact>
    Public Sub OpenShowsThePhotoWithItsSettings()
        Using Form = Open(Photo(800, 600))
            Assert.EndsWith("photo800x600.jpg  -  Face-Bon Free Trial", Form.Text)
            Assert.Equal(3, Find(Form, "ComboBoxResize").Items.Count)
            Assert.Equal(1, Find(Form, "ComboBoxResize").SelectedIndex)
            Assert.True(Find(Form, "ButtonSave").Enabled)
            Assert.Equal(New Size(800, 600), Find(Form, "PictureBoxMain").Image.Size)
        End Using
    End Sub

End Class
