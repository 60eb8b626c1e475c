' Holds a language value and its display text, both fixed at construction, and shows them together
' through ToString.
Namespace DalleRo
    Public Class LanguageDropdown
        Private myLangValue As String
        Private myLangDisplay As String

        ''' <summary>
        ''' The display text comes first here, while ToString puts the value first, e.g. "en -
        ''' English".
        ''' </summary>
        Public Sub New(ByVal strLangDisplay As String, ByVal strLangValue As String)
            myLangValue = strLangValue
            myLangDisplay = strLangDisplay
        End Sub

        Public ReadOnly Property LangValue() As String
            Get
                Return myLangValue
            End Get
        End Property

        Public ReadOnly Property LangDisplay() As String
            Get
                Return myLangDisplay
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Me.LangValue & " - " & Me.LangDisplay
        End Function
    End Class
End Namespace
