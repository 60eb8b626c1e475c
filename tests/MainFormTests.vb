Imports System.Drawing.Imaging
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports Face_BonFreeTrial.DalleRo.Face_Bon

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests drive a shown MainForm through its controls, looked up by name, and reach its private
''' members through reflection. The assembly attribute runs the tests one at a time, because
''' Answering watches Application.OpenForms and the tests share stored registry values.
''' </summary>
Public Class MainFormTests

    ''' <summary>
    ''' A noisy skin-toned photo of the given size, saved in the temporary folder as JPEG or PNG.
    ''' </summary>
    Private Shared Function Photo(ByVal Width As Integer, ByVal Height As Integer, Optional ByVal Format As String = "jpg") As String
        Dim Bmp As New Bitmap(Width, Height)
        ' Seed 1 makes the noise the same on every run, so the roughness bounds in the tests are
        ' checked against the same picture each time.
        Dim Rnd As New Random(1)
        For x As Integer = 0 To Width - 1
            For y As Integer = 0 To Height - 1
                ' Next(-30, 30) returns -30 to 29, so red stays in 170..229, green in 120..179 and
                ' blue in 100..159, all inside the 0..255 that FromArgb accepts.
                Bmp.SetPixel(x, y, Color.FromArgb(200 + Rnd.Next(-30, 30), 150 + Rnd.Next(-30, 30), 130 + Rnd.Next(-30, 30)))
            Next
        Next
        ' The name comes from the size and format: 800 by 600 gives photo800x600.jpg, which
        ' OpenShowsThePhotoWithItsSettings expects in the title. Another photo of the same size
        ' and format overwrites the same file.
        Dim FileName As String = Path.Combine(Path.GetTempPath(), "photo" & Width & "x" & Height & "." & Format)
        ' Any Format other than "png" is saved as JPEG, so the extension matches the encoding only
        ' for "jpg" and "png".
        Bmp.Save(FileName, If(Format = "png", ImageFormat.Png, ImageFormat.Jpeg))
        Return FileName
    End Function

    ''' <summary>
    ''' MainForm as StartForm hands it a file from the command line. Dispose, not Close, ends it:
    ''' closing ends the whole process.
    ''' </summary>
    Private Shared Function Open(ByVal FileName As String) As MainForm
        Dim Form As New MainForm
        ' The file name is set before Show because the tests check the loaded photo as soon as
        ' Open returns.
        Form.CMDOpenFileName = FileName
        Form.Show()
        Return Form
    End Function

    Friend Shared Function Find(ByVal Form As Form, ByVal Name As String) As Object
        ' Searching with True includes nested containers such as panels, and the first match is
        ' returned. A name that matches nothing gives an empty array, so indexing it throws.
        ' Callers use the Object result late-bound.
        Return Form.Controls.Find(Name, True)(0)
    End Function

    Private Shared Function Run(ByVal Target As Object, ByVal Name As String, ByVal ParamArray Args() As Object) As Object
        ' Only non-public instance methods are found. For a public or Shared name GetMethod
        ' returns Nothing and the call fails. Arguments are passed by position.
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
        ' Tick is the Windows Forms timer event, so it runs on the UI thread. It fires only while
        ' a message loop runs, such as the one a modal ShowDialog starts inside Work.
        Dim Ticker As New Timer With {.Interval = 200}
        AddHandler Ticker.Tick, Sub()
                                    ' ToList copies the open forms first, because Answer may close
                                    ' a dialog and so change Application.OpenForms during the
                                    ' loop. Forms opened with Show, such as MainForm, are not
                                    ' modal and are skipped.
                                    For Each Dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(F) F.Modal).ToList()
                                        ' A dialog that is still open after Answer is recorded
                                        ' again on the next tick.
                                        Seen.Add(Dialog.GetType().Name)
                                        Answer(Dialog)
                                    Next
                                End Sub
        Ticker.Start()
        ' Work runs synchronously, and each dialog it opens blocks it until that dialog is
        ' answered. If no dialog opens, the list comes back empty.
        Work()
        ' Disposing stops the timer, so it cannot answer dialogs opened later by another test.
        Ticker.Dispose()
        Return Seen
    End Function

    <Fact>
    Public Sub OpenShowsThePhotoWithItsSettings()
        Using Form = Open(Photo(800, 600))
            Assert.Equal("photo800x600.jpg  -  Face-Bon Free Trial", Form.Text)
            ' For 800 by 600 the larger side is above 640, which gives the "xoo" pattern: three
            ' choices, and the selected index is 3 - 2 = 1, the first choice the trial allows.
            Assert.Equal(3, Find(Form, "ComboBoxResize").Items.Count)
            Assert.Equal(1, Find(Form, "ComboBoxResize").SelectedIndex)
            Assert.True(Find(Form, "ButtonSave").Enabled)
            Assert.Equal(New Size(800, 600), Find(Form, "PictureBoxMain").Image.Size)
        End Using
    End Sub

    <Fact>
    Public Sub ApplySmoothsTheSkinWithinTheTrialBound()
        Using Form = Open(Photo(800, 600))
            Find(Form, "ButtonApply").PerformClick()
            Dim Result As T_Image = Image(Form)
            Assert.True(Result.AfterEffect)
            ' 640 by 480 is the 800 by 600 photo at the selected choice, with the 4:3 aspect kept.
            Assert.Equal(New Size(640, 480), Result.ImageOut.Size)
            Assert.Same(Result.ImageOut, Find(Form, "PictureBoxMain").Image)
            Assert.InRange(Roughness(Result.ImageOut), 0, Roughness(Result.ImageSourceSmall) / 2)
            ' Colors are compared by ToArgb because Color equality also compares the name, and a
            ' named color would never equal one built from its components.
            Assert.Equal(Color.FromArgb(51, 77, 77).ToArgb(), Find(Form, "ButtonApply").BackColor.ToArgb())

            ' Raising Sharp to 10 brings the noise back, to at least twice the roughness of the
            ' first result.
            Find(Form, "TrackBarSharp").Value = 10
            Find(Form, "ButtonApply").PerformClick()
            Assert.InRange(Roughness(Image(Form).ImageOut), Roughness(Result.ImageOut) * 2, 255)
        End Using
    End Sub

    ''' <summary>
    ''' Mean difference in luma between horizontal neighbours: noise makes it large, smoothing small.
    ''' </summary>
    Private Shared Function Roughness(ByVal Picture As Bitmap) As Double
        Dim Sum As Double
        ' The block is x 100..199 and y 100..199. Each x is compared with x + 1, so the picture
        ' must be at least 201 pixels wide and 200 high. Dividing by 10000 takes the mean over the
        ' 100 by 100 pairs.
        For x As Integer = 100 To 199
            For y As Integer = 100 To 199
                Sum += Math.Abs(ColorRGBToYUV(Picture.GetPixel(x, y)).Y - ColorRGBToYUV(Picture.GetPixel(x + 1, y)).Y)
            Next
        Next
        Return Sum / 10000
    End Function

    <Fact>
    Public Sub RotateTurnsThePictureAndItsChoices()
        Using Form = Open(Photo(300, 200))
            Find(Form, "ButtonRotateR").PerformClick()
            ' At 100% zoom the picture box takes the size of the rotated image: 300 by 200 turned
            ' right becomes 200 by 300.
            Assert.Equal(New Size(200, 300), Find(Form, "PictureBoxMain").Image.Size)
            Assert.Equal(New Size(200, 300), Find(Form, "PictureBoxMain").Size)
            ' The first resize choice is rebuilt from the turned size.
            Assert.EndsWith("(200x300)", Find(Form, "ComboBoxResize").Items(0))
            Find(Form, "ButtonRotateL").PerformClick()
            ' Turning left after turning right restores ImageSource to its first size.
            Assert.Equal(New Size(300, 200), Image(Form).ImageSource.Size)
        End Using
    End Sub

    <Fact>
    Public Sub ResizeChoicePastTheTrialLimitShowsBuyAndSnapsBack()
        ' The larger side, 1700, is at least 1601, which gives "xxxoo": choices 0 to 2 are for the
        ' full version only, and the default is 3.
        Using Form = Open(Photo(1700, 1000))
            Dim Combo As ComboBox = Find(Form, "ComboBoxResize")
            ' Picking a locked choice opens the Buy dialog, which is closed here, and the
            ' selection goes back to 3. Picking the allowed choice 4 opens no dialog.
            Assert.Equal({"Buy"}, Answering(Sub(Dialog) Dialog.Close(), Sub() Combo.SelectedIndex = 0))
            Assert.Equal(3, Combo.SelectedIndex)
            Assert.Empty(Answering(Sub(Dialog) Dialog.Close(), Sub() Combo.SelectedIndex = 4))
            Assert.Equal(4, Combo.SelectedIndex)
            ' Opening zoomed the view out until the photo fits the panel on one side.
            Dim View As Control = Find(Form, "PictureBoxMain"), Panel As Control = Find(Form, "Panel1")
            Assert.NotEqual("100%", Find(Form, "LabelZoom").Text)
            Assert.True(View.Width <= Panel.Width Or View.Height <= Panel.Height)
        End Using
    End Sub

    <Fact>
    Public Sub ZoomStepsToTheEndsAndTheLabelReturnsTo100()
        Using Form = Open(Photo(300, 200))
            Dim View As Control = Find(Form, "PictureBoxMain"), Label As Control = Find(Form, "LabelZoom")
            Dim ZoomOut As Button = Find(Form, "ButtonZoomOut"), ZoomIn As Button = Find(Form, "ButtonZoomIn")
            ZoomOut.PerformClick()
            ' A single step out gives 75%, which scales 300 by 200 to 225 by 150.
            Assert.Equal({"75%", "225x150"}, {Label.Text, View.Width & "x" & View.Height})
            While ZoomOut.Enabled
                ZoomOut.PerformClick()
            End While
            Assert.Equal({"10%", "30x20"}, {Label.Text, View.Width & "x" & View.Height})
            Assert.True(ZoomIn.Enabled)
            ' OnClick is a protected member of Control, so it is reached through Run. Clicking the
            ' label resets the zoom to 100%.
            Run(Label, "OnClick", EventArgs.Empty)
            Assert.Equal({"100%", "300x200"}, {Label.Text, View.Width & "x" & View.Height})
            Assert.True(ZoomOut.Enabled And ZoomIn.Enabled)
            While ZoomIn.Enabled
                ZoomIn.PerformClick()
            End While
            ' The steps end at 400%, where ZoomIn turns off, and 300 by 200 becomes 1200 by 800.
            Assert.Equal({"400%", "1200x800"}, {Label.Text, View.Width & "x" & View.Height})
        End Using
    End Sub

    <Fact>
    Public Sub SaveAppliesFirstAndWritesTheChosenFormat()
        ' A PNG opened under Mono carries property items that a new bitmap refuses.
        ' The save dialog starts in the folder last saved to; Mono's dialog can hang when it closes
        ' while still making thumbnails, so that folder is a new one and is kept empty.
        Dim Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        WriteRegistryKey("FilePath", "SaveFilePath", Folder)
        ' The 800 by 600 PNG is saved at 640 by 480, so saving first applied the filter at the
        ' default choice.
        Using Form = Open(Photo(800, 600, "png"))
            For Each Target As String In {Path.Combine(Folder, "out.jpg"), Path.Combine(Folder, "out.png")}
                Dim Quality As Boolean
                Answering(Sub(Dialog)
                              If TypeOf Dialog Is SaveOptionFrom Then
                                  ' The JPEG quality group shows only for a .jpg target (checked
                                  ' further down). The Exif box is set to match, and setting
                                  ' DialogResult closes the modal dialog.
                                  Quality = Find(Dialog, "GroupBoxJpg").Visible
                                  Find(Dialog, "CheckBoxSaveExif").Checked = Quality
                                  Dialog.DialogResult = DialogResult.OK
                              Else
                                  ' Any other modal dialog is taken to be the file dialog. Its
                                  ' controls have no known names, so the path goes into its
                                  ' editable combo box, the one with the DropDown style, and its
                                  ' button is found by its text.
                                  Dialog.Controls.OfType(Of ComboBox)().First(Function(C) C.DropDownStyle = ComboBoxStyle.DropDown).Text = Target
                                  Dialog.Controls.OfType(Of Button)().First(Function(B) B.Text = "Save").PerformClick()
                              End If
                          End Sub, AddressOf Find(Form, "ButtonSave").PerformClick)
                ' FromFile keeps the file locked until the image is disposed, so Using must end
                ' before File.Delete.
                Using Saved As Image = Bitmap.FromFile(Target)
                    Assert.Equal(New Size(640, 480), Saved.Size)
                    Assert.Equal(Target.EndsWith(".jpg"), Saved.RawFormat.Equals(ImageFormat.Jpeg))
                    Assert.Equal(Target.EndsWith(".jpg"), Quality)
                End Using
                File.Delete(Target)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SettingsShowTheirValuesAndMarkApply()
        ' The form is never shown and no file is opened. Changing a control still runs its
        ' handlers.
        Using Form As New MainForm
            Dim Apply As Button = Find(Form, "ButtonApply")
            For Each Setting As String In {"Filter", "Sharp", "WhiteBalance"}
                ' Black is set before each change, so each change must set DarkGoldenrod on its
                ' own.
                Apply.BackColor = Color.Black
                Find(Form, "TrackBar" & Setting).Value = 1
                Assert.EndsWith(": 1", Find(Form, "Label" & Setting).Text)
                Assert.Equal(Color.DarkGoldenrod, Apply.BackColor)
            Next
            For Each Setting As String In {"CleanPoint", "CleanHighLight", "KeepPore"}
                Apply.BackColor = Color.Black
                Find(Form, "CheckBox" & Setting).Checked = True
                Assert.Equal(Color.DarkGoldenrod, Apply.BackColor)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ResizeChoicesFollowTheTrialThresholds()
        Using Form As New MainForm
            ' Each case pairs a picture size with a pattern: one character per choice, with x for
            ' a full-version-only choice. Going by the larger side: 400 gives one choice, 401
            ' gives two, and 641, 1281, 1601 and 2561 lock one, two, three and four choices. The
            ' 100 by 1281 case shows that height counts as well.
            For Each Choice In {({400, 300}, "o"), ({401, 300}, "oo"), ({641, 100}, "xoo"), ({100, 1281}, "xxoo"), ({1601, 10}, "xxxoo"), ({2561, 10}, "xxxxoo")}
                ' The temporary file has a .tmp extension. The PNG content is written into it, and
                ' OpenFile has to open it anyway.
                Dim FileName As String = Path.GetTempFileName()
                Dim Picture As New Bitmap(Choice.Item1(0), Choice.Item1(1))
                Picture.Save(FileName, ImageFormat.Png)
                Run(Form, "OpenFile", FileName)
                Run(Form, "SetComboBoxResize")
                Dim Combo As ComboBox = Find(Form, "ComboBoxResize")
                Assert.Equal(Choice.Item2, String.Concat(Combo.Items.Cast(Of String).Select(Function(Item) If(Item.EndsWith("(full version only)"), "x", "o"))))
                ' The selection is the second-to-last choice, or 0 when there is only one: "o"
                ' gives 0 and "xxoo" gives 2.
                Assert.Equal(Math.Max(Combo.Items.Count - 2, 0), Combo.SelectedIndex)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ArrayFilterSmoothsKeepsEdgesAndCleansSpotsWhenAsked()
        Using Form As New MainForm
            Dim Rnd As New Random(1)
            Dim Skin(39, 39) As Double
            For x As Integer = 0 To 39
                For y As Integer = 0 To 39
                    ' The left half is near 100 and the right half near 200, with noise of -4 to
                    ' 4, so the edge lies between x = 19 and x = 20.
                    Skin(x, y) = If(x < 20, 100, 200) + Rnd.Next(-4, 5)
                Next
            Next
            ' Each call gets its own copy through Clone, so later calls see the original values
            ' whatever the filter does to its input array.
            Dim Smooth As Double(,) = Run(Form, "ArrayFilter", Skin.Clone(), 1, 1, 30, 0, False, False, 0)
            Assert.InRange(Smooth(10, 10), 97, 103)
            Assert.InRange(Smooth(30, 30), 197, 203)
            ' A step of 80 to 120 across the edge shows that the smoothing kept the edge instead
            ' of blurring it.
            Assert.InRange(Smooth(20, 10) - Smooth(19, 10), 80, 120)

            Dim Spot(11, 11) As Double
            For x As Integer = 0 To 11
                For y As Integer = 0 To 11
                    Spot(x, y) = 120
                Next
            Next
            Spot(6, 6) = 60
            Assert.InRange(CDbl(Run(Form, "ArrayFilter", Spot.Clone(), 0, 0, 30, 0, False, False, 0)(6, 6)), 55, 65)
            ' A single dark pixel of 60 in flat 120 stays near 60 when the seventh argument is
            ' False, and becomes near 120 when it is True.
            Assert.InRange(Math.Abs(CDbl(Run(Form, "ArrayFilter", Spot.Clone(), 0, 0, 30, 0, True, False, 0)(6, 6))), 115, 125)
        End Using
    End Sub

End Class
