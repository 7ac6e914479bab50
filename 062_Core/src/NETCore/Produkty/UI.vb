Namespace NETCore.Produkty
''' <summary>
''' Seznamy pro formulare produktu.
''' </summary>
Public Class UI

    Private Shared iInterface As IxlezaInterface_UI = Nothing

    ''' <summary>Rozhrani casti Produkty, ktere program pri startu preda.</summary>
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_UI)
        iInterface = Value
    End Sub

    Public Shared Function GetNew() As IxlezaInterface_UI
        Return iInterface
    End Function

    ''' <summary>Naplni seznam technickymi vlastnostmi (SKLAD_CIS_Vlastnosti) a vybere SelectedID.</summary>
    Public Shared Sub FillListOfTechnicalProperties(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal SelectedID As Integer, ByVal AddEmpty As Boolean)
        Ciselniky.UI.FillTable("SKLAD_CIS_Vlastnosti", Cbo, SelectedID, AddEmpty)
    End Sub

End Class
End Namespace
