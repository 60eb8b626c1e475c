' Opens an image file into the shared P_image state, syncs the form's controls to it, and runs a
' luminance-based skin smoothing pass over a resized copy. Control runs from OpenFileName to
' OpenFile, which loads the bitmap and resets every setting, and then to OpenImage, which reads
' those settings back into the controls. OpenFile must run before OpenImage and SetComboBoxResize,
' because they depend on ImageSource, ResizeIndexCount and ResizeIndex. ApplyImage snapshots the
' settings into a T_ImageProcess and resizes ImageSource. It then calls ImageColor, which builds a
' luma array, cleans it through the recursive ArrayFilter, and writes it back into skin-coloured
' pixels.
Imports System.Drawing
Imports Face_BonFreeTrial.DalleRo.Face_Bon
Imports System.Drawing.Imaging
Imports System.Resources
Imports System.Windows.Forms.VisualStyles
Imports System.Drawing.Drawing2D
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Image"
    ''' <summary>
    ''' Builds the resize list from largest to smallest: the original size, then a 2560, 1600, 1280,
    ''' 640 and 400 long-side entry for each threshold the image exceeds. The item count matches
    ''' ResizeIndexCount from OpenFile. For 3000x2000 the six items are the original, 2560x1707,
    ''' 1600x1067, 1280x853, 640x427 and 400x267.
    ''' </summary>
    Private Sub SetComboBoxResize()
        Dim r As Double
        Dim xw As Integer
        Dim xh As Integer
        ComboBoxResize.Items.Clear()
        xw = P_image.ImageSource.Width
        xh = P_image.ImageSource.Height
        ' The original entry gets the T_NotActived suffix as soon as either side is 641 or more.
        ' The 2560, 1600 and 1280 entries always carry it, and the 640 and 400 entries never do.
        If (xw < 641) And (xh < 641) Then
            ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResizeOriginal") & " (" & xw & "x" & xh & ")")
        Else
            ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResizeOriginal") & " (" & xw & "x" & xh & ") " & UIResMgr.GetString("T_NotActived"))
        End If

        If (xw > 2560) Or (xh > 2560) Then
            ' The ratio is taken from the longer side, so that side lands exactly on the target
            ' and the other keeps the aspect ratio. A square image takes the height branch, which
            ' gives the same result.
            If xw > xh Then
                r = 2560 / xw
            Else
                r = 2560 / xh
            End If
            ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResize5MPixel") & " (" & CInt(xw * r) & "x" & CInt(xh * r) & ") " & UIResMgr.GetString("T_NotActived"))
        End If
        If (xw > 1600) Or (xh > 1600) Then
            If xw > xh Then
                r = 1600 / xw
            Else
                r = 1600 / xh
            End If
            ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResize3MPixel") & " (" & CInt(xw * r) & "x" & CInt(xh * r) & ") " & UIResMgr.GetString("T_NotActived"))
        End If
        If (xw > 1280) Or (xh > 1280) Then
            If xw > xh Then
                r = 1280 / xw
            Else
                r = 1280 / xh
            End If
            ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResize1MPixel") & " (" & CInt(xw * r) & "x" & CInt(xh * r) & ") " & UIResMgr.GetString("T_NotActived"))
        End If

        If (xw > 640) Or (xh > 640) Then
            If xw > xh Then
                r = 640 / xw
            Else
                r = 640 / xh
            End If
            ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResizeNet") & " (" & CInt(xw * r) & "x" & CInt(xh * r) & ")")
        End If

        If (xw > 400) Or (xh > 400) Then
            If xw > xh Then
                r = 400 / xw
            Else
                r = 400 / xh
            End If
            ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResizeFile") & " (" & CInt(xw * r) & "x" & CInt(xh * r) & ")")
        End If
        ' This index is in range only because OpenFile sets ResizeIndex from the same thresholds
        ' that decide how many items were added here.
        ComboBoxResize.SelectedIndex = P_image.ResizeIndex
    End Sub

    ''' <summary>
    ''' Maps the combo index to a long-side limit by counting back from the end of the list, since
    ''' the list length varies per image. Index 0 returns the input unchanged. The image's
    ''' dimensions are read from P_image.ImageSource, not from the SourceImage argument.
    ''' </summary>
    Private Function ResizeWithComboBox(ByVal SourceImage As Image) As Image
        Dim p As Integer
        If P_image.ResizeIndex > 0 Then
            p = P_image.ImageSource.Width
            If P_image.ImageSource.Height > P_image.ImageSource.Width Then
                p = P_image.ImageSource.Height
            End If
            ' With six items and index 4, the difference is 2, which gives 640. With two items and
            ' index 1, the difference is 1, which gives 400. Any index above 0 gives a difference
            ' between 1 and ResizeIndexCount − 1, so one of the five cases matches.
            Select Case P_image.ResizeIndexCount - P_image.ResizeIndex
                Case 1 : p = 400
                Case 2 : p = 640
                Case 3 : p = 1280
                Case 4 : p = 1600
                Case 5 : p = 2560
            End Select
            ResizeWithComboBox = ImageResize(SourceImage, p, p, False, InterpolationMode.HighQualityBicubic)
        Else
            ResizeWithComboBox = SourceImage
        End If
    End Function

    ''' <summary>
    ''' Copies the freshly reset P_image settings into the controls and fills the resize list. It
    ''' then fits the preview by zooming out.
    ''' </summary>
    Private Sub OpenImage()
        PictureBoxThumbnail.Image = ImageResize(P_image.ImageSource, 100, 100, False, InterpolationMode.HighQualityBicubic)
        Me.Text = GetFileNameInfo(P_image.SourceFileName).FileFullName & "  -  " & UIResMgr.GetString("MainFormTitle")
        SetComboBoxResize()
        TrackBarSkinLevel.Value = P_image.SkinLevel
        TrackBarWhiteBalance.Value = P_image.WhiteBalance
        TrackBarFilter.Value = P_image.FilterLevel
        CheckBoxCleanPoint.Checked = P_image.CleanPoint
        TrackBarSharp.Value = P_image.SharpLevel
        CheckBoxCleanHighLight.Checked = P_image.CleanHighLight
        CheckBoxKeepPore.Checked = P_image.KeepPore
        ' BlurLevel is stored at three times the trackbar scale, so the default of 30 from
        ' OpenFile shows as 10.
        TrackBarBlurLevel.Value = CInt(P_image.BlurLevel / 3)
        ButtonApply.Enabled = True
        LabelZoom.Text = "100%"
        PictureBoxMain.Width = P_image.ImageOut.Width
        PictureBoxMain.Height = P_image.ImageOut.Height
        ' Zooms out only while the box overflows the panel in both width and height. The loop ends
        ' only when ZoomOut shrinks PictureBoxMain enough or disables ButtonZoomOut.
        Do While (PictureBoxMain.Width > Panel1.Width) And (PictureBoxMain.Height > Panel1.Height) And ButtonZoomOut.Enabled
            ZoomOut()
        Loop
        PictureBoxMain.Image = P_image.ImageOut
        If P_image.AfterEffect Or P_image.Croped Then
            ButtonView.Enabled = True
        Else
            ButtonView.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Loads the file and resets every per-image setting to its defaults. Exceptions from loading
    ''' are not caught here; they reach OpenFileName's handler.
    ''' </summary>
    Private Sub OpenFile(ByVal FileName As String)
        ' FromFile keeps the file open until the bitmap is disposed. Working from a copy lets the
        ' file go right away.
        Dim i As Bitmap = Bitmap.FromFile(FileName)
        Try
            ' When the property items cannot be read, a one-element array with an empty slot is
            ' stored instead, so later code still finds an array.
            P_image.PropertyItems = i.PropertyItems.Clone '记录镜头参数
        Catch ex As Exception
            ReDim P_image.PropertyItems(0)
        End Try
        P_image.ImageOut = New Bitmap(i)
        i.Dispose()
        i = Nothing
        ' ImageSource and ImageOut now refer to the same Bitmap object until ApplyImage replaces
        ' ImageOut.
        P_image.ImageSource = P_image.ImageOut
        P_image.ImageSourceSmall = Nothing
        P_image.ImageSmall = Nothing
        P_image.WhiteBalance = 0 '取消白平衡调整
        P_image.Ev = 0
        P_image.AfterEffect = False
        P_image.SourceFileName = FileName
        P_image.ResizeIndex = 0
        P_image.Cropa1 = 150
        P_image.Cropa2 = 350
        P_image.Cropb1 = 150
        P_image.Cropb2 = 350
        P_image.Croped = False
        P_image.SkinLevel = 5
        P_image.WhiteBalance = 0
        P_image.FilterLevel = 2
        ' The default filter depth falls with image size. Depth is 2 normally, 1 if either side is
        ' under 300, and 0 if either side is under 150. ArrayFilter's recursion needs both sides
        ' above 26 pixels anyway.
        If (P_image.ImageSource.Width < 300) Or (P_image.ImageSource.Height < 300) Then P_image.FilterLevel = 1
        If (P_image.ImageSource.Width < 150) Or (P_image.ImageSource.Height < 150) Then P_image.FilterLevel = 0
        ' BeginFilterLevel keeps the depth chosen at open time. ArrayFilter runs its smoothing
        ' stage only at levels where this value is at least FilterLevel.
        P_image.BeginFilterLevel = P_image.FilterLevel
        P_image.CleanPoint = False
        P_image.SharpLevel = 0
        P_image.CleanHighLight = False
        P_image.KeepPore = False
        P_image.BlurLevel = 30
        GroupBox1.Enabled = True
        ButtonRotateL.Enabled = True
        ButtonRotateR.Enabled = True
        LabelZoom.Enabled = True
        ButtonZoomIn.Enabled = True
        ButtonZoomOut.Enabled = True
        ButtonApply.BackColor = Color.DarkGoldenrod

        ' These thresholds must stay in step with SetComboBoxResize, because the count is the
        ' number of combo items. For example, 1000x800 gives 3: the original, 640 and 400 entries.
        P_image.ResizeIndexCount = 1
        If (P_image.ImageSource.Width > 400) Or (P_image.ImageSource.Height > 400) Then P_image.ResizeIndexCount = 2
        If (P_image.ImageSource.Width > 640) Or (P_image.ImageSource.Height > 640) Then P_image.ResizeIndexCount = 3
        If (P_image.ImageSource.Width > 1280) Or (P_image.ImageSource.Height > 1280) Then P_image.ResizeIndexCount = 4
        If (P_image.ImageSource.Width > 1600) Or (P_image.ImageSource.Height > 1600) Then P_image.ResizeIndexCount = 5
        If (P_image.ImageSource.Width > 2560) Or (P_image.ImageSource.Height > 2560) Then P_image.ResizeIndexCount = 6
        ' The default choice is the 640 entry whenever the image exceeds 400 on either side, and
        ' the original otherwise. For 500x300 the count is 2 and the index is 0, so the original
        ' is selected.
        P_image.ResizeIndex = P_image.ResizeIndexCount - 1
        If (P_image.ImageSource.Width > 400) Or (P_image.ImageSource.Height > 400) Then P_image.ResizeIndex = P_image.ResizeIndexCount - 2
    End Sub

    ''' <summary>
    ''' An empty name does nothing. Any failure while loading or displaying shows an error, disables
    ''' the editing controls and clears every image reference in P_image.
    ''' </summary>
    Private Sub OpenFileName(ByVal ImageFileName As String)
        If ImageFileName.Length > 0 Then

            Me.Cursor = Cursors.WaitCursor
            LabelProcess.Text = UIResMgr.GetString("ImageOpening")
            Me.Refresh()
            Try
                PictureBoxMain.Image = Nothing
                OpenFile(ImageFileName)
                ButtonSave.Enabled = True
                OpenImage()
                ' Set after OpenImage, so the small source starts as the same bitmap as
                ' ImageSource until ApplyImage resizes it.
                P_image.ImageSourceSmall = P_image.ImageSource
                ComboBoxResize.Enabled = True
                ButtonView.Enabled = False
                ButtonApply.Focus()
            Catch ex As Exception
                MessageBox.Show(UIResMgr.GetString("FileOpenError") & ImageFileName, UIResMgr.GetString("T_Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ButtonSave.Enabled = False
                GroupBox1.Enabled = False
                ButtonZoomIn.Enabled = False
                ButtonZoomOut.Enabled = False
                ButtonRotateR.Enabled = False
                ButtonRotateL.Enabled = False
                PictureBoxMain.Image = Nothing
                P_image.ImageSmall = Nothing
                P_image.ImageOut = Nothing
                P_image.ImageSource = Nothing
                P_image.ImageSourceSmall = Nothing
                LabelZoom.Enabled = False
                PictureBoxThumbnail.Image = Nothing
                ' Shrinks the preview box to a fixed placeholder size, because no image is left to
                ' size it from.
                PictureBoxMain.Width = 200
                PictureBoxMain.Height = 200
            End Try
            LabelProcess.Text = ""
            Me.Cursor = Cursors.Default
        End If
    End Sub

#End Region
#Region "Process"
    ''' <summary>
    ''' Snapshots the current settings so ImageColor works on one consistent set. It then rebuilds
    ''' ImageSourceSmall from ImageSource and replaces ImageOut with the processed result.
    ''' </summary>
    Private Sub ApplyImage()
        Dim ImageProcess As T_ImageProcess
        ImageProcess.Ev = P_image.Ev
        ImageProcess.WhiteBalance = P_image.WhiteBalance
        ImageProcess.SkinLevel = P_image.SkinLevel
        ImageProcess.CleanHighLight = P_image.CleanHighLight
        ImageProcess.KeepPore = P_image.KeepPore
        ImageProcess.CleanPoint = P_image.CleanPoint
        ImageProcess.BlurLevel = P_image.BlurLevel
        ImageProcess.BeginFilterLevel = P_image.BeginFilterLevel
        ImageProcess.FilterLevel = P_image.FilterLevel
        ImageProcess.SharpLevel = P_image.SharpLevel
        P_image.ImageSourceSmall = ResizeWithComboBox(P_image.ImageSource)
        ' The second call always applies a 640 bound, whatever entry the combo selected.
        P_image.ImageSourceSmall = ImageResize(P_image.ImageSourceSmall, 640, 640, False, InterpolationMode.HighQualityBicubic)
        P_image.ImageOut = ImageColor(P_image.ImageSourceSmall, ImageProcess, True)
    End Sub

    ''' <summary>
    ''' Works in three passes over the pixels. The first builds a luma array, the second filters it
    ''' with ArrayFilter, and the third writes the filtered luma back into skin-toned pixels. Pixels
    ''' outside the skin region, and those at Y 35 or below, keep their RGB values apart from the
    ''' t_Expose adjustment and clamping. The result is a new bitmap of the same size, with each
    ''' pixel's alpha copied from the source.
    ''' </summary>
    Private Function ImageColor(ByVal bm_source As Bitmap, ByVal ImageProcess As T_ImageProcess, Optional ByVal ShowProgressBar As Boolean = True) As Bitmap
        Dim pix_color As Color
        Dim t_r As Double
        Dim t_g As Double
        Dim t_b As Double
        Dim YUVColor As T_ColorYUV
        Dim t_h As Double
        Dim bm_temp As New Bitmap(bm_source.Width, bm_source.Height)

        ProgressBarView.Value = 0
        ProgressBarView.Maximum = bm_source.Width - 1
        ProgressBarView.Minimum = 0

        Dim w, h As Integer
        w = bm_temp.Width
        h = bm_temp.Height

        Dim t_Expose As Double '曝光调整
        Dim HighLight As Single '高光调整
        Dim CorrectSkinColorLevel As Integer

        t_Expose = 0
        HighLight = 1.6666666

        CorrectSkinColorLevel = 0 '肤色补偿，
        ' This value becomes ArrayFilter's BlurLowLevel. With 0, detail whose Laplacian magnitude
        ' is under BlurLevel is removed completely; with KeepPore, up to ±13 of it survives.
        If ImageProcess.KeepPore Then CorrectSkinColorLevel = 13

        Me.Refresh()
        ' The array is indexed by x, then y, to match the GetPixel loops. Its values are BT.601
        ' luma in the range 0 to 255.
        Dim Array1(w - 1, h - 1) As Double
        Dim i As Integer
        Dim j As Integer
        For i = 0 To w - 1
            If ShowProgressBar Then ProgressBarView.Value = i
            For j = 0 To h - 1
                pix_color = bm_source.GetPixel(i, j)
                Array1(i, j) = 0.299 * pix_color.R + 0.587 * pix_color.G + 0.114 * pix_color.B
            Next
        Next

        ' The array is passed as a clone because ArrayFilter writes into the array it receives in
        ' place.
        LabelProcess.Text = UIResMgr.GetString("MainFormComputing")
        ProgressBarView.Value = 0
        Me.Refresh()

        ' The eighth argument, ImageProcess.SharpLevel, fills ArrayFilter's SharpLevel.
        ' CorrectSkinColorLevel becomes BlurLowLevel.
        Array1 = ArrayFilter(Array1.Clone(), ImageProcess.FilterLevel, ImageProcess.BeginFilterLevel, ImageProcess.BlurLevel, CorrectSkinColorLevel, ImageProcess.CleanPoint, ImageProcess.CleanHighLight, ImageProcess.SharpLevel)

        LabelProcess.Text = UIResMgr.GetString("MainFormProcessing")
        Me.Refresh()
        For i = 0 To w - 1
            If ShowProgressBar Then ProgressBarView.Value = i

            For j = 0 To h - 1

                pix_color = bm_source.GetPixel(i, j)
                t_r = pix_color.R
                t_g = pix_color.G
                t_b = pix_color.B
                YUVColor = ColorRGBToYUV(t_r, t_g, t_b)
                '===================================================================================================
                ' 变白中的 高光 部分
                If YUVColor.Y > 35 Then
                    ' t_h is the sum of the distances from (U, V) to two fixed points, so t_h <
                    ' 100 selects an ellipse of skin chroma. For example, U = 0 and V = 12 gives 0
                    ' + √(400 + 5329) ≈ 75.7, which is inside.
                    t_h = Math.Sqrt(YUVColor.U * YUVColor.U + (YUVColor.V - 12) * (YUVColor.V - 12)) + Math.Sqrt((YUVColor.U + 20) * (YUVColor.U + 20) + (YUVColor.V - 85) * (YUVColor.V - 85))
                    If t_h < 100 Then
                        ' ArrayFilter marks cleaned spots with negative values whose magnitude is
                        ' the replacement luma, so only the magnitude is used here.
                        If Array1(i, j) < 0 Then Array1(i, j) = -Array1(i, j)
                        If t_h < 90 Then
                            YUVColor.Y = Array1(i, j)
                        Else
                            ' Blends across the ellipse rim to avoid a hard edge. At t_h 95 the
                            ' result is half filtered luma and half original; at 90 it is fully
                            ' filtered, and at 100 fully original.
                            YUVColor.Y = (Array1(i, j) * (100 - t_h) + YUVColor.Y * (t_h - 90)) * 0.1
                        End If
                        If HighLight <> 0 Then
                            ' Adds up to HighLight × 5 ≈ 8.33 times log10(201 − 2 × t_h), peaking
                            ' at Y 162.5; at t_h 50 that is about 16.7. This must stay before t_h
                            ' is reused for chroma magnitude.
                            YUVColor.Y = YUVColor.Y + Math.Sin((YUVColor.Y - 35) * t_Pi_In_255) * HighLight * 5 * Math.Log10(201 - t_h * 2)
                            t_h = Math.Sqrt(YUVColor.V * YUVColor.V + YUVColor.U * YUVColor.U)
                            ' Divides U by at most 1 + 0.2 × HighLight ≈ 1.33 and V by at most ≈
                            ' 1.23. Both peak at a chroma magnitude of 127.5.
                            YUVColor.U = YUVColor.U / (Math.Sin(t_h * t_Pi_In_255) * HighLight * 0.2 + 1)
                            YUVColor.V = YUVColor.V / (Math.Sin(t_h * t_Pi_In_255) * HighLight * 0.14 + 1)
                        End If
                        ' Converts the same YUV value three times, once for each channel.
                        t_r = ColorYUVToRGB(YUVColor).R
                        t_g = ColorYUVToRGB(YUVColor).G
                        t_b = ColorYUVToRGB(YUVColor).B
                    End If
                End If
                '==================================================================================================
                '改善肤色
                If t_Expose <> 0 Then
                    If t_Expose > 0 Then
                        ' A positive t_Expose raises red and lowers green and blue, each scaled by
                        ' Math.Sin of the channel value. A negative t_Expose reverses the
                        ' directions with different green and blue weights.
                        t_r = t_r + 40 * t_Expose * Math.Sin(t_r * t_Pi_In_255)
                        t_g = t_g - 15 * t_Expose * Math.Sin(t_g * t_Pi_In_255)
                        t_b = t_b - 90 * t_Expose * Math.Sin(t_b * t_Pi_In_255)
                    Else
                        t_r = t_r + 40 * t_Expose * Math.Sin(t_r * t_Pi_In_255)
                        t_g = t_g - 25 * t_Expose * Math.Sin(t_g * t_Pi_In_255)
                        t_b = t_b - 65 * t_Expose * Math.Sin(t_b * t_Pi_In_255)
                    End If
                End If
                ' Clamping is needed before CByte, which would throw on values outside 0 to 255.
                If t_r > 255 Then t_r = 255
                If t_g > 255 Then t_g = 255
                If t_b > 255 Then t_b = 255
                If t_r < 0 Then t_r = 0
                If t_g < 0 Then t_g = 0
                If t_b < 0 Then t_b = 0
                bm_temp.SetPixel(i, j, Color.FromArgb(pix_color.A, CByte(t_r), CByte(t_g), CByte(t_b)))
            Next
        Next
        ImageColor = bm_temp

    End Function

    ''' <summary>
    ''' Splits a luma array into 2x2 block means and residual detail, and recurses on the means
    ''' while FilterLevel stays above 0. It then adds the smoothed coarse level back. Where
    ''' BeginFilterLevel ≥ FilterLevel, it also cleans isolated dark points, reshapes the Laplacian,
    ''' and optionally sharpens. Negative values in the output are markers: their magnitude is a
    ''' replacement value, and callers take its absolute value. The ColorArray argument is modified
    ''' in place.
    ''' </summary>
    Private Function ArrayFilter(ByVal ColorArray(,) As Double, _
            ByVal FilterLevel As Integer, _
            ByVal BeginFilterLevel As Integer, _
            ByVal BlurLevel As Integer, _
            ByVal BlurLowLevel As Integer, _
            ByVal CleanPoint As Boolean _
        , ByVal CleanHighLight As Boolean, _
        Optional ByVal SharpLevel As Integer = 0) As Array
        Dim px_w As Integer
        Dim px_h As Integer
        Dim nw1 As Integer
        Dim nh1 As Integer
        px_w = ColorArray.GetUpperBound(0)
        px_h = ColorArray.GetUpperBound(1)
        ' px_w and px_h are upper bounds, so this is the half size rounded up. A width of 101
        ' gives a px_w of 100 and 51 coarse columns.
        nw1 = Math.Floor((px_w + 1) / 2 + 0.5)
        nh1 = Math.Floor((px_h + 1) / 2 + 0.5)

        Dim i As Integer, j As Integer
        Dim right As Integer, down As Integer
        ' The recursion stops at FilterLevel 0, or when either dimension is 26 pixels or fewer.
        If (FilterLevel > 0) And (px_w > 25) And (px_h > 25) Then

            Dim right_1 As Integer
            Dim down_1 As Integer

            Dim ArrayS(nw1 - 1, nh1 - 1) As Double
            Dim arr_max As Double
            Dim arr_min As Double

            For i = 0 To ArrayS.GetUpperBound(0)
                For j = 0 To ArrayS.GetUpperBound(1)
                    right_1 = i * 2
                    down_1 = j * 2
                    right = right_1 + 1
                    down = down_1 + 1
                    ' Sums four samples of the 2x2 block. Cells past the right or bottom edge are
                    ' replaced by repeating cells that exist, so the sum always has four terms.
                    ArrayS(i, j) = ColorArray(right_1, down_1)
                    arr_max = ColorArray(right_1, down_1)
                    arr_min = arr_max
                    If right > px_w Then
                        ArrayS(i, j) += ColorArray(right_1, down_1)
                        If down > px_h Then
                            ArrayS(i, j) += ColorArray(right_1, down_1)
                            ArrayS(i, j) += ColorArray(right_1, down_1)
                        Else
                            ArrayS(i, j) += ColorArray(right_1, down)
                            ArrayS(i, j) += ColorArray(right_1, down)
                            If ColorArray(right_1, down) > arr_max Then arr_max = ColorArray(right_1, down)
                            If ColorArray(right_1, down) < arr_min Then arr_min = ColorArray(right_1, down)
                        End If
                    Else
                        ArrayS(i, j) += Math.Abs(ColorArray(right, down_1))
                        If ColorArray(right, down_1) > arr_max Then arr_max = ColorArray(right, down_1)
                        If ColorArray(right, down_1) < arr_min Then arr_min = ColorArray(right, down_1)
                        If down > px_h Then
                            ArrayS(i, j) += ColorArray(right_1, down_1)
                            ArrayS(i, j) += ColorArray(right, down_1)
                        Else
                            ArrayS(i, j) += ColorArray(right_1, down)
                            ArrayS(i, j) += ColorArray(right, down)
                            If ColorArray(right_1, down) > arr_max Then arr_max = ColorArray(right_1, down)
                            If ColorArray(right_1, down) < arr_min Then arr_min = ColorArray(right_1, down)
                            If ColorArray(right, down) > arr_max Then arr_max = ColorArray(right, down)
                            If ColorArray(right, down) < arr_min Then arr_min = ColorArray(right, down)
                        End If
                    End If
                    ' Turns the four-term sum into the block mean.
                    ArrayS(i, j) = ArrayS(i, j) * 0.25

                    If Not CleanPoint Then
                        ' With CleanPoint off, a block whose range exceeds half of BlurLevel is
                        ' pulled to its minimum. With BlurLevel 30, a range over 15 sets the block
                        ' to min + 3, so small bright features do not lift the coarse level.
                        If (arr_max - arr_min) > (BlurLevel * 0.5) Then
                            ArrayS(i, j) = arr_min + BlurLevel * 0.1
                        End If
                    End If

                    ' Each fine cell keeps only its residual from the block value. The coarse
                    ' level is added back after the recursion.
                    ColorArray(right_1, down_1) -= ArrayS(i, j)
                    If right > px_w Then
                        If down <= px_h Then
                            ColorArray(right_1, down) -= ArrayS(i, j)
                        End If
                    Else
                        ColorArray(right, down_1) = ColorArray(right, down_1) - ArrayS(i, j)
                        If down <= px_h Then
                            ColorArray(right_1, down) -= ArrayS(i, j)
                            ColorArray(right, down) = ColorArray(right, down) - ArrayS(i, j)
                        End If
                    End If

                Next
            Next
            ' Each deeper level lowers BlurLevel by 5 and drops SharpLevel to its default of 0.
            ' With depth 2 and BlurLevel 30, the levels use 30, 25 and 20.
            ArrayS = ArrayFilter(ArrayS.Clone(), FilterLevel - 1, BeginFilterLevel, BlurLevel - 5, BlurLowLevel, CleanPoint, CleanHighLight)

            Dim nw0 As Integer, nh0 As Integer
            For i = 0 To px_w
                For j = 0 To px_h
                    nw0 = Math.Floor(i * 0.5)
                    nh0 = Math.Floor(j * 0.5)
                    ' A negative coarse value is a marker and overwrites the fine cell outright.
                    ' Any other coarse value is added back to the residual.
                    If ArrayS(nw0, nh0) < 0 Then
                        ColorArray(i, j) = ArrayS(nw0, nh0)
                    Else
                        ColorArray(i, j) = ColorArray(i, j) + ArrayS(nw0, nh0)
                    End If
                Next
            Next
        End If
        ' BeginFilterLevel fixes the depth chosen at open time. If FilterLevel is raised above it,
        ' the top levels skip this stage.
        If BeginFilterLevel >= FilterLevel Then
            Dim temp_i As Double
            Dim arr_data As Double
            Dim count_i As Double
            Dim count_b As Integer
            Dim count_near As Integer
            Dim arr_max As Double
            Dim arr_min As Double
            Dim arr_Diff As Double
            ' Both arrays have one extra row and column, so they can hold every index from 0 to
            ' px_w and 0 to px_h.
            Dim Array2(ColorArray.GetUpperBound(0) + 1, ColorArray.GetUpperBound(1) + 1) As Double
            Dim Array3(ColorArray.GetUpperBound(0) + 1, ColorArray.GetUpperBound(1) + 1) As Double
            If CleanPoint Then
                For i = 0 To px_w
                    For j = 0 To px_h
                        ' Only positive cells are checked for dark points. Neighbours outside the
                        ' array take the centre value, which counts as near and never as brighter.
                        If ColorArray(i, j) > 0 Then
                            count_i = 0
                            count_near = 0
                            count_b = 0
                            arr_max = -10
                            arr_min = 300
                            For right = -2 To 2
                                For down = -2 To 2
                                    If (i + right < 0) Or _
                                    (j + down < 0) Or _
                                    (i + right > px_w) Or _
                                    (j + down > px_h) Then
                                        temp_i = ColorArray(i, j)
                                    Else
                                        temp_i = ColorArray(i + right, j + down)
                                    End If
                                    ' Only the outer ring of the 5x5 window, 16 cells, feeds the
                                    ' brightness sum and the range. count_near counts all 25
                                    ' cells, including the centre itself.
                                    If (Math.Abs(down) = 2) Or (Math.Abs(right) = 2) Then
                                        If (temp_i - ColorArray(i, j) > 1) And _
                                            (temp_i - ColorArray(i, j) < 70) Then
                                            count_i += temp_i
                                            count_b += 1
                                        End If
                                        If temp_i > arr_max Then arr_max = temp_i
                                        If temp_i < arr_min Then arr_min = temp_i
                                    End If
                                    If (Math.Abs(temp_i - ColorArray(i, j)) < 5) Then count_near += 1

                                Next
                            Next
                            ' A point is a dark spot when all 16 ring cells are 1 to 70 brighter,
                            ' no more than two other cells are within 5 of it, and the ring spans
                            ' less than 30. It then gets the negative ring mean, so a ring
                            ' averaging 80 gives −80. Cells near the border can never qualify.
                            If count_b = 16 And count_near < 4 Then
                                arr_Diff = arr_max - arr_min
                                If arr_Diff < 30 Then
                                    Array2(i, j) = -count_i / count_b
                                Else
                                    Array2(i, j) = ColorArray(i, j)
                                End If
                            Else
                                Array2(i, j) = ColorArray(i, j)
                            End If
                        Else
                            Array2(i, j) = ColorArray(i, j)
                        End If
                    Next
                Next
                ' Copied, not aliased, because Array2 is reused below for the Laplacian while
                ' ColorArray must keep these values.
                ColorArray = Array2.Clone()
            End If
            For i = 0 To px_w
                For j = 0 To px_h

                    count_i = 0
                    temp_i = ColorArray(i, j)
                    If temp_i < 0 Then temp_i = -temp_i
                    ' Sums the magnitudes of the 3x3 neighbourhood. Cells outside the array take
                    ' the centre value.
                    For right = -1 To 1
                        For down = -1 To 1
                            If (i + right < 0) Or (j + down < 0) Or (i + right > px_w) Or (j + down > px_h) Then
                                arr_data = ColorArray(i, j)
                            Else
                                arr_data = ColorArray(i + right, j + down)
                            End If
                            If arr_data < 0 Then arr_data = -arr_data
                            count_i += arr_data
                        Next
                    Next
                    ' Array2 is the neighbour magnitudes minus 8 times the centre, and Array3 is
                    ' the sum of the 8 neighbours. For a centre of 100 and neighbours of 110,
                    ' count_i is 980, Array2 is 80 and Array3 is 880.
                    Array2(i, j) = count_i - 9 * temp_i
                    Array3(i, j) = count_i - temp_i
                Next
            Next
            Dim arr_Blur As Double
            For i = 0 To px_w
                For j = 0 To px_h

                    ' Laplacian values under BlurLevel are limited to ±BlurLowLevel. Values from
                    ' BlurLevel up to 4 × BlurLevel are blended toward the original, and larger
                    ' ones pass through unchanged.
                    If Math.Abs(Array2(i, j)) < BlurLevel Then
                        If Math.Abs(Array2(i, j)) > BlurLowLevel Then
                            arr_Blur = Math.Sign(Array2(i, j)) * BlurLowLevel
                        Else
                            arr_Blur = Array2(i, j)
                        End If
                    ElseIf Math.Abs(Array2(i, j)) < (BlurLevel * 4) Then
                        If Array2(i, j) > 0 Then
                            ' With BlurLevel 30 and BlurLowLevel 0, an Array2 of 60 becomes 60 ×
                            ' 30 / 120 = 15, and 119 becomes about 88.3.
                            arr_Blur = (Array2(i, j) * _
                              ((Array2(i, j) - BlurLevel)) + _
                            BlurLowLevel * ((BlurLevel * 4) - Array2(i, j))) / (BlurLevel * 4)
                        Else
                            arr_Blur = (Array2(i, j) * _
                                         ((-Array2(i, j) - BlurLevel)) - _
                            BlurLowLevel * ((BlurLevel * 4) + Array2(i, j))) / (BlurLevel * 4)

                        End If
                    Else
                        arr_Blur = Array2(i, j)
                    End If
                    ' A bright cell with a modest Laplacian is replaced by its negative neighbour
                    ' mean. The sharpening and the final reconstruction are then skipped for that
                    ' cell.
                    If (CleanHighLight) And (Math.Abs(arr_Blur) < 5 * BlurLevel) And (Math.Abs(ColorArray(i, j)) > (255 - BlurLevel * Math.Sin(BlurLevel * t_Pi_In_100) * 2)) Then
                        ColorArray(i, j) = -Array3(i, j) * 0.125

                    Else
                        If SharpLevel <> 0 Then
                            If SharpLevel < 0 Then
                                ' Negative levels scale the detail down: −10 halves it.
                                arr_Blur = arr_Blur * (2 ^ (SharpLevel * 0.1))
                            Else
                                ' Positive levels add up to SharpLevel × 20. For example, arr_Blur
                                ' 180 at SharpLevel 1 gains about 19.5, because atan(1) × π / 1.38
                                ' ≈ 1.788 and its sine is about 0.977.
                                arr_Blur = Math.Sin(Math.Atan(arr_Blur / 180) * Math.PI / 1.38) * (SharpLevel * 20) + arr_Blur
                            End If
                        End If
                        ' If arr_Blur equals Array2, this gives back the centre unchanged; if
                        ' arr_Blur is 0, it gives the neighbour mean. The result takes the sign of
                        ' ColorArray(i, j), so negative replacement marks survive with a smoothed
                        ' magnitude.
                        If ColorArray(i, j) > 0 Then
                            arr_Blur = (Array3(i, j) - arr_Blur) * 0.125
                        Else
                            arr_Blur = (arr_Blur - Array3(i, j)) * 0.125

                        End If


                        ColorArray(i, j) = arr_Blur


                    End If

                Next
            Next
        End If
        ' Returned as Array; ImageColor assigns it back into its Double(,) variable.
        ArrayFilter = ColorArray
    End Function
#End Region
End Class
