Imports System.Globalization
Imports System.Threading

''' <summary>
''' Preklady pro Core.
''' </summary>
Public Class Translator

    ''' <summary>
    ''' Prepne texty ovladacich prvku (dialogy, vestavene popisky) na jazyk aplikace: nastavi
    ''' jazyk uzivatelskeho rozhrani vlakna (CurrentUICulture) podle jazyka TSaver.
    ''' </summary>
    Public Shared Sub LocalizeIGComponents(ByVal LangID As Ixleza.Controls.TSaver.Languages)
        If LangID = Ixleza.Controls.TSaver.Languages._NA Then Exit Sub
        Try
            Dim Culture As CultureInfo = CultureInfo.GetCultureInfo(LangID.ToString)
            Thread.CurrentThread.CurrentUICulture = Culture
            CultureInfo.DefaultThreadCurrentUICulture = Culture
        Catch ex As CultureNotFoundException
            ' Jazyk bez kultury nechava texty v puvodnim jazyce.
        End Try
    End Sub

End Class
