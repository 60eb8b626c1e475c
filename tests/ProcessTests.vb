Imports System.Diagnostics
Imports System.IO
Imports Face_BonFreeTrial.DalleRo.Face_Bon

''' <summary>
''' Jobs that end their process with End, run in a process of their own.
''' </summary>
Public Class ProcessTests

    Private Shared Function Mono(ByVal Program As String, ByVal ParamArray Args() As String) As Process
        Dim Info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Program) & """ " & String.Join(" ", Args))
        Info.UseShellExecute = False
        Info.RedirectStandardOutput = True
        Dim Child As Process = Process.Start(Info)
        Assert.True(Child.WaitForExit(60000))
        Return Child
    End Function

    ''' <summary>
    ''' The exit path: the info and purchase windows show, then the window's size is stored.
    ''' </summary>
    <Fact>
    Public Sub ExitShowsInfoAndBuyThenStoresTheWindow()
        Dim Child As Process = Mono("FaceBonFreeTrial.Tests.exe", "1001", "751")
        Assert.Equal("FormInfo Buy", Child.StandardOutput.ReadToEnd().Trim())
        Assert.Equal(0, Child.ExitCode)
        Assert.Equal(1001, ReadRegistryKey("UISetting", "WindowWidth"))
        Assert.Equal(751, ReadRegistryKey("UISetting", "WindowHeight"))
        Assert.Equal(2, ReadRegistryKey("UISetting", "WindowState"))
        Using Form As New MainForm
            Assert.Equal(New Size(1001, 751), Form.Size)
        End Using
    End Sub

    ''' <summary>
    ''' OpenURL starts only http://, ftp:// and mailto: addresses; anything else starts nothing.
    ''' </summary>
    <Fact>
    Public Sub OpenURLStartsNothingForOtherArguments()
        Dim Child As Process = Mono("OpenURL.exe", "notes.txt")
        Assert.Equal(0, Child.ExitCode)
        Assert.Equal("", Child.StandardOutput.ReadToEnd())
    End Sub

End Class

''' <summary>
''' Started by ExitShowsInfoAndBuyThenStoresTheWindow: sizes MainForm, closes it, and prints the
''' dialogs that the close showed before MainForm ends this process.
''' </summary>
Public Module ExitDriver
    Public Sub Main(ByVal Args() As String)
        Dim Form As New MainForm
        Form.Show()
        Form.Size = New Size(CInt(Args(0)), CInt(Args(1)))
        MainFormTests.Answering(Sub(Dialog)
                                    Console.Write(Dialog.GetType().Name & " ")
                                    Dialog.Close()
                                End Sub, AddressOf Form.Close)
    End Sub
End Module
