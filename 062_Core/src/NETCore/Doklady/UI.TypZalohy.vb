Namespace NETCore.Doklady.UI
''' <summary>Typy prijate zalohy (DOKLADY.ID_TypZalohy), jak je nabizi zalohova faktura prijata (009 Doklad_Zaloha).</summary>
Partial Public Module DokladyUI
    Public Sub LoadList_TypZalohy(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Vybrany As Integer)
        Cbo.Items.Clear()
        Cbo.Items.Add(1, Ixleza.Controls.TSaver.TranslateObject("Záloha"))
        Cbo.Items.Add(2, Ixleza.Controls.TSaver.TranslateObject("Záloha s daňovým dokladem"))
        Cbo.Value = If(Vybrany = 2, 2, 1)
    End Sub
End Module
End Namespace
