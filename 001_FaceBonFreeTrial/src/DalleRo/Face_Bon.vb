' Groups helper functions that keep no state of their own: registry reads and writes under the
' current user's key, splitting a path into folder, name and extension, bitmap rotation, cropping
' and aspect-preserving resizing, and conversions between RGB and the YUV, XYZ and HLS colour
' spaces. WriteRegistryKey and ReadRegistryKey meet only through the path built from AppName and
' Section. ColorRGBToHLS relies on Minimum and Maximum, and it shares a shifted hue convention
' with ColorHLSToRGB, so HLS values round-trip only when this pair is used together. CropImage may
' return its own input, while ImageResize returns a clone when no resize is needed.
Option Explicit On
Imports System.Drawing.Imaging

Namespace DalleRo
    Friend Module Face_Bon

        ''' <summary>
        ''' Forms part of every registry path, so changing it leaves values written under the old
        ''' name unreachable.
        ''' </summary>
        Friend Const AppName = "Face-Bon Free Trial"

        '****************************************
        '* 读写系统Windows 注册表
        '****************************************
        '写:创建一个指定名称的子项，并写入给定的数据
        Friend Function WriteRegistryKey(ByVal Section As String, ByVal Key As String, ByVal Value As Object) As Microsoft.Win32.RegistryKey
            ' Values go under HKCU\Software\<AppName>\<Section>, the same path ReadRegistryKey
            ' opens. The returned key is not closed here, so the caller owns it. A Nothing Value
            ' writes nothing and returns Nothing.
            Dim appKey As Microsoft.Win32.RegistryKey
            If Value IsNot Nothing Then
                If (Microsoft.Win32.Registry.CurrentUser.GetValue(AppName & "\" & Section) = Nothing) Then
                    '创建当前程序使用的子项
                    appKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\" & AppName & "\" & Section)
                End If
                'Set value
                appKey.SetValue(Key, Value)
            End If
            Return appKey
        End Function

        '读:利用子项和键名获得对应的值，如果指定的子项或键名不存在则返回缺省值
        Friend Function ReadRegistryKey(ByVal Section As String, ByVal Key As String, Optional ByVal DefaultValue As Object = Nothing) As Object
            ' OpenSubKey yields Nothing for a missing section, so the GetValue call then throws
            ' and the Catch returns DefaultValue; any other registry failure ends there too. A
            ' missing value inside an existing section returns DefaultValue through GetValue
            ' itself.
            Try
                Dim RetVal As Object
                Dim appKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser
                appKey = appKey.OpenSubKey("Software\" & AppName & "\" & Section)
                RetVal = appKey.GetValue(Key, DefaultValue)
                appKey.Close()
                Return RetVal
            Catch
                Return DefaultValue
            End Try
        End Function

        '分解文件全名为路径、文件名和扩展名
        Friend Function GetFileNameInfo(ByVal FileName As String) As T_FileNameInfo
            ' Example: "C:\a\b.tar.gz" gives Path "C:\a", FileFullName "b.tar.gz", FileName
            ' "b.tar" and FileExt "gz", because each scan stops at the last match.
            Dim i As Integer
            GetFileNameInfo.FileFullName = FileName
            ' This scans from the end for the last backslash or platform directory separator
            ' ("/" under Mono on Linux). With no separator, Path stays Nothing.
            For i = Len(FileName) To 1 Step -1
                If Mid(FileName, i, 1) = "\" Or Mid(FileName, i, 1) = IO.Path.DirectorySeparatorChar Then
                    GetFileNameInfo.FileFullName = Mid(FileName, i + 1, Len(FileName) - i)
                    GetFileNameInfo.Path = Mid(FileName, 1, i - 1)
                    ' Setting i to 0 ends the loop at once, since Next then steps it below 1.
                    i = 0
                End If
            Next
            ' With no dot, FileExt stays empty and FileName is the whole name, untrimmed; a
            ' leading dot as in ".cfg" gives FileExt "cfg" and an empty FileName.
            GetFileNameInfo.FileExt = ""
            GetFileNameInfo.FileName = GetFileNameInfo.FileFullName
            For i = Len(GetFileNameInfo.FileFullName) To 1 Step -1
                If Mid(GetFileNameInfo.FileFullName, i, 1) = "." Then
                    GetFileNameInfo.FileExt = Trim(Mid(GetFileNameInfo.FileFullName, i + 1, Len(GetFileNameInfo.FileFullName) - i))
                    GetFileNameInfo.FileName = Trim(Mid(GetFileNameInfo.FileFullName, 1, i - 1))
                    i = 0
                End If
            Next
        End Function

        ''' <summary>
        ''' As filled by GetFileNameInfo, FileFullName holds the name with extension but without
        ''' folder, and Path has no trailing separator.
        ''' </summary>
        Public Structure T_FileNameInfo
            Dim FileName As String
            Dim Path As String
            Dim FileExt As String
            Dim FileFullName As String
        End Structure

        ''' <summary>
        ''' Adjustment levels and switches only; T_Image repeats these fields next to the images
        ''' they apply to.
        ''' </summary>
        Public Structure T_ImageProcess
            Dim Ev As Integer
            Dim WhiteBalance, SkinLevel, BlurLevel, FilterLevel, BeginFilterLevel, SharpLevel As Integer
            Dim KeepPore, CleanPoint, CleanHighLight As Boolean
        End Structure

        ''' <summary>
        ''' Working state for one image: source and output bitmaps, their small copies, the
        ''' adjustment levels, plus rotation, resize index, crop values and the source's metadata
        ''' items.
        ''' </summary>
        Public Structure T_Image
            Dim ImageSource As Image
            Dim ImageOut As Image
            Dim ImageSourceSmall, ImageSmall As Image
            Dim SourceFileName As String
            Dim FileFormat As String
            Dim PixelFormat As String
            Dim Ev As Integer
            Dim Rotate As Integer
            Dim ResizeIndex, ResizeIndexCount As Integer
            Dim WhiteBalance, SkinLevel, BlurLevel, FilterLevel, BeginFilterLevel, SharpLevel As Integer
            Dim AfterEffect, Croped As Boolean
            Dim KeepPore, CleanPoint, CleanHighLight As Boolean
            Dim Cropa1 As Integer
            Dim Cropa2 As Integer
            Dim Cropb1 As Integer
            Dim Cropb2 As Integer
            Dim PropertyItems() As PropertyItem
        End Structure

        ''' <summary>
        ''' ColorHLSToRGB fills these on a 0–255 scale; the linear converters keep whatever scale
        ''' their input had.
        ''' </summary>
        Public Structure T_ColorRGB
            Dim R, G, B As Double
        End Structure

        Public Structure T_ColorYUV
            Dim Y, U, V As Double
        End Structure

        Public Structure T_ColorXYZ
            Dim X, Y, Z As Double
        End Structure

        ''' <summary>
        ''' As produced by ColorRGBToHLS: H in degrees shifted by 60 (pure red is 60), with L and S
        ''' from 0 to 100.
        ''' </summary>
        Public Structure T_ColorHLS
            Dim H, L, S As Double
        End Structure

        Friend Function ImageRotate(ByVal bm_source As Bitmap, ByVal L As Integer) As Bitmap
            ' The rotation is done on a copy, so bm_source is left unchanged. L = 90 turns the
            ' image a quarter turn clockwise, and every other value takes the 270-degree branch.
            Dim target As Bitmap = New Bitmap(bm_source)
            If L = 90 Then
                target.RotateFlip(RotateFlipType.Rotate90FlipNone)
            Else
                target.RotateFlip(RotateFlipType.Rotate270FlipNone)
            End If
            Return (target)
        End Function

        ' ##########################################
        ' 图片微调 - Friend Function ImageMicrorotate
        ' ##########################################
        Friend Function ImageMicroRotate(ByVal Image_In As Image, ByVal Out_Width As Integer, ByVal Out_Height As Integer, ByVal Degrees As Single) As Bitmap
            ' Draws the input at its own size, centred on a new Out_Width x Out_Height canvas and
            ' turned about the canvas centre. Corners the image does not cover stay transparent,
            ' and parts outside the canvas are clipped.
            Dim destImg As Bitmap = New Bitmap(Out_Width, Out_Height)
            Dim g As Graphics = Graphics.FromImage(destImg)
            Dim gs As Drawing2D.GraphicsContainer = g.BeginContainer()
            '修改旋转点，
            Dim matrix As Drawing2D.Matrix = g.Transform
            If Degrees <> 0 Then
                matrix.RotateAt(Degrees, New PointF(destImg.Width / 2, destImg.Height / 2), Drawing2D.MatrixOrder.Append)
                g.Transform = matrix
            End If
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            ' Example: a 400x300 image on a 500x400 canvas lands at (50, 50). A larger input gets
            ' negative offsets and loses its edges.
            g.DrawImage(Image_In, CSng((destImg.Width - Image_In.Width) / 2), CSng((destImg.Height - Image_In.Height) / 2))
            g.EndContainer(gs)
            matrix.Dispose()
            g.Dispose()
            Return destImg
        End Function

        '##################################
        '# 图片裁剪 Friend Function CropImage
        '##################################
        Friend Function CropImage(ByVal Image_In As Image, ByVal X1 As Integer, ByVal X2 As Integer, ByVal Y1 As Integer, ByVal Y2 As Integer) As Image
            ' Crops only when the box is smaller than the image in at least one dimension;
            ' otherwise the very same input object is returned, not a copy.
            If Image_In.Width > (X2 - X1) Or Image_In.Height > (Y2 - Y1) Then
                Dim destImg As Bitmap
                Dim g As Graphics
                destImg = New Bitmap(X2 - X1, Y2 - Y1)
                g = Graphics.FromImage(destImg)
                g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                ' Drawing the full image shifted by (-X1, -Y1) leaves the box's top-left at the
                ' origin. Example: X1 10, X2 110, Y1 20, Y2 70 keeps the 100x50 region starting at
                ' (10, 20).
                g.DrawImage(Image_In, 0 - X1, 0 - Y1, Image_In.Width, Image_In.Height)
                g.Dispose()
                CropImage = destImg
            Else
                CropImage = Image_In
            End If
        End Function

        '##################################################
        '# 图片尺寸更改(使用GDI+) - Friend Function ImageResize
        '##################################################
        '# ImageSource - (System.Drawing.Bitmap) 原图片
        '# Width - (Integer) 最大宽度
        '# Height - (Integer) 最大高度
        '# zoomin(可选)- (Boolean) 是否放大
        '# quality(可选)- (System.Drawing.Drawing2D.InterpolationMode)
        '                     保真度。缺省为高(HighQualityBicubic)
        '# 返回值: (System.Drawing.Bitmap) 新图片，保持原图比例
        '##################################################
        Friend Function ImageResize(ByVal ImageSource As Bitmap, ByVal Width As Integer, ByVal Height As Integer, Optional ByVal ZoomIn As Boolean = False, Optional ByVal Quality As Drawing2D.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic) As Bitmap
            ' 先检查是否需要更改尺寸，如果不需要则返回原图片的副本
            If (ImageSource.Width <= Width) And (ImageSource.Height <= Height) And (Not ZoomIn) Then
                ' Clone gives the caller a separate bitmap, so disposing the result leaves the
                ' source intact.
                Return DirectCast(ImageSource.Clone, Bitmap)
            End If
            ' The axis with the larger overshoot ratio is fitted exactly and the other is scaled
            ' to match. Example: 800x600 into 400x400 has ratios 2 and 1.5, so width becomes 400
            ' and height CInt(300 + 0.4) = 300. Equal ratios take the height branch.
            Dim mWidth, mHeight As Integer
            ' 根据原图片的长宽比计算新图片的长宽 ----
            If (ImageSource.Width / Width) > (ImageSource.Height / Height) Then
                mWidth = Width
                ' Adding 0.4 before CInt pushes fractions above 0.1 up a pixel: 300.2 becomes
                ' 300.6 and then 301, while 300.05 stays 300.
                mHeight = CInt(ImageSource.Height * Width / ImageSource.Width + 0.4)
                Dim destImg As Bitmap
                Dim g As Graphics
                destImg = New Bitmap(mWidth, mHeight)
                g = Graphics.FromImage(destImg)
                g.InterpolationMode = Quality
                g.DrawImage(ImageSource, 0, 0, mWidth, mHeight)
                g.Dispose()
                Return destImg
            Else
                mHeight = Height
                mWidth = CInt(ImageSource.Width * Height / ImageSource.Height + 0.4)
                Dim destImg As Bitmap
                Dim g As Graphics
                destImg = New Bitmap(mWidth, mHeight)
                g = Graphics.FromImage(destImg)
                g.InterpolationMode = Quality
                g.DrawImage(ImageSource, 0, 0, mWidth, mHeight)
                g.Dispose()
                Return destImg
            End If
            ' ----------------------------------------------
        End Function

        '算法支持
        Friend Function MatrixMult(ByVal Matrix1 As Array, ByVal Matrix2 As Array) As Array
            Dim Matrix3(Matrix2.GetUpperBound(1) + 1, Matrix1.GetUpperBound(0) + 1) As Single
            For Row3 As Integer = 0 To Matrix3.GetUpperBound(0)
                For Col3 As Integer = 0 To Matrix3.GetUpperBound(1)
                Next
            Next
            Return Matrix3
        End Function

#Region "颜色空间转换"

        ' == RGB到YUV的转换算法 ==
        Friend Function ColorRGBToYUV(ByVal R As Double, ByVal G As Double, ByVal B As Double) As T_ColorYUV
            ' White (255, 255, 255) gives Y = 255 and U = V = 0, because the U and V coefficients
            ' each sum to zero. Every gray likewise has no chroma.
            ColorRGBToYUV.Y = 0.299 * R + 0.587 * G + 0.114 * B
            ColorRGBToYUV.U = -0.148 * R - 0.289 * G + 0.437 * B
            ColorRGBToYUV.V = 0.615 * R - 0.515 * G - 0.1 * B
        End Function

        ''' <summary>
        ''' Uses the same coefficients as the Double overload, fed from the 0–255 channels of a
        ''' Color.
        ''' </summary>
        Friend Function ColorRGBToYUV(ByVal imagescolor As System.Drawing.Color) As T_ColorYUV
            Dim R, G, B As Integer
            R = imagescolor.R : G = imagescolor.G : B = imagescolor.B
            ColorRGBToYUV.Y = 0.299 * R + 0.587 * G + 0.114 * B
            ColorRGBToYUV.U = -0.148 * R - 0.289 * G + 0.437 * B
            ColorRGBToYUV.V = 0.615 * R - 0.515 * G - 0.1 * B
        End Function

        ' == YUV到RGB的转换算法 ==
        Friend Function ColorYUVToRGB(ByVal Color_In As T_ColorYUV) As T_ColorRGB
            ' Maps Y 255, U 0, V 0 back to white. With these rounded coefficients a round trip is
            ' close but not exact: red (255, 0, 0) comes back with R near 255.03.
            ColorYUVToRGB.R = 1 * Color_In.Y + 0 * Color_In.U + 1.14 * Color_In.V
            ColorYUVToRGB.G = 1 * Color_In.Y - 0.394 * Color_In.U - 0.581 * Color_In.V
            ColorYUVToRGB.B = 1 * Color_In.Y + 2.028 * Color_In.U + 0.002 * Color_In.V
        End Function

        ' == RGB到XYZ的转换算法 ==
        Friend Function ColorRGBToXYZ(ByVal R As Double, ByVal G As Double, ByVal B As Double) As T_ColorXYZ
            ' The Y row sums to 1, so a gray with every channel at c gives Y = c.
            ColorRGBToXYZ.X = 0.412453 * R + 0.35758 * G + 0.180423 * B
            ColorRGBToXYZ.Y = 0.212671 * R + 0.71516 * G + 0.072169 * B
            ColorRGBToXYZ.Z = 0.019334 * R + 0.119193 * G + 0.950227 * B
        End Function

        ' == XYZ到RGB的转换算法 ==
        Friend Function ColorXYZToRGB(ByVal Color_In As T_ColorXYZ) As T_ColorRGB
            ' Approximately inverts ColorRGBToXYZ: the first row times that matrix's first column
            ' gives about 1.
            ColorXYZToRGB.R = 3.240481343 * Color_In.X - 1.537151516 * Color_In.Y - 0.498536326 * Color_In.Z
            ColorXYZToRGB.G = -0.96925495 * Color_In.X + 1.875990001 * Color_In.Y + 0.041555927 * Color_In.Z
            ColorXYZToRGB.B = 0.055646639 * Color_In.X - 0.204041338 * Color_In.Y + 1.05731107 * Color_In.Z
        End Function

        ' == RGB到XYZ的转换算法 ==
        Friend Function ColorRGBToXYZ2(ByVal R As Double, ByVal G As Double, ByVal B As Double) As T_ColorXYZ
            ' A second coefficient set, paired with ColorXYZToRGB2 rather than ColorXYZToRGB. Its
            ' Y row also sums to 1.
            ColorRGBToXYZ2.X = 0.58808 * R + 0.17918 * G + 0.18294 * B
            ColorRGBToXYZ2.Y = 0.28965 * R + 0.60581 * G + 0.10454 * B
            ColorRGBToXYZ2.Z = 0 * R + 0.06826 * G + 1.01924 * B
        End Function

        ' == XYZ到RGB的转换算法 ==
        Friend Function ColorXYZToRGB2(ByVal Color_In As T_ColorXYZ) As T_ColorRGB
            ' Approximately inverts ColorRGBToXYZ2; combining it with the first pair's matrix
            ' gives shifted colours.
            ColorXYZToRGB2.R = 1.971083856 * Color_In.X - 0.549473482 * Color_In.Y - 0.297425653 * Color_In.Z
            ColorXYZToRGB2.G = -0.953433611 * Color_In.X + 1.935768127 * Color_In.Y - 0.027416561 * Color_In.Z
            ColorXYZToRGB2.B = 0.063852849 * Color_In.X - 0.129641235 * Color_In.Y + 0.982959317 * Color_In.Z
        End Function

        ' == RGB到HLS的转换算法 ==
        Friend Function ColorRGBToHLS(ByVal R As Double, ByVal G As Double, ByVal B As Double) As T_ColorHLS
            ' Takes channels from 0 to 255. Example, pure red (255, 0, 0): L = 255 / 2 / 2.55 =
            ' 50, cmax 1, cmin 0, S = 1 / 1 * 100 = 100, H = (0 + 1) * 60 = 60.
            Dim delta, cmax, cmin As Double, H, S, L As Double
            ' L is put on a 0–100 scale, so the test against 50 below splits the lower and upper
            ' lightness halves.
            L = (Maximum(R, G, B) + Minimum(R, G, B)) / 2 / 2.55
            Dim r1 As Double = R / 255.0, g1 As Double = G / 255.0, b1 As Double = B / 255.0
            cmax = Maximum(r1, g1, b1)
            cmin = Minimum(r1, g1, b1)
            If cmax = cmin Then
                S = 0
            Else
                If L <= 50 Then
                    S = (cmax - cmin) / (cmax + cmin)
                Else
                    S = (cmax - cmin) / (2 - cmax - cmin)
                End If
                S *= 100
                delta = cmax - cmin
                ' Select Case takes the first match, so when red ties green for the maximum, the
                ' red formula is used.
                Select Case cmax
                    Case r1
                        H = (g1 - b1) / delta
                    Case g1
                        H = 2 + (b1 - r1) / delta
                    Case b1
                        H = 4 + (r1 - g1) / delta
                End Select
            End If
            ' Shifting by one sector puts pure red at 60, green at 180 and blue at 300;
            ' ColorHLSToRGB undoes this by subtracting 1 after dividing by 60. A gray keeps H at 0
            ' and so reports 60.
            H = (H + 1) * 60
            If H < 0 Then H += 360

            ColorRGBToHLS.H = H : ColorRGBToHLS.L = L : ColorRGBToHLS.S = S
        End Function

        ''' <summary>
        ''' Needs at least one value: an empty ParamArray fails at Vals(0). ColorRGBToHLS calls it
        ''' on both 0–255 and 0–1 channels.
        ''' </summary>
        Friend Function Minimum(ByVal ParamArray Vals() As Double)
            Dim Result As Double
            Result = Vals(0)
            For i As Integer = 0 To UBound(Vals)
                If Vals(i) < Result Then Result = Vals(i)
            Next
            Return Result
        End Function

        ''' <summary>
        ''' Same rule as Minimum: at least one value is required.
        ''' </summary>
        Friend Function Maximum(ByVal ParamArray Vals() As Double)
            Dim Result As Double
            Result = Vals(0)
            For i As Integer = 0 To UBound(Vals)
                If Vals(i) > Result Then Result = Vals(i)
            Next
            Return Result
        End Function

        ' == HLS到RGB的转换算法 ==
        Friend Function ColorHLSToRGB(ByVal Color_In As T_ColorHLS) As T_ColorRGB
            ' var_1 becomes the largest channel and var_2 the smallest, and the shifted hue picks
            ' which channel is largest and where the middle one falls. Example: H 300, L 50, S 100
            ' gives H = 4, var_2 = 0, var_1 = 1, so B = 1, G = 0, R = 0.
            Dim R, G, B As Double, var_1, var_2, delta As Double
            Dim H As Double = Color_In.H / 60 - 1
            Dim L As Double = Color_In.L / 100
            Dim S As Double = Color_In.S / 100
            If S = 0 Then
                R = L
                G = L
                B = L
            Else
                If L <= 0.5 Then
                    var_2 = L * (1 - S)
                Else
                    var_2 = L - S * (1 - L)
                End If
                var_1 = 2 * L - var_2
                delta = var_1 - var_2
                ' Shifted hue below 1 is red-dominant, 1 to 3 green, 3 and up blue. Within a
                ' sector, the sign of the offset from its centre picks which other channel is the
                ' minimum.
                Select Case H
                    Case Is < 1
                        R = var_1
                        If H < 0 Then
                            G = var_2
                            B = G - (H * delta)
                        Else
                            B = var_2
                            G = (H * delta) + B
                        End If
                    Case Is < 3
                        G = var_1
                        If H < 2 Then
                            B = var_2
                            R = B - (H - 2) * delta
                        Else
                            R = var_2
                            B = (H - 2) * delta + R
                        End If
                    Case Else
                        B = var_1
                        If H < 4 Then
                            R = var_2
                            G = R - (H - 4) * delta
                        Else
                            G = var_2
                            R = (H - 4) * delta + G
                        End If
                End Select
            End If
            ' Channels come out as unrounded Doubles on a 0–255 scale.
            ColorHLSToRGB.R = R * 255 : ColorHLSToRGB.G = G * 255 : ColorHLSToRGB.B = B * 255
        End Function

#End Region

#Region "插值处理"

        ''' <summary>
        ''' Evaluates at dx the polynomial through each point (x(i), f(i)); f needs at least as many
        ''' entries as x. Example: x = {0, 1, 2}, f = {0, 1, 4}, dx = 1.5 gives weights -0.125, 0.75
        ''' and 0.375, so s = 2.25. A repeated x divides by zero in Double and yields Infinity or
        ''' NaN rather than an error.
        ''' </summary>
        Friend Function LagrangeInterpolation(ByVal x() As Integer, ByVal f() As Integer, ByVal dx As Double) As Double
            Dim s As Double
            Dim y, t As Double
            For i As Integer = 0 To UBound(x)
                y = x(i)
                t = 1
                For j As Integer = 0 To UBound(x)
                    If i <> j Then
                        t = t * (dx - x(j)) / (y - x(j))
                    End If
                Next
                s = s + t * f(i)
            Next
            Return s
        End Function


#End Region

    End Module
End Namespace
