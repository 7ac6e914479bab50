Namespace NETCore.Doklady.UI
''' <summary>
''' Seznamy dokladu v combo boxech (volane jako Core.NETCore.Doklady.UI.LoadList_TypCeny).
''' </summary>
Public Module DokladyUI
    ''' <summary>Typy ceny (s DPH, bez DPH), vybrany Vybrany.</summary>
    Public Sub LoadList_TypCeny(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As Vydane.Enums.TypCeny)
        Cbo.Items.Clear()
        Cbo.Items.Add(CInt(Vydane.Enums.TypCeny.S_DPH), Ixleza.Controls.TSaver.TranslateObject("s DPH"))
        Cbo.Items.Add(CInt(Vydane.Enums.TypCeny.Bez_DPH), Ixleza.Controls.TSaver.TranslateObject("bez DPH"))
        Cbo.Value = CInt(Vybrany)
    End Sub
End Module
End Namespace
