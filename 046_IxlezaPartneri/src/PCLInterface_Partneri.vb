' Implements the partner module's entry points: creating main partners, branches and dealers,
' opening the right card for an existing partner, picking a partner from a list, and opening
' supplier, discount and CRM forms. Each create method reserves an ID with Database.NewID, writes
' default column values onto that ID with a parameterised UPDATE on SYSTEM_Kontakty, and then
' opens the edit card on the prepared record. The open and settings methods run permission,
' approval-level and centre checks first, and stop with a message or a False/-1 result when one
' fails. Errors in the create and open paths go to the shared error handler and come back as -1 or
' False instead of propagating.
Imports Core
Imports Ixleza.Controls
Imports Ixleza.Controls.Enums
Imports Core.Enums
Imports Core.NETCore.Partneri
Imports Core.NETCore
Imports System.Data.SqlClient

Public Class PCLInterface_Partneri
    Inherits IxlezaInterface_Partner

    ''' <summary>
    ''' Factory that returns a fresh instance; neither part of the class holds fields, so instances
    ''' share no state.
    ''' </summary>
    Public Shared Function GetNew() As PCLInterface_Partneri
        Return New PCLInterface_Partneri
    End Function

#Region " ZAKLADNI FUNKCE "

    ''' <summary>
    ''' Standradni funkce pro vytvoreni zaznamu (hlavni partner)
    ''' </summary>
    ''' <param name="SourceListHandle">Unique handle of the communication</param>
    ''' <returns>Cislo noveho zaznamu nebo -1 pri chybe</returns>
    ''' <remarks>V funkci je nastaveni vychozich hodnot</remarks>
    Public Overrides Function Add(ByVal SourceListHandle As String) As Integer
        ' Any failure from the rights check through showing the card is sent to the error handler
        ' and reported as -1. On success the new ID is returned however the card is later closed,
        ' because the card may be opened modeless.
        Try
            'overi oravneni na pridani partnera
            If Not NETCore.Users.AccessRightManager.OveritOpravneni(70) Then Return -1

            ' The ID is reserved before the UPDATE, and the statement below targets only this ID,
            ' so it changes a row only if SYSTEM_Kontakty already holds one under it.
            Dim newid As Integer = Database.NewID("SYSTEM_Kontakty") 'get new avaiable ID of record

            ' Sets the defaults for a new main partner: VAT payer, not a branch, current country
            ' and currency, the session's centre and warehouse, establishment date from the server
            ' clock, and an empty company name for the card to fill in.
            Dim command As New SqlCommand("UPDATE     SYSTEM_Kontakty SET                 ID_Zavedl=@IDZavedl, " &
                              "           ID_Vlastnik=@IDVlastnik, " &
                              "			PlatceDPH=1, " &
                              "			Stat=@Stat, " &
                              "			Price_GlobalPricing=@GlobalPricing, " &
                              "           Eshop_IDProvozovna=1, " &
                              "           Eshop_IDStredisko=@IDStredisko, " &
                              "           Eshop_IDSklad=@IDSklad, " &
                              "           Datum_Zavedeni=GetDate() ," &
                              "           Je_Provozovna=0, " &
                              "           ID_Mena=@IDMena, " &
                              "           NazevFirmy='' " &
                              "WHERE      ID=@ID", Database.Connection)
            command.Parameters.AddWithValue("@IDZavedl", CurrentConnection.mdCurrent.User.ID)
            ' The owner is the creating user only when the partner setting says so; otherwise -1
            ' means no owner. For example, UserAsOwner True and user 15 store ID_Vlastnik 15.
            command.Parameters.AddWithValue("@IDVlastnik", IIf(Core.Setting.SettingForPartneri.UserAsOwner, CurrentConnection.mdCurrent.User.ID, -1))
            command.Parameters.AddWithValue("@Stat", NETCore.WorldRegions.Country.CountryID)
            ' The Boolean setting is stored in the column as 1 or 0.
            command.Parameters.AddWithValue("@GlobalPricing", IIf(Core.Setting.SettingForPartneri.GlobalPricePolicy, 1, 0))
            command.Parameters.AddWithValue("@IDStredisko", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            command.Parameters.AddWithValue("@IDSklad", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
            command.Parameters.AddWithValue("@IDMena", NETCore.WorldRegions.Currency.Currency.ID)
            command.Parameters.AddWithValue("@ID", newid)
            ' The inner Finally closes the command even when the UPDATE throws; the outer Catch
            ' then reports the error.
            Try
                command.ExecuteNonQuery()
            Finally
                Database.Close(command)
            End Try

            'Open Card
            Dim karta As New Karta_Sidlo(newid, OpenModeList.EditNew)
            ' A per-user setting decides whether the card docks inside the main window or opens as
            ' a separate window.
            If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) Then
                Core.NETCore.UserInterface.MainForm.GetNew.AddForm(karta)
            Else
                ' With an active form, the card is owned by it and follows its modality: a modal
                ' active form gets a modal card, a modeless one gets a modeless card. With no
                ' active form, the card opens as a modal dialog.
                If Form.ActiveForm IsNot Nothing Then
                    If Form.ActiveForm.Modal Then karta.ShowDialog(Form.ActiveForm) Else karta.Show(Form.ActiveForm)
                Else : karta.ShowDialog()
                End If
            End If

            Return newid
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Funkce pro vytvoreni provozovny partnera
    ''' </summary>
    ''' <param name="IDSidlo">ID sidla partnera</param>
    ''' <returns>Cislo noveho zaznamu nebo -1</returns>
    Public Overrides Function Add_Provozovna(ByVal IDSidlo As Integer) As Integer
        ' The command is created outside the Try so that the Finally can close it on every path,
        ' including after the card closes or an error occurs.
        Dim command As New SqlCommand
        command.Connection = Database.Connection
        Try
            Dim newid As Integer = Database.NewID("SYSTEM_Kontakty")
            With command
                ' A branch row points to its head office through ID_Centraly, is flagged
                ' Je_Provozovna=1 and takes the head office's country. Unlike Add, it sets no
                ' currency, owner or pricing columns.
                .CommandText = "UPDATE SYSTEM_Kontakty SET ID_Centraly=@IDSidlo, Je_Provozovna=1, Stat=@Stat, ID_Zavedl=@IDZavedl, Eshop_IDStredisko=@IDStredisko, Eshop_IDSklad=@IDSklad, Datum_Zavedeni=getdate(), NazevFirmy=''  WHERE ID = @ID"
                .Parameters.AddWithValue("@IDSidlo", IDSidlo)
                .Parameters.AddWithValue("@Stat", NETCore.Partneri.Partner.IDCountry(IDSidlo))
                .Parameters.AddWithValue("@IDZavedl", CurrentConnection.mdCurrent.User.ID)
                .Parameters.AddWithValue("@IDStredisko", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
                .Parameters.AddWithValue("@IDSklad", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                .Parameters.AddWithValue("@ID", newid)
            End With
            command.ExecuteNonQuery()

            ' The branch card opens modally on the prepared record. Only OK returns the new ID;
            ' any other result returns -1, and the UPDATE above is not undone here.
            Dim karta As New Karta_Provoz(newid, IDSidlo, True)
            If karta.ShowDialog() = Windows.Forms.DialogResult.OK Then
                karta.Dispose()
                Return newid
            End If
            karta.Dispose()
            Return -1
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return -1
        Finally
            Database.Close(command)
        End Try
    End Function

    ''' <summary>
    ''' Funkce pro vytvoreni dealera partnera
    ''' </summary>
    ''' <param name="IDSidlo">ID materskeho partnera</param>
    ''' <returns>Cislo noveho zaznamu nebo -1</returns>
    Public Overrides Function Add_Dealer(ByVal IDSidlo As Integer) As Integer
        Dim command As New SqlCommand
        command.Connection = Database.Connection
        Try
            Dim newid As Integer = Database.NewID("SYSTEM_Kontakty")
            With command
                ' A dealer is a standalone partner (ID_Centraly=-1, Je_Provozovna=0) whose parent
                ' is kept in ID_Materska. Country and currency are copied from that parent, and
                ' the name starts as placeholder text.
                .CommandText = "UPDATE SYSTEM_Kontakty SET ID_Centraly=-1, ID_Materska=@IDSidlo, Je_Provozovna=0, Stat=@Stat, ID_Mena=@IDMena, ID_Zavedl=@IDZavedl, Eshop_IDStredisko=@IDStredisko, Eshop_IDSklad=@IDSklad, Datum_Zavedeni=getdate(), NazevFirmy='Nový partner'  WHERE ID = @ID"
                .Parameters.AddWithValue("@IDSidlo", IDSidlo)
                .Parameters.AddWithValue("@Stat", NETCore.Partneri.Partner.IDCountry(IDSidlo))
                .Parameters.AddWithValue("@IDMena", NETCore.Partneri.Partner.IDCurrency(IDSidlo))
                .Parameters.AddWithValue("@IDZavedl", CurrentConnection.mdCurrent.User.ID)
                .Parameters.AddWithValue("@IDStredisko", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
                .Parameters.AddWithValue("@IDSklad", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                .Parameters.AddWithValue("@ID", newid)
            End With
            command.ExecuteNonQuery()

            ' Follows the same pattern as branches: a modal dealer form, with the new ID returned
            ' only on OK.
            Dim karta As New frmSubDealer(newid, IDSidlo, True)
            If karta.ShowDialog() = Windows.Forms.DialogResult.OK Then
                karta.Dispose()
                Return newid
            End If
            karta.Dispose()
            Return -1
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return -1
        Finally
            Database.Close(command)
        End Try
    End Function

    ''' <summary>
    ''' Funkce pro otevreni karty partnera
    ''' </summary>
    ''' <param name="ID">ID partnera</param>
    ''' <param name="SourceListHandle">Unique handle of the communication</param>
    ''' <returns>true pri otevreni nebo zmene, jinak false</returns>
    Public Overrides Function Open(ByVal ID As Integer, ByVal SourceListHandle As String) As Boolean
        ' Returns True when a main-partner card was shown or a dealer or branch dialog closed with
        ' OK. Returns False on a failed check, a cancelled dialog or an error.
        Try
            ' Checks run in a fixed order: view right, then approval level, then the centre
            ' restriction. The first failing check ends the method.
            If Not NETCore.Users.AccessRightManager.OveritOpravneni(69) Then Return False

            ' The partner's required approval level must not exceed the user's. For example, a
            ' partner at level 3 is refused for a user at 2 but opened for a user at 3.
            If NETCore.Partneri.Partner.Approving(ID) > CurrentConnection.mdCurrent.User.IDApproving Then
                Ixleza.Controls.UI.MsgboxTranslated("Nemáte potřebné prověření.", MsgBoxStyle.Information)
                Return False
            End If

            ' Users whose price-view role hides suppliers may open only partners belonging to
            ' their session's centre.
            If NETCore.Users.User.RolePriceView(CurrentConnection.mdCurrent.User.ID).HideSupplier AndAlso NETCore.Partneri.Partner.IDStredisko(ID) <> CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko Then
                Ixleza.Controls.UI.MsgboxTranslated("Nemáte oprávnění editovat dodavatele jiných středisek.", MsgBoxStyle.Information)
                Return False
            End If

            Dim karta As Ixleza.Controls.IForm
            ' The card type comes from the record: branches get Karta_Provoz, non-branches with a
            ' parent (IDMaterska of 1 or more) get frmSubDealer, and all others get the main
            ' Karta_Sidlo.
            If Not NETCore.Partneri.Partner.JeProvozovna(ID) Then
                Dim IDMaterska As Integer = NETCore.Partneri.Partner.IDMaterska(ID)
                ' An IDMaterska below 1, for example -1, means no parent, so this is a main
                ' partner. Its card may open modeless, so True is returned without waiting for a
                ' result.
                If IDMaterska < 1 Then
                    karta = New Karta_Sidlo(ID, OpenModeList.Edit)
                    If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) Then
                        Core.NETCore.UserInterface.MainForm.GetNew.AddForm(karta)
                    Else
                        If Form.ActiveForm IsNot Nothing Then
                            If Form.ActiveForm.Modal Then CType(karta, Form).ShowDialog(Form.ActiveForm) Else CType(karta, Form).Show(Form.ActiveForm)
                        Else : CType(karta, Form).ShowDialog()
                        End If
                    End If
                    Return True
                End If

                karta = New frmSubDealer(ID, IDMaterska, False)
                If CType(karta, Form).ShowDialog() = Windows.Forms.DialogResult.OK Then
                    CType(karta, Form).Dispose()
                    Return True
                End If
                CType(karta, Form).Dispose()
                Return False
            End If

            ' The branch card needs its head office ID, which is looked up from the branch record.
            karta = New Karta_Provoz(ID, NETCore.Partneri.Partner.IDSidla(ID), False)
            If CType(karta, Form).ShowDialog() = Windows.Forms.DialogResult.OK Then
                CType(karta, Form).Dispose()
                Return True
            End If
            CType(karta, Form).Dispose()
            Return False
        Catch ex As Exception
            ' The cursor is reset to default before the error is reported.
            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Funkce pro vyber partnera ze seznamu
    ''' </summary>
    ''' <returns>ID vybraneho partnera nebo -1</returns>
    Public Overrides Function List() As Integer
        ' The shorter overloads fill the remaining parameters with defaults: all card states, all
        ' legal forms, contains-matching, full search range and no branch selection.
        Return List("", Core.NETCore.Partneri.Enums.StavKarty.Vse, Core.NETCore.Partneri.Enums.PravniForma.Vse, Core.Enums.MetodaHledani.Obsahuje, Core.NETCore.Partneri.Enums.RozsahHledani.Vse, False)
    End Function

    ''' <summary>
    ''' Funkce pro vyber partnera ze seznamu
    ''' </summary>
    ''' <param name="HledanyText">hledany text</param>
    ''' <returns>ID vybraneho partnera nebo -1</returns>
    Public Overrides Function List(ByVal HledanyText As String) As Integer
        Return List(HledanyText, Core.NETCore.Partneri.Enums.StavKarty.Vse, Core.NETCore.Partneri.Enums.PravniForma.Vse, Core.Enums.MetodaHledani.Obsahuje, Core.NETCore.Partneri.Enums.RozsahHledani.Vse, False)
    End Function

    ''' <summary>
    ''' Funkce pro vyber partnera ze seznamu
    ''' </summary>
    ''' <param name="HledanyText">hledany text</param>
    ''' <param name="Metoda">metoda hledani</param>
    ''' <returns>ID vybraneho partnera nebo -1</returns>
    Public Overrides Function List(ByVal HledanyText As String, ByVal Metoda As Core.Enums.MetodaHledani) As Integer
        ' Only the search method differs from the defaults used by the other short overloads.
        Return List(HledanyText, Core.NETCore.Partneri.Enums.StavKarty.Vse, Core.NETCore.Partneri.Enums.PravniForma.Vse, Metoda, Core.NETCore.Partneri.Enums.RozsahHledani.Vse, False)
    End Function

    ''' <summary>
    ''' Funkce pro vyber partnera ze seznamu
    ''' </summary>
    ''' <returns>ID vybraneho partnera nebo -1</returns>
    Public Overrides Function List(ByVal HledanyText As String, _
                                   ByVal StavKarty As Core.NETCore.Partneri.Enums.StavKarty, _
                                   ByVal PravniForma As Core.NETCore.Partneri.Enums.PravniForma, _
                                   ByVal Metoda As Core.Enums.MetodaHledani, _
                                   ByVal Rozsah As Core.NETCore.Partneri.Enums.RozsahHledani, _
                                   ByVal ViewBranchSelect As Boolean) As Integer
        Dim Seznam As New UI_Seznam(HledanyText, StavKarty, PravniForma, Metoda, Rozsah, ViewBranchSelect, True)
        ' The list form hands back the chosen ID in its Tag, which is converted with CInt on OK;
        ' any other dialog result gives -1.
        If Seznam.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Return CInt(Seznam.Tag)
        End If
        Return -1
    End Function

    ''' <summary>
    ''' funkce pro otevreni formulari nastaveni dodavatele
    ''' </summary>
    ''' <param name="IDSupplier">id dodavatele </param>
    Public Overrides Sub ShowSetting_Supplier(ByVal IDSupplier As Integer)
        ' Checks the supplier-settings right, then the centre restriction, then the approval
        ' level. This order differs from Open, so a user who fails both of the last two checks
        ' sees the centre message here.
        If Not NETCore.Users.AccessRightManager.OveritOpravneni(81) Then Exit Sub
        If NETCore.Users.User.RolePriceView(CurrentConnection.mdCurrent.User.ID).HideSupplier AndAlso NETCore.Partneri.Partner.IDStredisko(IDSupplier) <> CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko Then
            Ixleza.Controls.UI.MsgboxTranslated("Nemáte oprávnění editovat dodavatele jiných středisek.", MsgBoxStyle.Information)
            Exit Sub
        End If

        If NETCore.Partneri.Partner.Approving(IDSupplier) > CurrentConnection.mdCurrent.User.IDApproving Then
            Ixleza.Controls.UI.MsgboxTranslated("Nemáte potřebné prověření.", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim soubor As New FrmNastaveniDodavatele(IDSupplier)
        ' FormManager shows the form with this interface object passed along, and the method
        ' reports nothing about how the form is closed.
        NETCore.UserInterface.FormManager.Show(soubor, Me)
    End Sub

    ''' <summary>
    ''' funkce pro otevreni formulari nastaveni dodavatele
    ''' </summary>
    ''' <param name="IDSupplier">id dodavatele</param>
    ''' <param name="Sekce">sekce nastavení</param>
    Public Overrides Sub ShowSetting_Supplier(ByVal IDSupplier As Integer, ByVal Sekce As Core.NETCore.Partneri.UI.SupllierSection)
        ' Runs the same checks as the overload above; the only difference is that the form opens
        ' on the given section.
        If Not NETCore.Users.AccessRightManager.OveritOpravneni(81) Then Exit Sub
        If NETCore.Users.User.RolePriceView(CurrentConnection.mdCurrent.User.ID).HideSupplier AndAlso NETCore.Partneri.Partner.IDStredisko(IDSupplier) <> CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko Then
            Ixleza.Controls.UI.MsgboxTranslated("Nemáte oprávnění editovat dodavatele jiných středisek.", MsgBoxStyle.Information)
            Exit Sub
        End If

        If NETCore.Partneri.Partner.Approving(IDSupplier) > CurrentConnection.mdCurrent.User.IDApproving Then
            Ixleza.Controls.UI.MsgboxTranslated("Nemáte potřebné prověření.", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim soubor As New FrmNastaveniDodavatele(IDSupplier, Sekce)
        NETCore.UserInterface.FormManager.Show(soubor, Me)
    End Sub

    ''' <summary>
    ''' Funkce pro otevreni formu pro nastaveni slev partnera
    ''' </summary>
    ''' <param name="IDpartner">ID partnera</param>
    Public Overrides Sub ShowPriceSetting(ByVal IDpartner As Integer)
        ' Only the rights check guards this form; no centre or approval-level checks are made
        ' here.
        If Not NETCore.Users.AccessRightManager.OveritOpravneni(466, False) Then Exit Sub
        Dim oform As New frmSlevy(IDpartner)
        oform.ShowDialog()
    End Sub


#End Region 'Zakladni funkce

#Region "ADDE-ON"

#Region " CRM "


    ''' <summary>
    ''' ADD-ON
    ''' Funkce pro otevreni seznamu CRM jednani
    ''' </summary>
    Public Overrides Sub ShowCRM()
        ' The overloads differ only in filtering: no filter, by partner with -1 meaning no
        ' document, or by partner and document.
        Dim Soubor As New SeznamCRMJednani
        NETCore.UserInterface.FormManager.Show(Soubor, Me)
    End Sub

    ''' <summary>
    ''' ADD-ON
    ''' Funkce pro otevreni seznamu CRM jednani
    ''' </summary>
    ''' <param name="IDPartner">ID partnera</param>
    Public Overrides Sub ShowCRM(ByVal IDPartner As Integer)
        Dim Soubor As New SeznamCRMJednani(IDPartner, -1)
        NETCore.UserInterface.FormManager.Show(Soubor, Me)
    End Sub

    ''' <summary>
    ''' ADD-ON
    ''' Funkce pro otevreni seznamu CRM jednani
    ''' </summary>
    ''' <param name="IDPartner">ID partnera</param>
    ''' <param name="IDDoklad">ID doklad</param>
    Public Overrides Sub ShowCRM(ByVal IDPartner As Integer, ByVal IDDoklad As Integer)
        Dim Soubor As New SeznamCRMJednani(IDPartner, IDDoklad)
        NETCore.UserInterface.FormManager.Show(Soubor, Me)
    End Sub

#End Region 'CRM

#End Region 'add-on

End Class
