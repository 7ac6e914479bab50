' Builds bank payment orders from selected documents. Add with a list checks the user right,
' checks that all documents share one foreign currency, asks for confirmation, and lets the user
' pick the source account, passing that currency to the account picker. Create then writes the
' order header, and CreateItem writes one item per document, marking each document that got an
' item as placed in a bank order; finally the order form is opened. Create and both CreateItem
' overloads take an ID from Database.NewID and fill the row with that ID through an UPDATE.
' Failures are reported through ErrorHandler and returned as -1.
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports Ixleza.Controls
Imports Core.Setting
Imports Core.Setting.Structures
Imports Core.nControls
Imports Core.NETCore.Language


Public Class PCLBankovniPrikazy
    Implements Core.NETCore.Banka.IBankovniPrikaz

    Public Shared ReadOnly Property GetInterface As PCLBankovniPrikazy
        Get
            Return New PCLBankovniPrikazy
        End Get
    End Property

    ''' <summary>
    ''' Delegates with an empty list, which skips the currency check and confirmation;
    ''' GetFirstCurrency then yields -1 for the account picker, and the loop adds no items, so the
    ''' order opens empty.
    ''' </summary>
    Public Function Add() As Integer Implements Core.NETCore.Banka.IBankovniPrikaz.Add
        Try

            Return Add(New List(Of Integer))

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Every document's IDMenaCizi is compared with the first non-(-1) value; for example
    ''' currencies 5, 5, 7 return False at the third. Empty or one-item lists return True.
    ''' </summary>
    Private Shared Function TestOneCurrency(ByVal IDs As List(Of Integer)) As Boolean
        Dim curID As Integer = -1
        For Each ID As Integer In IDs
            If curID = -1 Then
                curID = Core.NETCore.Doklady.UniversalController.IDMenaCizi(ID)
            Else
                If curID <> Core.NETCore.Doklady.UniversalController.IDMenaCizi(ID) Then
                    Return False
                End If
            End If
        Next ID
        Return True
    End Function

    ''' <summary>
    ''' Returns -1 for an empty list, which is what the parameterless Add passes on to FrmVyberUctu.
    ''' </summary>
    Private Shared Function GetFirstCurrency(ByVal IDs As List(Of Integer)) As Integer
        If IDs.Count > 0 Then
            Return Core.NETCore.Doklady.UniversalController.IDMenaCizi(IDs(0))
        End If
        Return -1
    End Function

    Public Function Add(ByVal IDs As List(Of Integer)) As Integer Implements Core.NETCore.Banka.IBankovniPrikaz.Add
        Try
            'kontrola práv na načtení formuláře
            If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(232) Then Return -1

            If IDs.Count > 0 Then
                If Not TestOneCurrency(IDs) Then
                    Ixleza.Controls.UI.MsgboxTranslated("Pro vytvoření příkazu musí být všechny označené doklady ve stejné měně platby.", MsgBoxStyle.Information)
                    Return -1
                End If

                Dim frm As New frmAddPrikaz(IDs)
                ' Cancelling the confirmation returns -1 before any database write.
                If frm.ShowDialog <> Windows.Forms.DialogResult.OK Then Return -1
            End If


            ' After TestOneCurrency, the first document's currency stands for every document in
            ' the list.
            Dim frmBankovniUctyVyber As New FrmVyberUctu(GetFirstCurrency(IDs))

            If frmBankovniUctyVyber.ShowDialog = DialogResult.OK Then
                ' The header gets an empty note; -1 means Create has already reported the error.
                Dim IDPRikaz As Integer = Create(frmBankovniUctyVyber.grd.SelectedID, "")
                If IDPRikaz = -1 Then Return -1
                For Each iddoklad As Integer In IDs
                    ' CreateItem returns the new item ID or -1, so only documents that got an item
                    ' change state; failed ones keep their state, and the order still opens with
                    ' the items that succeeded.
                    If CreateItem(IDPRikaz, iddoklad) > 0 Then
                        Core.NETCore.Doklady.UniversalController.StavZavazku(iddoklad) = Core.NETCore.Doklady.UniversalController.StavyZavazku.Zarazen_do_bankovni_prikaz
                    End If
                Next
                Open(IDPRikaz)

                Return IDPRikaz
            End If

            Return -1

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return -1
        End Try
    End Function


    ''' <summary>
    ''' On OK, returns the ID cell of the first selected grid row; cancel returns -1.
    ''' </summary>
    Public Function List() As Integer Implements Core.NETCore.Banka.IBankovniPrikaz.List
        Dim frmList As New frmPrikazyUI

        If frmList.ShowDialog = DialogResult.OK Then
            Return CType(frmList.Prikazy_Seznam_UI1.Grd.Selected.Rows(0).Cells("ID").Value, Integer)
        End If

        'navrácení -1 jako chyby nebo načtení cancel
        Return -1
    End Function

    Public Sub Open(ByVal ID As Integer) Implements Core.NETCore.Banka.IBankovniPrikaz.Open
        ' Opens the order in editing mode through FormManager, with this instance passed as the
        ' caller.
        Dim frm As IForm = CType(New FrmPrikaz(ID, Ixleza.Controls.Enums.OpenModeList.Editace), IForm)
        FormManager.Show(frm, Me)
    End Sub


    ''' <summary>
    ''' The header is dated today with today's due date, and the creator is the current user. The
    ''' account number and bank name are copied as text from the settings detail, and the note is
    ''' passed to CorrectSQLString with a limit of 30.
    ''' </summary>
    Public Shared Function Create(ByVal IDUcet As Integer, ByVal Poznamka As String) As Integer
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            Dim ucetinfo As BankUcet = Core.Setting.SettingForBankaPokladnaUhrady.DetailBankovnihoUctu(IDUcet)
            Dim IDPrikaz As Integer = Core.NETCore.Database.NewID("BANKA_Prikazy")
            'založení hlavičky
            cmd.CommandText = _
                "UPDATE				BANKA_Prikazy SET				Datum=GetDate(), 					Datum_Splatnost=GetDate(), 					ID_Vytvoril=" & Core.CurrentConnection.mdCurrent.User.ID & _
                ", 					ID_Ucet='" & ucetinfo.ID & "' , 					Ucet='" & Core.NETCore.Database.CorrectSQLString(ucetinfo.Ucet_Kompletni) & "' , 					Banka='" & Core.NETCore.Database.CorrectSQLString(ucetinfo.NazevBanky) & _
                "', 					Poznamka='" & Core.NETCore.Database.CorrectSQLString(Poznamka, 30) & "' WHERE				ID=" & IDPrikaz
            cmd.ExecuteNonQuery()
            Return IDPrikaz
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return -1
        Finally
            ' Close runs on success and on error alike.
            Core.NETCore.Database.Close(cmd)
        End Try
    End Function

    ''' <summary>
    ''' Turns one document into an order item. VS and KS go through Val, so "0308" becomes "308" and
    ''' non-numeric text becomes "0"; SS stays empty. The partner's name is passed as the recipient
    ''' message, and -1 is returned if the document is missing.
    ''' </summary>
    Public Shared Function CreateItem(ByVal IDPrikaz As Integer, ByVal IDDoklad As Integer) As Integer
        Dim IDKontakt As Integer = -1
        Dim Nazev_Kontakt As String = ""
        Dim VS As String = ""
        Dim Ks As String = ""
        Dim SS As String = ""
        Dim IDCilBankUcet As Integer = -1
        Dim castka As Double = 0
        Dim IDMena As Integer = -1

        Dim cmd As New SqlClient.SqlCommand
        Dim rdr As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "SELECT * FROM DOKLADY with (nolock) WHERE ID=" & IDDoklad
            rdr = cmd.ExecuteReader
            If rdr.Read Then
                'nastavení hodnot dokladu
                IDKontakt = Val(rdr("ID_Kontakt") & "")
                Nazev_Kontakt = Core.NETCore.Partneri.Partner.Nazev(IDKontakt)
                VS = Val(rdr("VariabilniSymbol") & "")
                Ks = Val(rdr("KonstantniSymbol") & "")

                Dim castkaObj As Core.NETCore.Doklady.UniversalController.CastkaDokladu = Core.NETCore.Doklady.UniversalController.Castka(IDDoklad)
                ' The remaining amount to pay in the foreign currency is made positive, so -1500
                ' becomes 1500.
                castka = Math.Abs(castkaObj.Castka_ZbyvaUhradit_Cizi)
                IDMena = castkaObj.IDMenaCizi

                ' The target account is the partner's payment account for the document's currency.
                IDCilBankUcet = Core.NETCore.Partneri.Partner.BankovniUcetProPlatbu(IDKontakt, IDMena).ID
                CreateItem = CreateItem(IDPrikaz, IDCilBankUcet, castka, IDMena, VS, Ks, SS, IDKontakt, Nazev_Kontakt, "", IDDoklad)
                Return CreateItem
            End If
            Return -1
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return -1
        Finally
            Core.NETCore.Database.Close(rdr, cmd)
        End Try
    End Function

    Public Shared Function CreateItem(ByVal IDPrikaz As Integer, ByVal IDUcetCil As Integer, ByVal Castka As Double, ByVal IDMena As Integer, ByVal VarSym As String, ByVal KonstSym As String, ByVal SpecSym As String, ByVal IDKontakt As Integer, ByVal ZpravaPrijemci As String, ByVal Poznamka As String, ByVal IDDokladu As Integer) As Integer
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' The source account is read back from the order header, so Create must have run for
            ' IDPrikaz first.
            Dim IDUcetZdroj As Integer = Core.NETCore.Banka.BankovniPrikaz.IDUcet(IDPrikaz)
            Dim ucetinfo As BankUcet = Core.Setting.SettingForBankaPokladnaUhrady.DetailBankovnihoUctu(IDUcetZdroj)
            Dim ucetinfoCil As Core.NETCore.Partneri.Partner.BankovniUcetPartnera = Core.NETCore.Partneri.Partner.BankovniUcetInfo(IDUcetCil)

            Dim IDItem As Integer = Core.NETCore.Database.NewID("BANKA_Prikazy_Polozky")
            ' ID_TypLokace is always -1, the currency code is copied from the currency record, and
            ' the message and note are passed with a limit of 35.
            cmd.CommandText = _
                "UPDATE			BANKA_Prikazy_Polozky SET			ID_Prikaz=" & IDPrikaz & " , 				ID_TypLokace=" & -1 & " , 				ID_Kontakt=" & IDKontakt & " , 				Zdroj_Ucet_Predcisli='" & Core.NETCore.Database.CorrectSQLString(ucetinfo.Ucet_Predcisli) & "' , 				Zdroj_Ucet_Cislo='" & Core.NETCore.Database.CorrectSQLString(ucetinfo.Ucet_Cislo) & "' , 				Zdroj_Ucet_KodBanky='" & Core.NETCore.Database.CorrectSQLString(ucetinfo.KodBanky) & _
                "' , 				Cil_Ucet_Predcisli='" & Core.NETCore.Database.CorrectSQLString(ucetinfoCil.Ucet_Predcisli) & "' , 				Cil_Ucet_Cislo='" & Core.NETCore.Database.CorrectSQLString(ucetinfoCil.Ucet_Cislo) & "' , 				Cil_Ucet_KodBanky='" & Core.NETCore.Database.CorrectSQLString(ucetinfoCil.KodBanky) & _
                "' , 				Castka=" & Core.NETCore.Database.cSQLnum(Castka) & " , 				ID_Mena=" & IDMena & " , 				Mena='" & Core.NETCore.Database.CorrectSQLString(Core.NETCore.WorldRegions.Currency.Currency(IDMena).Zkratka) & _
                "' , 				VariabilniSymbol='" & Core.NETCore.Database.CorrectSQLString(VarSym) & "' , 				KonstantniSymbol='" & Core.NETCore.Database.CorrectSQLString(KonstSym) & "' , 				SpecifickySymbol='" & Core.NETCore.Database.CorrectSQLString(SpecSym) & _
                "' , 				ZpravaPrijemci='" & Core.NETCore.Database.CorrectSQLString(ZpravaPrijemci, 35) & "' , 				Poznamka='" & Core.NETCore.Database.CorrectSQLString(Poznamka, 35) & "',                 ID_Doklad=" & IDDokladu & " WHERE			ID=" & IDItem
            cmd.ExecuteNonQuery()
            Return IDItem
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return -1
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Function
End Class
