Namespace NETCore.Objednavky
''' <summary>Uvolneni objednavek k vychystani z okna realizace (053 FrmVydejObjednavek, nastroj ReleaseOrders).</summary>
Public Class AutoReleaseUI
    ''' <summary>Po potvrzeni uvolni polozky strediska na sklad (AutoRelease.Release); True, kdyz se neco uvolnilo.</summary>
    Public Shared Function ReleaseOrdersDialog(ByVal IDStredisko As Integer, ByVal IDSklad As Integer) As Boolean
        If Ixleza.Controls.UI.MsgboxTranslated("Uvolnit k vychystání položky objednávek, které je možné vydat ze skladu?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Return False
        Return AutoRelease.Release(IDStredisko, IDSklad) > 0
    End Function
End Class
End Namespace
