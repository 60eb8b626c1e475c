Imports System.Globalization
Imports System.Resources
Imports System.Threading
Imports Face_BonFreeTrial.DalleRo.Face_Bon

''' <summary>
''' The start-up tests cover the stored language, the translated resources, the file name split and
''' the aspect kept by ImageResize.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub LanguageIsStoredAndUsedAtTheNextStart()
        ' StartForm sets the thread's UI culture, so the caller's culture is saved here and
        ' restored in Finally.
        Dim Culture As CultureInfo = Thread.CurrentThread.CurrentUICulture
        Try
            Using Owner As New Form, Picker As New LanguageSetForm
                MainFormTests.Answering(Sub(Dialog)
                                            ' The language is picked by its value, "zh-CHT", not
                                            ' by the text shown.
                                            MainFormTests.Find(Dialog, "ComboBoxSelect").SelectedValue = "zh-CHT"
                                            MainFormTests.Find(Dialog, "ButtonOK").PerformClick()
                                        End Sub, Sub() Picker.ShowDialog(Owner))
            End Using
            Assert.Equal("zh-CHT", ReadRegistryKey("UISetting", "UILanguage"))
            ' The culture is set to invariant first, so the check below can pass only if StartForm
            ' applied the stored language.
            Thread.CurrentThread.CurrentUICulture = CultureInfo.InvariantCulture
            ' Only the constructor's work matters here, so the form is disposed at once.
            Call New StartForm(New String() {}).Dispose()
            Assert.Equal(New CultureInfo("zh-CHT").Name, Thread.CurrentThread.CurrentUICulture.Name)

            ' -l asks again; closing the picker without OK keeps the system language.
            Assert.Equal({"LanguageSetForm"}, MainFormTests.Answering(Sub(Dialog) Dialog.Close(), Sub() Call New StartForm(New String() {"-L"}).Dispose()))
            ' Closing the picker without OK stores "auto".
            Assert.Equal("auto", ReadRegistryKey("UISetting", "UILanguage"))
        Finally
            Thread.CurrentThread.CurrentUICulture = Culture
        End Try
    End Sub

    <Fact>
    Public Sub TextsComeInTheChosenLanguage()
        ' The product title comes from the UI_Text strings and the button text from MainForm's own
        ' resources. Both are checked for each language.
        Dim Texts As New ResourceManager("Face_BonFreeTrial.UI_Text", GetType(MainForm).Assembly)
        Dim Labels As New ResourceManager(GetType(MainForm))
        For Each Language In {("zh-CHS", "Face-Bon 免费试用版", "打开"), ("zh-CHT", "Face-Bon 免費試用版", "開啟"), ("en", "Face-Bon Free Trial", "Open")}
            Dim Culture As New CultureInfo(Language.Item1)
            Assert.Equal(Language.Item2, Texts.GetString("MainFormTitle", Culture))
            Assert.Equal(Language.Item3, Labels.GetString("ButtonOpen.Text", Culture))
        Next
    End Sub

    <Fact>
    Public Sub GetFileNameInfoSplitsAtTheLastSeparatorAndDot()
        Dim Info As T_FileNameInfo = GetFileNameInfo("C:\pics\face.v1.jpg")
        ' The split is made at the last backslash and the last dot, so "face.v1.jpg" keeps its
        ' first dot in the name.
        Assert.Equal({"C:\pics", "face.v1", "jpg", "face.v1.jpg"}, {Info.Path, Info.FileName, Info.FileExt, Info.FileFullName})
        Info = GetFileNameInfo("/home/me/pics/face.jpg")
        Assert.Equal({"/home/me/pics", "face", "face.jpg"}, {Info.Path, Info.FileName, Info.FileFullName})
        Info = GetFileNameInfo("README")
        ' With no separator Path is Nothing, and with no dot FileExt is empty.
        Assert.Equal({Nothing, "README", "", "README"}, {Info.Path, Info.FileName, Info.FileExt, Info.FileFullName})
    End Sub

    <Fact>
    Public Sub ImageResizeKeepsTheAspectAndEnlargesOnlyWhenAsked()
        ' 1000 × 800 / 1333 ≈ 600.15, and the height comes out as 601.
        Assert.Equal(New Size(800, 601), ImageResize(New Bitmap(1333, 1000), 800, 800).Size)
        Assert.Equal(New Size(601, 800), ImageResize(New Bitmap(1000, 1333), 800, 800).Size)
        Dim Small As New Bitmap(100, 50)
        ' A new bitmap comes back even when the size does not change.
        Assert.NotSame(Small, ImageResize(Small, 400, 400))
        Assert.Equal(New Size(100, 50), ImageResize(Small, 400, 400).Size)
        ' Enlarging happens only with True: 100 by 50 grows to 400 by 200, keeping its 2:1 aspect.
        Assert.Equal(New Size(400, 200), ImageResize(Small, 400, 400, True).Size)
    End Sub

End Class
