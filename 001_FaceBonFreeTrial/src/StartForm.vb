' Startup splash form that settles the UI language, prepares the hidden main window and then hands
' over to it. The language comes from a registry setting; when none is stored, a chooser dialog
' asks for one, and the choice is applied to the thread culture before the splash is built. On
' load, the main form is created with an optional image path from the command line. A timer keeps
' the splash up until loading has finished and enough ticks have passed, then shows an info dialog
' and reveals the main form.
Imports System.Threading
Imports System.Globalization
Imports System.Resources
Imports Face_BonFreeTrial.DalleRo
Partial Public Class StartForm

    Private MainForm As MainForm
    Private TimerCounter As Integer
    Dim Finish As Boolean = False
    Dim UILanguage As String
    Dim CMDOpenFileNames() As String

    Public Sub New(ByVal OpenFileNames() As String)
        MyBase.New()

        CMDOpenFileNames = OpenFileNames

        ' A first argument of "-l" (any case) clears the stored language, so the chooser dialog
        ' appears again on this start.
        If CMDOpenFileNames.Length > 0 Then
            If CMDOpenFileNames(0).ToLower() = "-l" Then
                WriteRegistryKey("UISetting", "UILanguage", "")
                UILanguage = Nothing
            End If
        End If

        UILanguage = CStr(ReadRegistryKey("UISetting", "UILanguage", Nothing))

        ' An empty value also opens the chooser, and cancelling it stores "auto".
        If UILanguage Is Nothing Or UILanguage = "" Then
            Dim WinForm As New LanguageSetForm()
            WinForm.PreferredUICulture = UILanguage
            WinForm.Enabled = True
            If WinForm.ShowDialog(Me) <> DialogResult.OK Then
                WriteRegistryKey("UISetting", "UILanguage", "auto")
                UILanguage = "auto"
            Else
                UILanguage = WinForm.PreferredUICulture
            End If
            WinForm.Dispose()
            WinForm = Nothing
        End If

        ' "auto" keeps the system culture, and an invalid culture name is swallowed by the empty
        ' Catch, leaving the default.
        If UILanguage.ToLower() <> "auto" Then
            Try
                System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(UILanguage)
            Catch
            End Try
        End If

        ' This runs once the UI culture is set, so the splash reads in the chosen language.
        '這個呼叫是 Windows Form 設計工具所必須的。
        InitializeComponent()
    End Sub

    Private Sub StartForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()

        ' The splash is shown before MainForm is constructed, so it stays visible while that work
        ' runs.
        Me.Show()
        Me.MainForm = New MainForm
        Me.MainForm.Visible = False
        Me.MainForm.Icon = Me.Icon

        Try
            If CMDOpenFileNames.Length > 0 Then
                Dim FileExt As String
                Dim FI As System.IO.FileInfo
                ' Only the first argument is checked, and the extension is lowercased, so
                ' "PHOTO.JPG" qualifies; any exception leaves no file to open.
                FileExt = LCase(GetFileNameInfo(CMDOpenFileNames(0)).FileExt)

                If FileExt = "jpg" Or FileExt = "tif" Or FileExt = "jpeg" Or FileExt = "bmp" Or FileExt = "gif" Or FileExt = "png" Or FileExt = "tiff" Then
                    FI = New System.IO.FileInfo(CMDOpenFileNames(0))
                    If FI.Exists = True Then
                        Me.MainForm.CMDOpenFileName = CMDOpenFileNames(0)
                    Else
                        Me.MainForm.CMDOpenFileName = Nothing
                    End If
                Else
                    Me.MainForm.CMDOpenFileName = Nothing
                End If
            Else
                Me.MainForm.CMDOpenFileName = Nothing
            End If
        Catch
            Me.MainForm.CMDOpenFileName = Nothing
        End Try

        Finish = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimerCounter += 1

        ' Both conditions must hold: if loading finishes early, the splash still waits until tick
        ' 21.
        If TimerCounter > 20 And Finish = True Then
            Timer1.Stop()
            Me.TopMost = False
            Me.Visible = False
            components.Dispose()
            Dim WinForm As New FormInfo()
            WinForm.Enabled = True
            ' ShowDialog blocks, so the main form appears only after the info dialog is closed.
            WinForm.ShowDialog(Me)
            WinForm.Dispose()
            WinForm = Nothing
            Me.MainForm.Enabled = True
            Me.MainForm.Show()

        End If
    End Sub

    <System.STAThread()> _
    Public Shared Sub Main(ByVal CmdArgs() As String)
        ' The splash is the run form, so it is hidden here rather than closed.
        Application.Run(New StartForm(CmdArgs))
    End Sub
End Class
