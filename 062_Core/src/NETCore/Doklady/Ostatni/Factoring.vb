Namespace NETCore.Doklady.Ostatni
''' <summary>
''' Factoring (DOKLADY druhu Factoring) a jeho postoupene doklady (DOKLADY_Factoring): drzi
''' rozhrani casti Factoring, ktere program pri startu preda.
''' </summary>
Public Class Factoring

    Private Shared iInterface As IxlezaInterface_Factoring = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Factoring)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Factoring
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>
    ''' Po dotazu smaze factoring i s jeho doklady; doklad v uzamcene periode nesmaze. Vraci True,
    ''' kdyz byl smazan.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        Return Smazat(ID, "Opravdu odstranit vybraný doklad?", "DELETE FROM DOKLADY_Factoring WHERE ID_Factoring=@ID")
    End Function

    ''' <summary>
    ''' Po dotazu Otazka smaze doklad ID (DOKLADY) i s radky, ktere maze Sql (s parametrem @ID); doklad
    ''' v uzamcene periode nesmaze. Vraci True, kdyz byl smazan (factoring i zapocet).
    ''' </summary>
    Friend Shared Function Smazat(ByVal ID As Integer, ByVal Otazka As String, ByVal Sql As String) As Boolean
        If Core.Periody.Overovani.Uzamceno(ID) Then
            Ixleza.Controls.UI.MsgboxTranslated("Doklad se nachází v uzamčené účetní periodě a nelze jej odstranit.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If Ixleza.Controls.UI.MsgboxTranslated(Otazka, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, "") <> MsgBoxResult.Yes Then Return False
        Database.Execute(Sql & "; DELETE FROM DOKLADY WHERE ID=@ID", "@ID", ID)
        Return True
    End Function
End Class
End Namespace
