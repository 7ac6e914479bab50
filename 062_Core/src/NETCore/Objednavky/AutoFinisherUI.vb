Namespace NETCore.Objednavky
''' <summary>
''' Volby automatickeho dokonceni objednavek partnera (co delat pri prekroceni limitu hotovostni
''' platby a kreditu, jak nalozit s opravnymi polozkami); s Globalni je prvni volba -1 = podle
''' globalniho nastaveni.
''' </summary>
Public Class AutoFinisherUI

    Private Shared Sub Naplnit(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer, ByVal Globalni As Boolean, ByVal Texty() As String)
        Cbo.Items.Clear()
        If Globalni Then Cbo.Items.Add(-1, Ixleza.Controls.TSaver.TranslateObject("Podle globálního nastavení"))
        For i As Integer = 0 To Texty.Length - 1
            Cbo.Items.Add(i, Ixleza.Controls.TSaver.TranslateObject(Texty(i)))
        Next
        Cbo.Value = Selected
    End Sub

    Public Shared Sub FillListOfCashPaymentLimitOverloadBehavior(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer, ByVal Globalni As Boolean)
        Naplnit(Cbo, Selected, Globalni, {"Nedokončit objednávku", "Rozdělit doklad podle limitu", "Vystavit doklad s úhradou převodem"})
    End Sub

    Public Shared Sub FillListOfCreditOverloadBehavior(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer, ByVal Globalni As Boolean)
        Naplnit(Cbo, Selected, Globalni, {"Nedokončit objednávku", "Dokončit a upozornit", "Dokončit"})
    End Sub

    Public Shared Sub FillListOfCorrectionItemsBehavior(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer, ByVal Globalni As Boolean)
        Naplnit(Cbo, Selected, Globalni, {"Ponechat na dokladu", "Vynechat", "Samostatný doklad"})
    End Sub

    ''' <summary>
    ''' Priprava objednavek k vychystani pro stredisko a sklad relace (053 FrmVydejObjednavek, nastroj
    ''' Priprava): uvolni, co lze vydat ze skladu; True, kdyz se neco uvolnilo.
    ''' </summary>
    Public Shared Function ShowUIAutoPrepare() As Boolean
        Dim S As CurrentConnection.CurrentSessionInfo = CurrentConnection.mdCurrent.GetCurrentSessionInfo
        Return AutoReleaseUI.ReleaseOrdersDialog(S.IDStredisko, S.IDSklad)
    End Function

End Class
End Namespace
