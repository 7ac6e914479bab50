Namespace Setting
''' <summary>
''' Okno nastaveni otevrene na dane sekci.
''' </summary>
Public Class UI

    ''' <summary>
    ''' Otevre nastaveni sekce Section (s Modal jako dialog). Okno nastaveni (Setting.frmNastaveni)
    ''' v teto instalaci jeste neni; uzivatel dostane zpravu.
    ''' </summary>
    Public Shared Sub ShowSetting(ByVal Section As Enums.SectionList, ByVal Modal As Boolean)
        Ixleza.Controls.UI.MsgboxTranslated("Nastavení této sekce (" & CInt(Section) & ") zde není k dispozici.", MsgBoxStyle.Information, Nothing, "")
    End Sub

End Class
End Namespace
