Imports System.Diagnostics
Imports System.IO

''' <summary>
''' Closing MainForm and running OpenURL end their process with End, so they run in a process of
''' their own.
''' </summary>
Public Class ProcessTests

    Private Shared Function Mono(ByVal Program As String, ByVal ParamArray Args() As String) As Process
        Dim Info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Program) & """ " & String.Join(" ", Args))
        Info.UseShellExecute = False
        Info.RedirectStandardOutput = True
        Dim Child As Process = Process.Start(Info)
        ' A child left running would keep the test run from ending.
        Dim Ended As Boolean = Child.WaitForExit(60000)
        If Not Ended Then Child.Kill()
        Assert.True(Ended)
        Return Child
    End Function

    ''' <summary>
    ''' The exit path: the info and purchase windows show, then the window's size is stored and
    ''' the next start opens with it. The size changes from run to run, so an old one cannot pass.
    ''' </summary>
    <Fact>
    Public Sub ExitShowsInfoAndBuyThenTheNextStartKeepsTheSize()
        Dim Width As String = CStr(1000 + Environment.TickCount Mod 100), Height As String = "760"
        Dim Child As Process = Mono("FaceBonFreeTrial.Tests.exe", Width, Height)
        Assert.Equal("FormInfo Buy", Child.StandardOutput.ReadToEnd().Trim())
        Assert.Equal(0, Child.ExitCode)
        Assert.Equal(Width & "x" & Height, Mono("FaceBonFreeTrial.Tests.exe").StandardOutput.ReadToEnd())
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
''' Started by ExitShowsInfoAndBuyThenTheNextStartKeepsTheSize: with a size, sizes MainForm,
''' closes it and prints the dialogs that the close showed before MainForm ends this process;
''' without, prints the size a new MainForm starts with.
''' </summary>
Public Module ExitDriver
    Public Sub Main(ByVal Args() As String)
        Dim Form As New MainForm
        If Args.Length = 0 Then
            Console.Write(Form.Width & "x" & Form.Height)
            Return
        End If
        Form.Show()
        Form.Size = New Size(CInt(Args(0)), CInt(Args(1)))
        MainFormTests.Answering(Sub(Dialog)
                                    Console.Write(Dialog.GetType().Name & " ")
                                    Dialog.Close()
                                End Sub, AddressOf Form.Close)
    End Sub
End Module
