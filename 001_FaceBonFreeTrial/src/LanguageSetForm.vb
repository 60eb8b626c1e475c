' Lets the user pick an interface language from a fixed list or choose automatic selection.
' Committing a choice previews it by switching the current thread's UI culture and reloading the
' form's own captions, and OK saves the result to the registry. A caller can set
' PreferredUICulture before the form loads to preselect a culture, or "auto" to tick the check
' box, which disables the combo box. Load reads the owner's icon, so the form must be shown with
' an owner.
Imports System.Threading
Imports System.Globalization
Imports System.Resources

Public Class LanguageSetForm

    ''' <summary>
    ''' Each entry must be a name CultureInfo accepts, since FillUICultureComboBox constructs one
    ''' per entry.
    ''' </summary>
    Dim UserUICultures() As String = {"zh-CHS", "zh-CHT", "en"}

    Friend PreferredUICulture As String

    Sub New()
        ' This call is required by the Windows Form Designer.

        ' Add any initialization after the call to InitializeComponent().
        InitializeComponent()
        FillUICultureComboBox(ComboBoxSelect)
    End Sub
    Private Sub FillUICultureComboBox(ByVal cmb As ComboBox)
        Dim dfci As CultureInfo
        Dim ldList As New ArrayList
        Dim lang As Object
        For Each lang In UserUICultures
            dfci = New CultureInfo(lang.ToString)
            ' Each item shows the culture's native name and carries its culture name as the value,
            ' bound below through LangDisplay and LangValue.
            ldList.Add(New DalleRo.LanguageDropdown(dfci.NativeName, dfci.Name))
        Next
        With cmb
            .DataSource = ldList
            .DisplayMember = "LangDisplay"
            .ValueMember = "LangValue"
        End With
    End Sub

    Private Sub LanguageSetForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = Me.Owner.Icon
        If PreferredUICulture Is Nothing Or PreferredUICulture = "" Then
            ' The current culture is selected only if its name exactly matches an entry, so
            ' "en-US" matches nothing and leaves the selection unchanged.
            If Thread.CurrentThread.CurrentUICulture.Name <> "" Then
                Dim Lang As Object
                Dim tempString As String = Thread.CurrentThread.CurrentUICulture.Name
                For Each Lang In UserUICultures
                    If Lang.ToString = tempString Then
                        PreferredUICulture = tempString
                        ComboBoxSelect.SelectedValue = tempString
                    End If
                Next
            Else
                ' An empty name means the invariant culture, so the first entry is chosen.
                ComboBoxSelect.SelectedIndex = 0
            End If
        Else
            If PreferredUICulture.ToLower = "auto" Then
                CheckBoxAuto.Checked = True
            Else
                ComboBoxSelect.SelectedValue = PreferredUICulture
            End If
        End If
    End Sub

    Private Sub CheckBoxAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAuto.CheckedChanged
        ComboBoxSelect.Enabled = Not CheckBoxAuto.Checked
    End Sub

    Private Sub ComboBoxSelect_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxSelect.SelectionChangeCommitted
        ' A missing or invalid value is ignored, and the captions below are then reloaded in the
        ' unchanged culture.
        Try
            PreferredUICulture = CType(ComboBoxSelect.SelectedValue, String)
            Thread.CurrentThread.CurrentUICulture = New CultureInfo(PreferredUICulture)
        Catch
        End Try

        ' Reloading the captions from the form's resources makes the preview appear at once in the
        ' chosen language.
        Dim frmRes As New ResourceManager(GetType(LanguageSetForm))
        Label1.Text = frmRes.GetString("Label1.Text")
        CheckBoxAuto.Text = frmRes.GetString("CheckBoxAuto.Text")
        ButtonOK.Text = frmRes.GetString("ButtonOK.Text")
        Me.Text = frmRes.GetString("$this.Text")
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' Stores either "auto" or the selected culture name under UISetting/UILanguage.
        If CheckBoxAuto.Checked = True Then
            PreferredUICulture = "auto"
            DalleRo.Face_Bon.WriteRegistryKey("UISetting", "UILanguage", "auto")
        Else
            PreferredUICulture = CStr(ComboBoxSelect.SelectedValue)
            DalleRo.Face_Bon.WriteRegistryKey("UISetting", "UILanguage", PreferredUICulture)
        End If
    End Sub

End Class
