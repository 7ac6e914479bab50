Imports System.Text
Imports System.Text.RegularExpressions

Public Class UI

    Public Shared Function MsgboxTranslated(ByVal Prompt As Object, Optional ByVal Buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal Title As Object = Nothing, Optional ByVal TranslationKey As String = "") As MsgBoxResult
        ' TranslationKey must not be Nothing. When no key is given, Prompt must not be
        ' Nothing, because the key is built from its text.
        Dim key As String = TranslationKey
        ' Example: "Café ya existe!" becomes CAFE_YA_EXISTE. Keys are cut to 50 characters, so
        ' prompts whose first 50 kept characters match share a key.
        If key.Length = 0 Then
            'Build the key from the prompt: no accents or symbols, upper case, underscores for spaces
            key = Mid(Replace(UCase(Regex.Replace(Prompt.ToString().Normalize(NormalizationForm.FormD), "[^A-Za-z 0-9]*", String.Empty).Trim()), " ", "_"), 1, 50)
        End If
        Return MsgBox(TSaver.TranslateObject("MESSAGEBOX", key, CStr(Prompt)), Buttons, Title)
    End Function

    Public Shared Property CurrencyDigits As Integer = 2

    Public Shared Property MDIForm As IMDIForm

    ''' <summary>Volby formularu, ktere casti predavaji prikazum SQL (Forms.Database.Batch: davka prikazu, jeden pokus).</summary>
    Public Class Forms
        Public Enum Database
            Batch = 0
        End Enum
    End Class
    ''' <summary>Chyba Ex z metody Method jako prelozena zprava (klic podle textu chyby).</summary>
    Public Shared Sub MsgErrTranslated(ByVal Ex As Exception, ByVal Method As System.Reflection.MethodBase)
        MsgboxTranslated(Ex.Message, MsgBoxStyle.Critical, If(Method Is Nothing, Nothing, Method.Name))
    End Sub
End Class
