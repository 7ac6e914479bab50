Namespace NETCore.ZpetneListy
''' <summary>
''' Drzi rozhrani zpetnych listu, ktere pri startu preda MapClasses (SetNew), a vraci ho (GetInterface).
''' </summary>
Public Class ZpetnyList
    Private Shared iInterface As IxlezaInterface_ZpetnyList = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_ZpetnyList)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetInterface As IxlezaInterface_ZpetnyList
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>Navrh reseni vracene polozky (GetAutoSolution).</summary>
    Public Class AutoSolutionResponse
        Public Fault As Enums.FaultDecision = Enums.FaultDecision.ZaVina_Zakaznika
        Public Assessment As Enums.Assessment = Enums.Assessment.Nerozhodnuto
        Public Solution As Enums.Solution = Enums.Solution.Zadne
        Public VratitDodavateli As Boolean = False
        Public IDDuvodVraceni As Integer = -1
    End Class

    ''' <summary>Lhuta (dnu od prodeje), v niz zakaznik muze zbozi vratit bez udani duvodu.</summary>
    Public Const LhutaVraceni As Integer = 14

    ''' <summary>
    ''' Navrh reseni pro vracenou prodanou polozku IDPolozkaDoklad (DOKLADY_Polozky): v lhute od
    ''' prodeje uznana, dobropis; po lhute nebo bez prodeje neuznana, zaslani zpet.
    ''' </summary>
    Public Shared Function GetAutoSolution(ByVal IDPolozkaDoklad As Integer) As AutoSolutionResponse
        Dim r As New AutoSolutionResponse
        Dim cm As New SqlClient.SqlCommand("SELECT isnull(D.Datum, P.Datum) FROM DOKLADY_Polozky DP LEFT JOIN DOKLADY D ON D.ID=DP.ID_Doklad LEFT JOIN DOKLADY_Prijemky P ON P.ID=DP.ID_Prijemka WHERE DP.ID=@ID", Database.Connection)
        Dim Prodano As Object
        Try
            cm.Parameters.AddWithValue("@ID", IDPolozkaDoklad)
            Prodano = cm.ExecuteScalar
        Finally
            Database.Close(cm)
        End Try
        If Prodano IsNot Nothing AndAlso Not IsDBNull(Prodano) AndAlso DateDiff(DateInterval.Day, CDate(Prodano), Now) <= LhutaVraceni Then
            r.Assessment = Enums.Assessment.Uznana
            r.Solution = Enums.Solution.Dobropis
        Else
            r.Assessment = Enums.Assessment.Neuznana
            r.Solution = Enums.Solution.Zaslani
        End If
        Return r
    End Function

    Private Shared Function Pocet(ByVal Where As String, ByVal ID As Integer) As Integer
        Return CInt(Database.Scalar("SELECT count(*) FROM VRACENKY_Polozky WHERE ID_Vracenka=@ID AND " & Where, "@ID", ID))
    End Function

    ''' <summary>Zpetny list ma polozky k vraceni na sklad (reseni dobropis), ktere jeste nemaji vydejku.</summary>
    Public Shared Function MaPolozkyVratka(ByVal ID As Integer) As Boolean
        Return Pocet("isnull(ID_Reseni,0)=1 AND isnull(ID_Vydejka,-1)<1", ID) > 0
    End Function

    ''' <summary>Zpetny list ma polozky k odkupu (reseni odkup), ktere jeste nemaji prijemku.</summary>
    Public Shared Function MaPolozkyOdkup(ByVal ID As Integer) As Boolean
        Return Pocet("isnull(ID_Reseni,0)=6 AND isnull(ID_Prijemka,-1)<1", ID) > 0
    End Function

    ''' <summary>Poznamka k vraceni produktu (SKLAD_Produkty.Info_VraceniZbozi).</summary>
    Public Shared Function InfoVraceni(ByVal IDProdukt As Integer) As String
        Return Trim(Database.Scalar("SELECT Info_VraceniZbozi FROM SKLAD_Produkty WHERE ID=@ID", "@ID", IDProdukt) & "")
    End Function

    ''' <summary>
    ''' Smaze zpetny list (po potvrzeni) s jeho polozkami; list s polozkami zapsanymi na sklad nebo
    ''' dobropis smazat nelze. True, kdyz byl smazan.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        If Pocet("(isnull(ID_Vydejka,-1)>0 OR isnull(ID_Prijemka,-1)>0 OR isnull(RS_Dobropis_ID,-1)>0)", ID) > 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zpětný list má položky zapsané na skladě nebo na dobropisu, nelze jej odstranit.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If Not Database.DeleteRecord("VRACENKY", ID, True) Then Return False
        Database.Execute("DELETE FROM VRACENKY_Polozky WHERE ID_Vracenka=@ID", "@ID", ID)
        Return True
    End Function
End Class
End Namespace
