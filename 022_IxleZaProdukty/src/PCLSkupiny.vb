' Creates and opens group and service cards for the group interface this class implements. Add
' without arguments shows a type picker. Add with a card type either runs the new-number wizard or
' creates a SKLAD_Produkty row, fills its units and VAT rate from the card defaults in settings,
' and opens the matching card. AddGroupFastMode first makes sure the given partner is a supplier,
' then runs the quick group dialog. Open picks the card from the record's stored type, and
' GetReplacement lets the user choose a replacement product.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.SystemEnums
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Partneri
Imports Core.Ciselniky
Imports Core.Ciselniky.NETCore.Mena
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports IxleZa.Produkty.UI
Imports Core.Produkty.Validace
Imports IxleZa.Produkty.Skupina
Imports Core.NETCore.Produkty.Enums
Imports Core.NETCore.Produkty.Skupina

Public Class PCLSkupiny
    Implements Core.NETCore.Produkty.IxlezaInterface_Skupina
    ''' <summary>
    ''' Each read returns a new instance, so nothing carries over between calls.
    ''' </summary>
    Public Shared ReadOnly Property GetNew() As PCLSkupiny
        Get
            Return New PCLSkupiny
        End Get
    End Property
    ''' <summary>
    ''' Only shows the type picker; any record is created by that form, and nothing is returned
    ''' here.
    ''' </summary>
    Public Sub Add() Implements NETCore.Produkty.IxlezaInterface_Skupina.Add
        Dim Typ As New Frm_GetType
        ' The picker is modal over a modal active form, modeless and owned over a modeless one,
        ' and modal on its own when no form is active.
        If Form.ActiveForm IsNot Nothing Then
            If Form.ActiveForm.Modal Then
                Typ.ShowDialog(Form.ActiveForm)
            Else
                Typ.Show(Form.ActiveForm)
            End If
        Else
            Typ.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Returns the wizard's new ID, or the new service ID once its card is confirmed, and -1 when
    ''' the wizard is cancelled or an error is handled. The Finally block closes the command on
    ''' every path, including the early returns.
    ''' </summary>
    Public Function Add(ByVal Typ As Core.NETCore.Produkty.Enums.TypKarty, ByVal ShowWizard As Boolean) As Integer Implements NETCore.Produkty.IxlezaInterface_Skupina.Add
        Dim K As Karta_Sluzba
        Dim AddSkupina As Integer
        Dim cmd As New SqlClient.SqlCommand
        ' The command uses the shared Database.Connection and runs only in the branches that do
        ' not use the wizard.
        AddSkupina = -1 : cmd.Connection = Database.Connection
        Try
            Select Case Typ
                Case Core.NETCore.Produkty.Enums.TypKarty.Skupina
                    If ShowWizard Then
                        ' The wizard opens with its open checkbox already ticked, and on OK its
                        ' own NewID is what this method returns.
                        Dim c As New FrmNoveCislo
                        c.Nacist()
                        c.ChkOtevrit.Checked = True
                        If c.ShowDialog = DialogResult.OK Then
                            Return c.NewID
                        Else
                            Return -1
                        End If
                    Else
                        ' The ID from Database.NewID is the row that the UPDATE below targets. It
                        ' sets the base, purchase and sales units and the VAT rate from the
                        ' product-card defaults.
                        AddSkupina = Database.NewID("SKLAD_Produkty")
                        cmd.CommandText = "UPDATE SKLAD_Produkty SET " & _
                                                                    "   ID_MJ_Zakladni=@MJ," & _
                                                                    "        ID_MJ_Nakupni=@MJ," & _
                                                                    "        ID_MJ_Prodejni=@MJ," & _
                                                                    "        ID_SazbaDPH=@DPH" & _
                                                                    " WHERE  ID=@ID"
                        ' One @MJ parameter feeds all three unit columns, so they always start
                        ' equal.
                        cmd.Parameters.AddWithValue("@MJ", Setting.SettingForSkladProdukty.KartaProduktuMerneJednotky)
                        cmd.Parameters.AddWithValue("@DPH", Setting.SettingForSkladProdukty.KartaProduktuDPHSazba)
                        cmd.Parameters.AddWithValue("@ID", AddSkupina)
                        cmd.ExecuteNonQuery()
                        ' The new group card follows the same per-user hosting rule as the other
                        ' cards.
                        Dim s As New Karta_Skupiny(AddSkupina, True)
                        If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(CurrentConnection.mdCurrent.User.ID) Then
                            MainForm.GetNew.AddForm(s)
                        Else
                            If Form.ActiveForm IsNot Nothing Then
                                If Form.ActiveForm.Modal Then
                                    s.ShowDialog(Form.ActiveForm)
                                Else
                                    s.Show(Form.ActiveForm)
                                End If
                            Else
                                s.ShowDialog()
                            End If
                        End If
                    End If
                Case Core.NETCore.Produkty.Enums.TypKarty.Sluzba
                    ' Same create-and-default steps as the group branch, but with the service-card
                    ' defaults for unit and VAT rate.
                    AddSkupina = Database.NewID("SKLAD_Produkty")
                    cmd.CommandText = "UPDATE SKLAD_Produkty SET " & _
                                                                "   ID_MJ_Zakladni=@MJ," & _
                                                                "        ID_MJ_Nakupni=@MJ," & _
                                                                "        ID_MJ_Prodejni=@MJ," & _
                                                                "        ID_SazbaDPH=@DPH" & _
                                                                " WHERE  ID=@ID"
                    cmd.Parameters.AddWithValue("@MJ", Setting.SettingForSkladProdukty.KartaSluzbyMerneJednotky)
                    cmd.Parameters.AddWithValue("@DPH", Setting.SettingForSkladProdukty.KartaSluzbyDPHSazba)
                    cmd.Parameters.AddWithValue("@ID", AddSkupina)
                    cmd.ExecuteNonQuery()
                    ' The service card is always shown modally, and only an OK result returns the
                    ' new ID.
                    K = New Karta_Sluzba(AddSkupina, True)
                    If K.ShowDialog() = DialogResult.OK Then
                        Return AddSkupina
                    End If
            End Select
        Catch ex As Exception
            ' The error is reported here and -1 is returned; Finally still closes the command.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return -1
        Finally
            Database.Close(cmd)
        End Try
    End Function
    ''' <summary>
    ''' Metoda pro zakládání karet skupin
    ''' </summary>
    ''' <returns>ID založené skupiny</returns>
    Public Function AddGroupFastMode(ByVal Predict_CisloSkupiny As String, _
                                     ByVal Predict_CisloDodavatele As String, _
                                     ByVal Predict_CisloTecDoc As String, _
                                     ByVal Predict_IDDodavatel As Integer, _
                                     ByVal Predict_Nazev As String, _
                                     ByVal Predict_NC As Double, _
                                     ByVal Predict_CreateProduct As Boolean, _
                                     ByVal AllowOpen As Boolean, _
                                     ByVal Open As Boolean, _
                                     ByVal Predict_Group As String, _
                                     ByVal Predict_Subgroup As String, _
                                     ByVal Predict_Sortiment As String, _
                                     ByVal Predict_Brand As String, _
                                     ByVal PredictEndPrice As Double) As Integer Implements NETCore.Produkty.IxlezaInterface_Skupina.AddGroupFastMode
        ' A positive supplier ID whose partner is not flagged as a supplier triggers a yes/no
        ' prompt. Yes sets the flag before the dialog opens, and No stops with -1. IDs of zero or
        ' below skip this check.
        If Predict_IDDodavatel > 0 AndAlso Partner.JeDodavatel(Predict_IDDodavatel) = False Then
            If MsgboxTranslated("Zadaný partner není nastaven jako dodavatel zboží (partner: " & Partner.Nazev(Predict_IDDodavatel) & "). Přejete si tohoto partnera nastavit jako dodvatele zboží?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Partner.JeDodavatel(Predict_IDDodavatel) = True
            Else
                Return -1
            End If
        End If
        ' All predicted values go to the quick dialog as its initial content, and the created
        ' group ID is read back from it.
        Dim fr As New frmAddGroup_Fast(Predict_CisloSkupiny, Predict_CisloDodavatele, Predict_CisloTecDoc, Predict_IDDodavatel, Predict_Nazev, Predict_NC, Predict_CreateProduct, AllowOpen, Open, Predict_Group, Predict_Subgroup, Predict_Sortiment, Predict_Brand, PredictEndPrice)
        If fr.ShowDialog = DialogResult.OK Then
            ' When Open is left ticked, the new group card is shown modally whatever the
            ' main-window setting is. The ID is returned only after that card closes.
            If fr.chkOpen.Checked Then
                Dim K As New Karta_Skupiny(fr.CreatedGroupID, False)
                K.ShowDialog()
            End If
            Return fr.CreatedGroupID
        Else
            Return -1
        End If
    End Function
    ''' <summary>
    ''' Shorter form for callers without group, subgroup, assortment, brand or end price: these
    ''' become empty strings and 0.
    ''' </summary>
    Public Function AddGroupFastMode(ByVal Predict_CisloSkupiny As String, _
                                    ByVal Predict_CisloDodavatele As String, _
                                    ByVal Predict_CisloTecDoc As String, _
                                    ByVal Predict_IDDodavatel As Integer, _
                                    ByVal Predict_Nazev As String, _
                                    ByVal Predict_NC As Double, _
                                    ByVal Predict_CreateProduct As Boolean, _
                                    ByVal AllowOpen As Boolean, _
                                    ByVal Open As Boolean) As Integer Implements NETCore.Produkty.IxlezaInterface_Skupina.AddGroupFastMode
        Return AddGroupFastMode(Predict_CisloSkupiny, Predict_CisloDodavatele, Predict_CisloTecDoc, Predict_IDDodavatel, Predict_Nazev, Predict_NC, Predict_CreateProduct, AllowOpen, Open, "", "", "", "", 0)
    End Function
    Public Sub Open(ByVal ID As Integer) Implements NETCore.Produkty.IxlezaInterface_Skupina.Open
        ' The type stored for the ID decides which card opens; a type other than group or service
        ' opens nothing.
        Select Case Core.NETCore.Produkty.UI.Typ(ID)
            Case Core.NETCore.Produkty.Enums.TypKarty.Skupina
                ' A group record that is a sub-product opens as a product card instead of a group
                ' card.
                If Not Core.NETCore.Produkty.UI.IsSubProduct(ID) Then
                    Dim k As New Karta_Skupiny(ID, False)
                    If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(CurrentConnection.mdCurrent.User.ID) Then
                        MainForm.GetNew.AddForm(k)
                    Else
                        If Form.ActiveForm IsNot Nothing Then
                            If Form.ActiveForm.Modal Then
                                k.ShowDialog(Form.ActiveForm)
                            Else
                                k.Show(Form.ActiveForm)
                            End If
                        Else
                            k.ShowDialog()
                        End If
                    End If
                Else
                    Dim K As New Karta_Produktu(ID)

                    If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(CurrentConnection.mdCurrent.User.ID) Then
                        MainForm.GetNew.AddForm(K)
                    Else
                        If Form.ActiveForm IsNot Nothing Then
                            If Form.ActiveForm.Modal Then
                                K.ShowDialog(Form.ActiveForm)
                            Else
                                K.Show(Form.ActiveForm)
                            End If
                        Else
                            K.ShowDialog()
                        End If
                    End If
                End If
            Case Core.NETCore.Produkty.Enums.TypKarty.Sluzba
                ' Service cards use the same hosting rule as the other branches: the main window
                ' by setting, else placement relative to the active form.
                Dim K As New Karta_Sluzba(ID, False)
                If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(CurrentConnection.mdCurrent.User.ID) Then
                    MainForm.GetNew.AddForm(K)
                Else
                    If Form.ActiveForm IsNot Nothing Then
                        If Form.ActiveForm.Modal Then
                            K.ShowDialog(Form.ActiveForm)
                        Else
                            K.Show(Form.ActiveForm)
                        End If
                    Else
                        K.ShowDialog()
                    End If
                End If
        End Select
    End Sub
    Public Function GetReplacement(ByVal IDSkupina As Integer, _
                                           ByVal IDPartner As Integer, _
                                           ByVal IDPrijemce As Integer) As Integer Implements NETCore.Produkty.IxlezaInterface_Skupina.GetReplacement
        ' On OK returns the product chosen in the replacement control, else -1.
        Dim F As New frmGetNahrady(IDSkupina, IDPartner, IDPrijemce)
        If F.ShowDialog = DialogResult.OK Then
            Return F.CtlReplacing1.IDProdukt
        Else
            Return -1
        End If
    End Function
End Class
