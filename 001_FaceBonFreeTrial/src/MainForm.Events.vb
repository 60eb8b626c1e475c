' Drives the main window of an image retouching tool: opening, applying the filter settings,
' rotating, zooming, saving and closing, plus a recursive detail-preserving smoothing filter.
' Handlers copy trackbar values into the shared P_image state, call ApplyImage, and show either
' P_image.ImageOut or the unprocessed ImageSourceSmall in PictureBoxMain. Changing a setting
' paints ButtonApply DarkGoldenrod, and a successful Apply restores its normal colour. Window
' state and file folders are read from and written to the registry through ReadRegistryKey and
' WriteRegistryKey. Closing shows two dialogs, stores those values, disposes the held images and
' ends the process.
Imports Face_BonFreeTrial.DalleRo.Face_Bon
Imports System.Math

Imports System.IO
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Splits the image into a half-size base and a full-size detail layer, filters the base
    ''' recursively, then adds the detail back. Levels where BeginLevel &gt;= FilterLevel then run a
    ''' 5x5 edge-preserving mean. The recombined pixels are written into BitmapIn itself, so callers
    ''' must pass a bitmap they can lose; the recursive call below passes a clone.
    ''' </summary>
    Private Function ImageFilter(ByVal BitmapIn As Bitmap, ByVal FilterLevel As Integer, ByVal BeginLevel As Integer, ByVal BlurLevel As Integer, ByVal KeepPoint As Boolean) As Bitmap
        Dim i, j As Integer

        ' These are the last valid indices, not sizes. VB array bounds are upper bounds, so
        ' Red(P_Width, P_Height) holds exactly Width×Height values.
        Dim P_Width As Integer = BitmapIn.Width - 1
        Dim P_Height As Integer = BitmapIn.Height - 1

        ' FilterLevel 0 ends the recursion. That level only runs the smoothing pass, and only if
        ' BeginLevel is at least 0.
        If FilterLevel > 0 Then
            Dim Red(P_Width, P_Height) As Integer
            Dim Green(P_Width, P_Height) As Integer
            Dim Blue(P_Width, P_Height) As Integer

            Dim IMWidth, IMHeight As Integer
            ' Floor(x / 2 + 0.5) rounds halves up. A width of 101 becomes Floor(51.0) = 51, and a
            ' width of 100 becomes Floor(50.5) = 50.
            IMWidth = Floor(BitmapIn.Width / 2 + 0.5)
            IMHeight = Floor(BitmapIn.Height / 2 + 0.5)
            Dim BitMapTemp1 As New Bitmap(IMWidth, IMHeight)
            Dim g As Graphics
            g = Graphics.FromImage(BitMapTemp1)
            g.InterpolationMode = Drawing2D.InterpolationMode.Bilinear
            g.DrawImage(BitmapIn, 0, 0, IMWidth, IMHeight)
            g.Dispose()

            Dim c1 As Color
            ' BitMapSmall is the half image scaled back to full size. Its difference from the
            ' input is the detail lost by halving.
            Dim BitMapSmall As New Bitmap(BitmapIn.Width, BitmapIn.Height)
            g = Graphics.FromImage(BitMapSmall)
            g.InterpolationMode = Drawing2D.InterpolationMode.Bicubic
            g.DrawImage(BitMapTemp1, 0, 0, BitmapIn.Width, BitmapIn.Height)
            g.Dispose()

            For i = 0 To P_Width
                For j = 0 To P_Height
                    c1 = BitMapSmall.GetPixel(i, j)
                    Dim c0 As Color
                    c0 = BitmapIn.GetPixel(i, j)
                    ' CInt widens to Integer before subtracting so the detail can be negative. For
                    ' example, c0.R = 200 and c1.R = 210 gives -10.
                    Red(i, j) = CInt(c0.R) - c1.R
                    Green(i, j) = CInt(c0.G) - c1.G
                    Blue(i, j) = CInt(c0.B) - c1.B
                Next j
            Next i

            ' Each recursion halves the image again. An 800×600 input with FilterLevel 3 is also
            ' processed at 400×300, 200×150 and 100×75. The result is cloned once more before it
            ' replaces BitMapTemp1.
            BitMapTemp1 = CType(ImageFilter(CType(BitMapTemp1.Clone(), Bitmap), FilterLevel - 1, BeginLevel, BlurLevel, KeepPoint).Clone(), Bitmap)

            ' BitMapSmall is reused as a canvas. The filtered half image is drawn over it at full
            ' size, so the next loop reads the filtered base instead of the plain downscale.
            g = Graphics.FromImage(BitMapSmall)
            g.InterpolationMode = Drawing2D.InterpolationMode.High
            g.DrawImage(BitMapTemp1, 0, 0, BitmapIn.Width, BitmapIn.Height)
            g.Dispose()
            BitMapTemp1.Dispose()

            ' Adds the stored detail back onto the filtered base and clamps to 0..255. A detail of
            ' -10 over a base of 150 gives 140, and a detail of 120 over 200 gives 255.
            For i = 0 To P_Width
                For j = 0 To P_Height
                    c1 = BitMapSmall.GetPixel(i, j)
                    Red(i, j) = Red(i, j) + c1.R
                    Green(i, j) = Green(i, j) + c1.G
                    Blue(i, j) = Blue(i, j) + c1.B
                    If Red(i, j) > 255 Then Red(i, j) = 255
                    If Green(i, j) > 255 Then Green(i, j) = 255
                    If Blue(i, j) > 255 Then Blue(i, j) = 255
                    If Red(i, j) < 0 Then Red(i, j) = 0
                    If Green(i, j) < 0 Then Green(i, j) = 0
                    If Blue(i, j) < 0 Then Blue(i, j) = 0
                    BitmapIn.SetPixel(i, j, Color.FromArgb(Red(i, j), Green(i, j), Blue(i, j)))
                Next j
            Next i
            BitMapSmall.Dispose()
        End If

        ' This is the default result: the recombined input. The smoothing pass below replaces it
        ' with a new bitmap.
        ImageFilter = BitmapIn

        ' FilterLevel shrinks by one per recursion. With BeginLevel equal to the top FilterLevel,
        ' every level smooths; with a smaller BeginLevel, only the coarser levels do.
        If BeginLevel >= FilterLevel Then
            Dim BitMapOut As New Bitmap(P_Width + 1, P_Height + 1)
            Dim cb As Color
            Dim RedCount, GreenCount, Red, BlueCount As Integer
            Dim BrightRedSum, BrightGreenSum, BrightBlueSum, BrightGreenCount As Integer
            Dim BrightBlueCount As Integer
            Dim Green, Blue, BrightRedCount As Integer
            Dim w1, w2 As Integer
            ' Each output pixel is computed from the unsmoothed BitmapIn and written to the
            ' separate BitMapOut. Neighbours are therefore never read after they have already been
            ' smoothed.
            For i = 0 To P_Width
                For j = 0 To P_Height
                    Red = 0
                    BrightRedSum = 0
                    RedCount = 0
                    BrightRedCount = 0
                    Green = 0
                    BrightGreenSum = 0
                    GreenCount = 0
                    BrightGreenCount = 0
                    Blue = 0
                    BrightBlueSum = 0
                    BrightBlueCount = 0
                    BlueCount = 0

                    cb = BitmapIn.GetPixel(i, j)

                    ' The 5×5 window has 25 positions. The four corners are skipped below, leaving
                    ' 21 samples in a rounded footprint.
                    For w1 = -2 To 2
                        For w2 = -2 To 2
                            If Not ((w1 = -2 And w2 = -2) Or (w1 = -2 And w2 = 2) Or (w1 = 2 And w2 = -2) Or (w1 = 2 And w2 = 2)) Then
                                Dim c As Color
                                ' A neighbour outside the image is replaced by the centre colour.
                                ' Border pixels still take 21 samples, with the centre counted
                                ' several times.
                                If i + w1 >= 0 And j + w2 >= 0 And i + w1 <= P_Width And j + w2 <= P_Height Then
                                    c = BitmapIn.GetPixel(i + w1, j + w2)
                                Else
                                    c = cb
                                End If

                                ' Only neighbours within BlurLevel of the centre enter the mean,
                                ' so strong edges are not blurred across. The centre differs by 0,
                                ' so when BlurLevel is above zero it always counts and RedCount is
                                ' at least 1.
                                If Abs(CInt(c.R) - cb.R) < BlurLevel Then
                                    Red = Red + c.R
                                    RedCount = RedCount + 1
                                End If

                                ' Separately counts neighbours more than 5 levels brighter than
                                ' the centre. The centre and out-of-range samples never qualify,
                                ' so this count reaches at most 20.
                                If CInt(c.R) - cb.R > 5 Then
                                    BrightRedSum = BrightRedSum + c.R
                                    BrightRedCount = BrightRedCount + 1
                                End If

                                If Abs(CInt(c.G) - cb.G) < BlurLevel Then
                                    Green = Green + c.G
                                    GreenCount = GreenCount + 1
                                End If

                                If CInt(c.G) - cb.G > 5 Then
                                    BrightGreenSum = BrightGreenSum + c.G
                                    BrightGreenCount = BrightGreenCount + 1
                                End If

                                If Abs(CInt(c.B) - cb.B) < BlurLevel Then
                                    Blue = Blue + c.B
                                    BlueCount = BlueCount + 1
                                End If

                                If CInt(c.B) - cb.B > 5 Then
                                    BrightBlueSum = BrightBlueSum + c.B
                                    BrightBlueCount = BrightBlueCount + 1
                                End If
                            End If
                        Next w2
                    Next w1

                    ' If at least 19 of the 21 samples are brighter, the pixel is treated as an
                    ' isolated dark speck and replaced by the mean of those brighter samples. For
                    ' example, a centre of 100 with 20 neighbours at 130 becomes 130. KeepPoint
                    ' forces the plain edge-preserving mean instead.
                    If BrightRedCount < 19 Or KeepPoint Then
                        ' The / operator gives a Double, which is rounded to even when stored in
                        ' the Integer. A sum of 301 over 2 samples gives 150.5, which becomes 150.
                        Red = Red / RedCount
                    Else
                        Red = BrightRedSum / BrightRedCount
                    End If

                    If BrightGreenCount < 19 Or KeepPoint Then
                        Green = Green / GreenCount
                    Else
                        Green = BrightGreenSum / BrightGreenCount
                    End If

                    If BrightBlueCount < 19 Or KeepPoint Then
                        Blue = Blue / BlueCount
                    Else
                        Blue = BrightBlueSum / BrightBlueCount
                    End If

                    If Red > 255 Then Red = 255
                    If Green > 255 Then Green = 255
                    If Blue > 255 Then Blue = 255
                    If Red < 0 Then Red = 0
                    If Green < 0 Then Green = 0
                    If Blue < 0 Then Blue = 0
                    ' Writes only to BitMapOut; BitmapIn keeps the recombined values that the
                    ' other pixels' windows still read.
                    BitMapOut.SetPixel(i, j, Color.FromArgb(Red, Green, Blue))
                Next j
            Next i
            ImageFilter = BitMapOut
        End If
    End Function

    ''' <summary>
    ''' A WindowState value of 0 means maximized, matching what MainForm_Closed writes. A missing
    ''' value defaults to 2, which gives a normal window.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = UIResMgr.GetString("MainFormTitle")
        If ReadRegistryKey("UISetting", "WindowState", 2) = 0 Then
            WindowState = FormWindowState.Maximized
        Else
            WindowState = FormWindowState.Normal
        End If

        ' With no CMDOpenFileName, default.bmp from the executable's folder is shown. Any failure
        ' while loading it disables the zoom, rotate and settings controls instead of stopping the
        ' load.
        If IsNothing(CMDOpenFileName) Then
            Try
                OpenFile(GetFileNameInfo(Application.ExecutablePath).Path & "\default.bmp")
                OpenImage()
                ' The freshly opened source doubles as its own preview, so PictureBoxMain is sized
                ' to the full source at 100%.
                P_image.ImageSourceSmall = P_image.ImageSource
                LabelZoom.Text = "100%"
                PictureBoxMain.Width = P_image.ImageSourceSmall.Width
                PictureBoxMain.Height = P_image.ImageSourceSmall.Height
            Catch
                GroupBox1.Enabled = False
                ButtonZoomIn.Enabled = False
                ButtonZoomOut.Enabled = False
                ButtonRotateL.Enabled = False
                ButtonRotateR.Enabled = False
                LabelZoom.Enabled = False
            End Try

            ' In this branch the title is always reset and the resize list is always emptied and
            ' disabled, whether or not default.bmp loaded.
            Text = UIResMgr.GetString("MainFormTitle")
            ComboBoxResize.Items.Clear()
            ComboBoxResize.Enabled = False
        Else
            OpenFileName(CMDOpenFileName)
        End If

        LabelProcess.Text = ""
        Cursor = Cursors.Default
        Refresh()
    End Sub

    Private Sub MenuItemLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemLS.Click
        Dim LanguageSetForm As New LanguageSetForm()
        ' The stored culture preselects the dialog's choice. Confirming only shows a restart
        ' notice, because the new language applies at the next start.
        LanguageSetForm.PreferredUICulture = ReadRegistryKey("UISetting", "UILanguage", Nothing)
        LanguageSetForm.Enabled = True
        If (LanguageSetForm.ShowDialog(Me) = DialogResult.OK) Then
            MessageBox.Show(UIResMgr.GetString("LanguageSetRestart"), UIResMgr.GetString("MainFormTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        LanguageSetForm.Dispose()
        LanguageSetForm = Nothing
    End Sub

    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click
        ' Both letter cases are listed for each extension so the filter matches either spelling.
        OpenFileDialog.Filter = UIResMgr.GetString("OpenFileType") & "(*.BMP;*.JPG;*.JPEG;*.GIF;*.PNG;*.TIFF)|*.BMP;*.bmp;*.JPG;*.jpg;*.JPEG;*.jpeg;*.GIF;*.gif;*.PNG;*.png;*.TIFF;*.tiff;*.TIF;*.tif"
        ' VB string comparison treats Nothing as an empty string, so the first test alone already
        ' excludes Nothing.
        If OpenFilePath <> "" And OpenFilePath IsNot Nothing Then
            OpenFileDialog.InitialDirectory = OpenFilePath
        End If

        OpenFileDialog.FilterIndex = 1
        OpenFileDialog.FileName = ""
        If OpenFileDialog.ShowDialog = DialogResult.OK Then
            If OpenFileDialog.FileName <> "" Then
                OpenFileName(OpenFileDialog.FileName)
                OpenFilePath = GetFileNameInfo(OpenFileDialog.FileName).Path
                ' Until the user saves somewhere, the save dialog starts in the folder of the
                ' first opened file.
                If SaveFilePath = "" Then SaveFilePath = OpenFilePath
            End If
        End If
    End Sub

    Private Sub ButtonExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Runs after the window has closed. It shows the info and purchase dialogs, then saves the
    ''' folders and window state, frees the images, and ends the process with End.
    ''' </summary>
    Private Sub MainForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Dim FormInfo As New FormInfo()

        FormInfo.Enabled = True
        FormInfo.ShowDialog(Me)
        FormInfo.Dispose()
        FormInfo = Nothing
        Dim Buy As Buy
        Buy = New Buy
        Buy.Enabled = True
        Buy.ShowDialog(Me)
        Buy.Dispose()
        Buy = Nothing

        WriteRegistryKey("FilePath", "OpenFilePath", OpenFilePath)
        WriteRegistryKey("FilePath", "SaveFilePath", SaveFilePath)
        ' Width and height are stored only for a normal window, so a maximized session keeps the
        ' last restored size.
        If WindowState = FormWindowState.Maximized Then
            WriteRegistryKey("UISetting", "WindowState", 0)
        Else
            WriteRegistryKey("UISetting", "WindowState", 2)
            WriteRegistryKey("UISetting", "WindowHeight", Height)
            WriteRegistryKey("UISetting", "WindowWidth", Width)
        End If

        ' Each of the four P_image bitmaps is disposed only if it was ever assigned, so a session
        ' where nothing loaded closes without touching them.
        If Not P_image.ImageOut Is Nothing Then P_image.ImageOut.Dispose()
        If Not P_image.ImageSmall Is Nothing Then P_image.ImageSmall.Dispose()
        If Not P_image.ImageSource Is Nothing Then P_image.ImageSource.Dispose()
        If Not P_image.ImageSourceSmall Is Nothing Then P_image.ImageSourceSmall.Dispose()
        Dispose()
        End
    End Sub

    ''' <summary>
    ''' Dragging on the form, picture, panel or group box moves the whole window, but only when it
    ''' is not maximized. Because PictureBoxMain.MouseDown also reaches ButtonView_MouseDown, a left
    ''' press on the picture both starts a drag and shows the source.
    ''' </summary>
    Private Sub MainForm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, PictureBoxMain.MouseDown, Panel1.MouseDown, GroupBox1.MouseDown
        If e.Button = MouseButtons.Left And WindowState = FormWindowState.Normal Then
            WindowOnDrag = True
            WindowOnDragP = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub MainForm_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, PictureBoxMain.MouseMove, Panel1.MouseMove, GroupBox1.MouseMove
        If WindowOnDrag Then
            WindowOnDragP2 = New Point(e.X, e.Y)
            ' The form moves together with the pointer, so the pointer's offset from the original
            ' grab point is exactly the distance still to move. The grab point therefore never
            ' needs updating.
            WindowOnDragP3 = New Point(WindowOnDragP2.X - WindowOnDragP.X, WindowOnDragP2.Y - WindowOnDragP.Y)
            Left = Left + WindowOnDragP3.X
            Top = Top + WindowOnDragP3.Y
        End If
    End Sub

    Private Sub MainForm_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, PictureBoxMain.MouseUp, GroupBox1.MouseUp, Panel1.MouseUp
        WindowOnDrag = False
    End Sub

    Private Sub MainForm_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Only file drops are accepted, shown with the Copy cursor; any other data is refused.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub MainForm_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        Dim OpenName As String
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim MyFiles() As String
            MyFiles = e.Data.GetData(DataFormats.FileDrop)
            Dim FileName, FileExt As String
            Dim FileInfo As T_FileNameInfo
            ' Extensions are compared in lower case. The first dropped file with a supported image
            ' extension is the one opened, and the rest are ignored.
            For Each FileName In MyFiles
                FileInfo = GetFileNameInfo(FileName)
                FileExt = LCase(FileInfo.FileExt)
                If FileExt = "jpg" Or FileExt = "tif" Or FileExt = "jpeg" Or FileExt = "bmp" Or FileExt = "gif" Or FileExt = "png" Or FileExt = "tiff" Then
                    OpenName = FileName
                    Exit For
                End If
            Next
            OpenFileName(OpenName)
        End If
    End Sub

    Private Sub ButtonAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbout.Click, PictureBoxLogo.Click
        Dim AboutForm As New AboutForm()

        AboutForm.Enabled = True
        AboutForm.ShowDialog(Me)
        AboutForm.Dispose()
        AboutForm = Nothing
    End Sub

    Private Sub ShowSource()
        ' Shows the unprocessed preview so the user can compare it with the result.
        PictureBoxMain.Image = P_image.ImageSourceSmall
    End Sub

    Private Sub ShowOutput()
        ' Until Apply has run there is no result to return to, so the source stays on screen.
        If P_image.AfterEffect Then
            PictureBoxMain.Image = P_image.ImageOut
        End If
    End Sub

    Private Sub PictureBoxThumbnail_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxThumbnail.MouseEnter
        ShowSource()
    End Sub

    Private Sub PictureBoxThumbnail_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxThumbnail.MouseLeave
        ShowOutput()
    End Sub

    Private Sub ButtonView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonView.MouseDown, PictureBoxMain.MouseDown
        If e.Button = MouseButtons.Left Then
            ShowSource()
        End If
    End Sub

    Private Sub ButtonView_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonView.MouseUp, PictureBoxMain.MouseUp
        ShowOutput()
    End Sub

    Private Sub ButtonView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ButtonView.KeyDown
        ShowSource()
    End Sub

    Private Sub ButtonView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ButtonView.KeyUp
        ShowOutput()
    End Sub

    Private Sub MainForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' While one of these keys is held, the original image is shown; the same keys in
        ' MainForm_KeyUp switch back.
        If (e.KeyCode = Keys.Decimal Or (e.KeyCode = Keys.NumPad5 And e.Control) Or e.KeyCode = Keys.OemQuestion) And ButtonView.Enabled Then
            ButtonView_KeyDown(sender, e)
        End If

        ' The Divide key cycles the resize choice and wraps around. With 4 items, index 3 goes
        ' back to 0. Each change raises SelectedIndexChanged, including its purchase check.
        If e.KeyCode = Keys.Divide And ComboBoxResize.Enabled Then
            If ComboBoxResize.Items.Count > ComboBoxResize.SelectedIndex + 1 Then
                ComboBoxResize.SelectedIndex = ComboBoxResize.SelectedIndex + 1
            Else
                ComboBoxResize.SelectedIndex = 0
            End If
        End If
        ' NumPad3 and NumPad1 step the white balance within the trackbar's bounds, and NumPad2
        ' resets it to 0. Setting Value raises TrackBarFilter_ValueChanged, which updates the
        ' labels and highlights Apply.
        If e.KeyCode = Keys.NumPad3 And TrackBarWhiteBalance.Enabled And TrackBarWhiteBalance.Value < TrackBarWhiteBalance.Maximum Then
            TrackBarWhiteBalance.Value = TrackBarWhiteBalance.Value + 1
        End If
        If e.KeyCode = Keys.NumPad2 And TrackBarWhiteBalance.Enabled Then
            TrackBarWhiteBalance.Value = 0
        End If
        If e.KeyCode = Keys.NumPad1 And TrackBarWhiteBalance.Enabled And TrackBarWhiteBalance.Value > TrackBarWhiteBalance.Minimum Then
            TrackBarWhiteBalance.Value = TrackBarWhiteBalance.Value - 1
        End If
        If e.KeyCode = Keys.End And ButtonRotateL.Enabled Then
            ButtonRotateL_Click(sender, e)
        End If

        If e.KeyCode = Keys.PageDown And ButtonRotateR.Enabled Then
            ButtonRotateR_Click(sender, e)
        End If

        ' With Ctrl held, S, A, O, X, L and R map to Save, Apply, Open, Exit, Rotate left and
        ' Rotate right. Each shortcut works only while its button is enabled.
        If e.Control Then
            If e.KeyCode = Keys.S And (Not e.Shift) And ButtonSave.Enabled Then
                ButtonSave_Click(sender, e)
            End If
            If e.KeyCode = Keys.A And (Not e.Shift) And ButtonApply.Enabled Then
                ButtonApply_Click(sender, e)
            End If
            If e.KeyCode = Keys.O And ButtonOpen.Enabled Then
                ButtonOpen_Click(sender, e)
            End If
            If e.KeyCode = Keys.X And ButtonExit.Enabled Then
                ButtonExit_Click(sender, e)
            End If
            If e.KeyCode = Keys.L And ButtonRotateL.Enabled Then
                ButtonRotateL_Click(sender, e)
            End If
            If e.KeyCode = Keys.R And ButtonRotateR.Enabled Then
                ButtonRotateR_Click(sender, e)
            End If
        Else
            ' Without Ctrl, the 2 key opens a file and A saves.
            If e.KeyCode = Keys.D2 And ButtonOpen.Enabled Then
                ButtonOpen_Click(sender, e)
            End If
            If e.KeyCode = Keys.A And ButtonSave.Enabled Then
                ButtonSave_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub MainForm_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If (e.KeyCode = Keys.Decimal Or e.KeyCode = Keys.NumPad5 Or e.KeyCode = Keys.OemQuestion) And ButtonView.Enabled Then
            ButtonView_KeyUp(sender, e)
        End If
    End Sub

    Private Sub MainForm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

    End Sub

    Private Sub ComboBoxResize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxResize.SelectedIndexChanged
        ' Choices below ResizeIndexCount - 2 show the purchase dialog and are then reset to the
        ' last entry, or to the second-to-last when either source side is at least 640. With
        ' ResizeIndexCount 5, indices 0 to 2 are refused. The reset raises this event again, but
        ' the new index passes the test, so the dialog appears only once.
        If ComboBoxResize.SelectedIndex < P_image.ResizeIndexCount - 2 And ComboBoxResize.Enabled Then
            Dim Buy As New Buy
            Buy.Enabled = True
            Buy.ShowDialog(Me)
            Buy.Dispose()
            Buy = Nothing
            ComboBoxResize.SelectedIndex = P_image.ResizeIndexCount - 1
            If P_image.ImageSource.Width >= 640 Or P_image.ImageSource.Height >= 640 Then
                ComboBoxResize.SelectedIndex = P_image.ResizeIndexCount - 2
            End If
        End If

        ' Apply is highlighted only when the choice differs from the size last applied.
        If ComboBoxResize.SelectedIndex <> P_image.ResizeIndex Then
            ButtonApply.BackColor = Color.DarkGoldenrod
        End If
    End Sub

    Private Sub ButtonApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonApply.Click
        Cursor = Cursors.WaitCursor
        ProgressBarView.Value = 0
        ProgressBarView.Visible = True
        LabelProcess.Text = UIResMgr.GetString("MainFormAnalyzing")

        ' Repaints so the progress bar and "analyzing" text appear before the long ApplyImage call
        ' blocks the UI thread.
        Refresh()

        ' Skin level, white balance, spot cleaning and highlight cleaning are fixed here, whatever
        ' their controls show. Only the resize, filter, sharpen and blur settings come from the
        ' UI.
        P_image.SkinLevel = 5
        P_image.WhiteBalance = 0
        P_image.ResizeIndex = ComboBoxResize.SelectedIndex
        P_image.FilterLevel = TrackBarFilter.Value
        P_image.BeginFilterLevel = P_image.FilterLevel
        P_image.CleanPoint = False
        P_image.SharpLevel = TrackBarSharp.Value
        P_image.CleanHighLight = False

        If CheckBoxKeepPore.Enabled Then
            P_image.KeepPore = False
        Else
            P_image.KeepPore = False
        End If

        ' The blur trackbar is scaled by 3 into the colour-difference threshold. A trackbar value
        ' of 4 allows neighbours within 12 levels.
        P_image.BlurLevel = TrackBarBlurLevel.Value * 3

        ApplyImage()

        ' After a resize, the view returns to 100% of the new preview. It then zooms out while
        ' both sides still exceed the panel, or until zooming out is disabled.
        If P_image.ResizeIndex > 0 Then
            LabelZoom.Text = "100%"
            PictureBoxMain.Width = P_image.ImageSourceSmall.Width
            PictureBoxMain.Height = P_image.ImageSourceSmall.Height
            While PictureBoxMain.Width > Panel1.Width And PictureBoxMain.Height > Panel1.Height And ButtonZoomOut.Enabled
                ZoomOut()
            End While
        End If

        ' AfterEffect lets ShowOutput and ButtonSave_Click know a result exists.
        P_image.Croped = False
        P_image.AfterEffect = True
        ProgressBarView.Visible = False
        ProgressBarView.Value = 0
        LabelProcess.Text = ""
        PictureBoxMain.Image = P_image.ImageOut
        ButtonView.Enabled = True
        ' Restores the normal button colour to show that the current settings are applied.
        ButtonApply.BackColor = Color.FromArgb(51, 77, 77)

        Cursor = Cursors.Default
    End Sub

    Private Sub ButtonRotateR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRotateR.Click
        Cursor = Cursors.WaitCursor

        ' The result, the source and the preview are all rotated together so they stay aligned for
        ' comparison and for later Apply runs.
        P_image.ImageOut = ImageRotate(P_image.ImageOut, 90)
        P_image.ImageSource = ImageRotate(P_image.ImageSource, 90)
        P_image.ImageSourceSmall = ImageRotate(P_image.ImageSourceSmall, 90)
        PictureBoxMain.Image = P_image.ImageOut

        P_image.Rotate = P_image.Rotate + 90
        ' Keeps Rotate in the range 0 to 270.
        If P_image.Rotate >= 360 Then P_image.Rotate = P_image.Rotate - 360

        Dim CropTemp As Integer
        ' The four crop values are remapped with 500 as the full span. For example, a1=100, b1=50,
        ' a2=400, b2=300 becomes a1=200, b1=100, a2=450, b2=400.
        CropTemp = P_image.Cropa1
        P_image.Cropa1 = 500 - P_image.Cropb2
        P_image.Cropb2 = P_image.Cropa2
        P_image.Cropa2 = 500 - P_image.Cropb1
        P_image.Cropb1 = CropTemp

        ' Width and height of the box are swapped so the current zoom carries over to the rotated
        ' image.
        CropTemp = PictureBoxMain.Height
        PictureBoxMain.Height = PictureBoxMain.Width
        PictureBoxMain.Width = CropTemp

        SetComboBoxResize()
        Cursor = Cursors.Default
    End Sub

    Private Sub ButtonRotateL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRotateL.Click
        Cursor = Cursors.WaitCursor

        ' Rotating by 270 degrees is a quarter turn the other way. It mirrors ButtonRotateR_Click.
        P_image.ImageOut = ImageRotate(P_image.ImageOut, 270)
        P_image.ImageSource = ImageRotate(P_image.ImageSource, 270)
        P_image.ImageSourceSmall = ImageRotate(P_image.ImageSourceSmall, 270)
        PictureBoxMain.Image = P_image.ImageOut

        ' Keeps Rotate in the range 0 to 270 when stepping backwards. For example, 0 - 90 becomes
        ' 270.
        P_image.Rotate = P_image.Rotate - 90
        If P_image.Rotate < 0 Then P_image.Rotate = P_image.Rotate + 360

        Dim CropTemp As Integer
        ' This is the inverse of the right-rotation remap. Applied to a1=200, b1=100, a2=450,
        ' b2=400, it gives back a1=100, b1=50, a2=400, b2=300.
        CropTemp = P_image.Cropa1
        P_image.Cropa1 = P_image.Cropb1
        P_image.Cropb1 = 500 - P_image.Cropa2
        P_image.Cropa2 = P_image.Cropb2
        P_image.Cropb2 = 500 - CropTemp

        CropTemp = PictureBoxMain.Height
        PictureBoxMain.Height = PictureBoxMain.Width
        PictureBoxMain.Width = CropTemp

        SetComboBoxResize()
        Cursor = Cursors.Default
    End Sub

    Private Sub TrackBarBlurLevel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarBlurLevel.ValueChanged
        LabelBlurLevel.Text = ComponentResources.GetString("LabelBlurLevel.Text") & TrackBarBlurLevel.Value
        ' The keep-pore option is offered only when the blur level is above 9.
        CheckBoxKeepPore.Enabled = TrackBarBlurLevel.Value > 9
        ButtonApply.BackColor = Color.DarkGoldenrod
    End Sub

    Private Sub TrackBarSkinLevel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarSkinLevel.ValueChanged
        LabelSkin.Text = ComponentResources.GetString("LabelSkin.Text") & TrackBarSkinLevel.Value
        ButtonApply.BackColor = Color.DarkGoldenrod
    End Sub

    ''' <summary>
    ''' One handler serves all three trackbars, so each change rewrites all three labels.
    ''' </summary>
    Private Sub TrackBarFilter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarFilter.ValueChanged, TrackBarSharp.ValueChanged, TrackBarWhiteBalance.ValueChanged
        LabelFilter.Text = ComponentResources.GetString("LabelFilter.Text") & TrackBarFilter.Value
        LabelSharp.Text = ComponentResources.GetString("LabelSharp.Text") & TrackBarSharp.Value
        LabelWhiteBalance.Text = ComponentResources.GetString("LabelWhiteBalance.Text") & TrackBarWhiteBalance.Value
        ButtonApply.BackColor = Color.DarkGoldenrod
    End Sub

    Private Sub CheckBoxCleanPoint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxCleanPoint.CheckedChanged, CheckBoxCleanHighLight.CheckedChanged, CheckBoxKeepPore.CheckedChanged
        ButtonApply.BackColor = Color.DarkGoldenrod
    End Sub

    ''' <summary>
    ''' The trial's "buy the full version" link and the ad show the purchase prompt.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click, PictureBoxAD.Click
        Dim Buy As New Buy
        Buy.ShowDialog(Me)
        Buy.Dispose()
    End Sub

    ''' <summary>
    ''' Zoom steps in percent of the processed image. The current step is read back from
    ''' LabelZoom, which OpenImage, ButtonApply_Click and LabelZoom_Click set to "100%".
    ''' </summary>
    Private ReadOnly ZoomScale() As Integer = {10, 25, 50, 75, 100, 150, 200, 300, 400}

    ''' <summary>
    ''' Also called in a loop by ButtonApply_Click to fit a resized result into the panel.
    ''' </summary>
    Private Sub ZoomOut() Handles ButtonZoomOut.Click
        ZoomStep(-1)
    End Sub

    Private Sub ZoomIn() Handles ButtonZoomIn.Click
        ZoomStep(1)
    End Sub

    Private Sub LabelZoom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelZoom.Click
        ' Resetting the label to 100% and stepping 0 sizes the box to the result's actual size and
        ' re-enables both zoom buttons as needed.
        LabelZoom.Text = "100%"
        ZoomStep(0)
    End Sub

    ''' <summary>
    ''' Moves Steps along ZoomScale and sizes PictureBoxMain to match. A button is disabled at its
    ''' end of the scale, so ZoomOut always either shrinks the box or disables its button.
    ''' </summary>
    Private Sub ZoomStep(ByVal Steps As Integer)
        ' The current step is recovered from the label text. Val("100%") gives 100, which is index
        ' 4, and Steps = 1 moves to 150%. Sizes are computed from ImageOut, not from the preview.
        Dim i As Integer = Array.IndexOf(ZoomScale, CInt(Val(LabelZoom.Text))) + Steps
        PictureBoxMain.Width = CInt(P_image.ImageOut.Width * ZoomScale(i) / 100)
        PictureBoxMain.Height = CInt(P_image.ImageOut.Height * ZoomScale(i) / 100)
        LabelZoom.Text = ZoomScale(i) & "%"
        ButtonZoomOut.Enabled = i > 0
        ButtonZoomIn.Enabled = i < ZoomScale.Length - 1
    End Sub

    ''' <summary>
    ''' Saves the processed result. Apply runs first when it has not run since the photo was
    ''' opened, so what is written is always within the trial's 640-pixel bound.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        ' Choosing Save before Apply runs Apply first, using the current settings.
        If Not P_image.AfterEffect Then ButtonApply_Click(sender, e)
        If SaveFilePath <> "" Then SaveFileDialog.InitialDirectory = SaveFilePath
        If SaveFileDialog.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

        Dim FileName As String = SaveFileDialog.FileName
        Dim FileInfo As T_FileNameInfo = GetFileNameInfo(FileName)
        Dim FileExt As String = LCase(FileInfo.FileExt)
        Dim SaveOption As New SaveOptionFrom
        ' Only JPEG asks for a quality.
        If FileExt = "jpg" Or FileExt = "jpeg" Then SaveOption.FileType = 1
        If SaveOption.ShowDialog(Me) = DialogResult.OK Then
            Try
                If SaveOption.CheckBoxSaveExif.Checked Then
                    ' When EXIF saving is checked, the stored property items are copied onto the
                    ' result before it is encoded.
                    For Each Item As PropertyItem In P_image.PropertyItems
                        ' An item that the image refuses is skipped; the photo is still saved.
                        Try
                            If Item IsNot Nothing Then P_image.ImageOut.SetPropertyItem(Item)
                        Catch
                        End Try
                    Next
                End If
                Select Case FileExt
                    Case "jpg", "jpeg"
                        Dim Params As New EncoderParameters(1)
                        Params.Param(0) = New EncoderParameter(Encoder.Quality, CLng(SaveOption.TrackBar1.Value))
                        ' The JPEG encoder is found by its format GUID so a quality parameter can
                        ' be passed; the trackbar value becomes the quality setting.
                        P_image.ImageOut.Save(FileName, Array.Find(ImageCodecInfo.GetImageEncoders(), Function(c) c.FormatID = ImageFormat.Jpeg.Guid), Params)
                    Case "bmp" : P_image.ImageOut.Save(FileName, ImageFormat.Bmp)
                    Case "gif" : P_image.ImageOut.Save(FileName, ImageFormat.Gif)
                    Case "tif", "tiff" : P_image.ImageOut.Save(FileName, ImageFormat.Tiff)
                    ' Any extension not listed above is written in PNG format under the chosen
                    ' name.
                    Case Else : P_image.ImageOut.Save(FileName, ImageFormat.Png)
                End Select
                ' The save folder is remembered only when saving succeeded. Any failure shows an
                ' error naming the file.
                SaveFilePath = FileInfo.Path
            Catch ex As Exception
                MessageBox.Show(UIResMgr.GetString("FileSaveError") & FileName, UIResMgr.GetString("T_Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        ' The options dialog is disposed whether or not the user confirmed it.
        SaveOption.Dispose()
    End Sub

End Class
