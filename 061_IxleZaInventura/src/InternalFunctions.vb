' Builds the breakdown of one inventory item in INVENTURA_MP_Cleneni from the stock cards of a
' product's subproducts. Navrhnout clears the item's old rows and collects each subproduct's card,
' stock and price into PDI values. It writes them through Insert, then spreads the stored quantity
' over the rows from the lowest unit price upward. Finally it deletes rows left at zero and
' recomputes totals, all through ADO recordsets on mdCurrent.ADO.
Imports Core.CurrentConnection

Public Class InternalFunctions
#Region "Encapsulated Class"
    ''' <summary>
    ''' Holds one subproduct's stock card, unit purchase price and available quantity, gathered
    ''' before any row is written.
    ''' </summary>
    Structure PDI
        Dim IDProdukt As Integer
        Dim IDPodprodukt As Integer
        Dim IDSkladKarta As Integer
        Dim CenaMJNakup As Double
        Dim Skladem As Double
    End Structure

#End Region

#Region "Variables"
    Private iMnozstvi As Double = 0
    ''' <summary>
    ''' Held as Double but set from an Integer and passed back as Integer to the private Navrhnout.
    ''' </summary>
    Private iIDProdukt As Double = -1
    Private iIDPolozka As Integer = -1
#End Region

#Region "Constructor"
    Sub New(ByVal IDPolozka As Integer, ByVal Mnozstvi As Double, ByVal IDProdukt As Integer)
        iMnozstvi = Mnozstvi
        iIDProdukt = IDProdukt
        iIDPolozka = IDPolozka
    End Sub
#End Region

#Region "Method"
    Public Sub Navrhnout()
        Navrhnout(iIDProdukt, iMnozstvi)
    End Sub

    ''' <summary>
    ''' The Mnozstvi parameter only decides which cards get rows; the allocation below reads
    ''' iMnozstvi, which matches it when called through the public Navrhnout.
    ''' </summary>
    Private Sub Navrhnout(ByVal IDProdukt As Integer, ByVal Mnozstvi As Double)
        Dim PDICollection As New Collection
        Dim PDIStruct As PDI

        Dim RSPole As New ADODB.Recordset
        ' A statement that returns no rows leaves an ADO recordset closed, so it can be opened
        ' again on the next line without Close.
        RSPole.Open("DELETE INVENTURA_MP_Cleneni WHERE ID_Polozka=" & iIDPolozka, _
                    mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, _
                    ADODB.LockTypeEnum.adLockOptimistic)

        RSPole.Open("SELECT * FROM SKLAD_Produkty WHERE ID_PArent=" & IDProdukt, _
                    mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, _
                    ADODB.LockTypeEnum.adLockOptimistic)

        While Not RSPole.EOF
            PDIStruct.IDPodprodukt = Val(RSPole.Fields("ID").Value & "")
            PDIStruct.IDProdukt = Val(RSPole.Fields("ID_Parent").Value & "")
            PDIStruct.IDSkladKarta = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(PDIStruct.IDPodprodukt, _
                                                                             mdCurrent.GetCurrentSessionInfo.IDSklad, False)
            ' With no card, Skladem is not reset and keeps the previous subproduct's value, but
            ' the zero price makes Insert skip the entry.
            If PDIStruct.IDSkladKarta > 0 Then
                PDIStruct.Skladem = Core.NETCore.Warehouse.SkladoveKarty.Karta.MJZustatek(PDIStruct.IDSkladKarta).MJDispozice
                PDIStruct.CenaMJNakup = Core.NETCore.Warehouse.SkladoveKarty.Karta.Cena_Skladova(PDIStruct.IDSkladKarta)
            Else : PDIStruct.CenaMJNakup = 0
            End If
            ' PDI is a value type, so each Add stores its own copy and reusing PDIStruct leaves
            ' earlier entries unchanged.
            PDICollection.Add(PDIStruct)
            RSPole.MoveNext()
        End While
        RSPole.Close()

        Dim i As Integer

        For i = 1 To PDICollection.Count
            ' For a negative quantity only cards with stock above zero get a row.
            If Mnozstvi < 0 Then
                Dim TMP As PDI = PDICollection(i)
                If TMP.Skladem > 0 Then Me.Insert(PDICollection(i))
            Else
                Me.Insert(PDICollection(i))
            End If
        Next

        Dim Mnozstvi_ As Double = Math.Abs(iMnozstvi)

        RSPole.Open("SELECT * from INVENTURA_MP_Cleneni where ID_Polozka=" & iIDPolozka & " ORDER BY Cena_MJ Asc ", _
                                        mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        While Not RSPole.EOF
            ' Negative quantities are taken from the cheapest rows first, each capped at its
            ' Zustatek. For -7 with rows holding 5, 4 and 3: the first gets -5 leaving 2, the
            ' second -2 leaving 0, the third 0. No Update is called here; ADO saves the edited row
            ' when MoveNext leaves it.
            If iMnozstvi < 0 Then
                If Mnozstvi_ > 0 Then
                    If Core.NETCore.Database.cSysnum(RSPole.Fields("Zustatek").Value & "") >= Mnozstvi_ Then
                        RSPole.Fields("Mnozstvi").Value = (Math.Abs(Mnozstvi_) * -1)
                        Mnozstvi_ = 0
                    End If
                    If Core.NETCore.Database.cSysnum(RSPole.Fields("Zustatek").Value & "") < Mnozstvi_ Then
                        RSPole.Fields("Mnozstvi").Value = (Math.Abs(Core.NETCore.Database.cSysnum(RSPole.Fields("Zustatek").Value & "")) * -1)
                        Mnozstvi_ = Mnozstvi_ - Core.NETCore.Database.cSysnum(RSPole.Fields("Zustatek").Value & "")
                    End If
                Else : RSPole.Fields("Mnozstvi").Value = 0
                End If
            Else
                ' A zero or positive quantity goes wholly onto the cheapest row; the others keep
                ' Mnozstvi 0 and are deleted below, so with zero every row of the item goes.
                RSPole.Fields("Mnozstvi").Value = iMnozstvi
                RSPole.Update()
                Exit While
            End If
            RSPole.MoveNext()
        End While

        RSPole.Close()

        ' This statement has no ID_Polozka filter, so it removes zero-quantity rows of every item
        ' in the table.
        RSPole.Open("DELETE INVENTURA_MP_Cleneni WHERE Mnozstvi=0", _
                    mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' Replaces the stock value written by Insert with price times allocated quantity.
        RSPole.Open("UPDATE INVENTURA_MP_Cleneni SET Cena_Celkem=Cena_MJ*Mnozstvi WHERE ID_Polozka=" & iIDPolozka, _
             mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        RSPole = Nothing
    End Sub

    Private Sub Insert(ByVal Karta As PDI)
        Try
            ' Cards without a price, including subproducts with no stock card, get no row.
            If Karta.CenaMJNakup = 0 Then Return
            Dim RSPole As New ADODB.Recordset
            ' Fields are written only when the query finds a row with the ID from NewID; otherwise
            ' nothing is stored.
            RSPole.Open("SELECT * from INVENTURA_MP_Cleneni where ID=" & Core.NETCore.Database.NewID("INVENTURA_MP_Cleneni"), _
                        mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If Not RSPole.EOF Then
                RSPole.Fields("ID_Polozka").Value = iIDPolozka
                RSPole.Fields("ID_Produkt").Value = Karta.IDProdukt
                RSPole.Fields("ID_Podprodukt").Value = Karta.IDPodprodukt
                RSPole.Fields("ID_SkladKarta").Value = Karta.IDSkladKarta
                RSPole.Fields("Poznamka").Value = ""
                RSPole.Fields("ID_Prijemka").Value = -1
                RSPole.Fields("Cena_MJ").Value = Karta.CenaMJNakup
                ' Cena_Celkem and Mnozstvi are provisional; Navrhnout sets Mnozstvi during
                ' allocation and then recomputes Cena_Celkem.
                RSPole.Fields("Cena_Celkem").Value = (Karta.CenaMJNakup * Karta.Skladem)
                RSPole.Fields("Zustatek").Value = Karta.Skladem
                RSPole.Fields("Mnozstvi").Value = 0
                RSPole.Update()
            End If
            RSPole.Close()
            RSPole = Nothing
        Catch ex As Exception
            ' The error is shown and swallowed, so Navrhnout goes on with the next card.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
#End Region

End Class
