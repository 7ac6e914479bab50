' Edits one payment-order item, a single row of BANKA_Prikazy_Polozky picked by iID inside the
' parent order iIDPrikaz. The constructor loads the row into the fields through Nacist and only
' then sets Loaded, which gates the two handlers that copy name and account details from
' AX_Zakaznik1. Handlers on the form's own events check the required fields, write every field
' back in one UPDATE, or delete the row when a new item is cancelled. On save the source account
' and currency come from the parent order's bank account, not from the form.
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore.Banka
Imports Core.NETCore.Partneri
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Core.Setting
Imports Core.Utils
Imports Ixleza.Controls

Public Class AddPrikazPolozka

    ''' <summary>
    ''' Key of the edited row, used in every WHERE clause; stays -1 only until the constructor
    ''' assigns it.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Parent order key; at save it selects the source bank account and is written to ID_Prikaz.
    ''' </summary>
    Private iIDPrikaz As Integer = -1

    Public Sub New(ByVal ID As Integer, ByVal IDPrikaz As Integer, Mode As Ixleza.Controls.Enums.OpenModeList)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID
        iIDPrikaz = IDPrikaz
        OpenMode = Mode

        ' Nacist runs while Loaded is still False, so an eZmenaBankUctu raised as it sets
        ' AX_Zakaznik1.IDKontakt does nothing and asks nothing.
        Nacist()
        Loaded = True
    End Sub

    Private Sub Nacist()
        Dim cmdADO As New SqlClient.SqlCommand
        Dim rst As SqlDataReader = Nothing
        cmdADO.Connection = NETCore.Database.Connection

        Try
            '--------------Příkaz----------------
            'Naplní editační polička

            cmdADO.CommandText = "SELECT * from BANKA_Prikazy_Polozky where ID=" & iID
            rst = cmdADO.ExecuteReader

            ' With no matching row, Read returns False and every field keeps its designer default.
            If rst.Read Then
                ' Appending "" turns DBNull into an empty string, and the dash is added only for a
                ' non-empty prefix: prefix 19, number 123, bank 0800 gives "19-123/0800"; an empty
                ' prefix gives "123/0800".
                If Trim(rst.Item("Zdroj_Ucet_Predcisli") & "") <> "" Then
                    LblUcet_Zdroj.Text = Trim(rst.Item("Zdroj_Ucet_Predcisli") & "-" & rst.Item("Zdroj_Ucet_Cislo") & "/" & rst.Item("Zdroj_Ucet_KodBanky"))
                Else
                    LblUcet_Zdroj.Text = Trim(rst.Item("Zdroj_Ucet_Cislo") & "/" & rst.Item("Zdroj_Ucet_KodBanky"))
                End If

                TxtUcetPredcisli.Text = Trim(rst.Item("Cil_Ucet_Predcisli") & "")
                TxtUcetCislo.Text = Trim(rst.Item("Cil_Ucet_Cislo") & "")
                TxtKodBanky.Text = Trim(rst.Item("Cil_Ucet_KodBanky") & "")

                nm_Castka.Value = cSysnum(rst.Item("Castka") & "")

                TxtVariabil.Text = Trim(rst.Item("VariabilniSymbol") & "")
                TxtKonstantni.Text = Trim(rst.Item("KonstantniSymbol") & "")
                TxtSpecificky.Text = Trim(rst.Item("SpecifickySymbol") & "")

                ' Message and note are trimmed and then cut to their first 34 characters.
                TxtZprava.Text = Mid(Trim(rst.Item("ZpravaPrijemci") & ""), 1, 34)
                TxtPoznamka.Text = Mid(Trim(rst.Item("Poznamka") & ""), 1, 34)

                lblMena.Text = Trim(rst.Item("Mena") & "")


                ' A null ID_Kontakt becomes "" and Val gives 0.
                AX_Zakaznik1.IDKontakt = Val(rst.Item("ID_Kontakt") & "")

            End If
            rst.Close()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(rst, cmdADO)
        End Try

    End Sub

    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Runs when the account chosen in AX_Zakaznik1 changes, after the user agrees. Unlike
    ''' btnCopyInfo it does not test the looked-up account for Nothing, and it copies the account
    ''' number unchanged.
    ''' </summary>
    Private Sub AX_Zakaznik1_eZmenaBankUctu(ByVal IDBankUcet As Integer, ByVal BankUcet As String) Handles AX_Zakaznik1.eZmenaBankUctu
        Try
            If Loaded Then
                If Ixleza.Controls.UI.MsgboxTranslated("Přejete si doplnit informace o zákazníkovi?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                    Return
                End If

                TxtZprava.Text = UtilsString.Normalize(AX_Zakaznik1.TxtNazev.Text, True)

                Dim BankU As Partner.BankovniUcetPartnera = Partner.BankovniUcetInfo(IDBankUcet)
                TxtUcetPredcisli.Text = BankU.Ucet_Predcisli
                TxtUcetCislo.Text = BankU.Ucet_Cislo
                TxtKodBanky.Text = BankU.KodBanky
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Same prompt and name copy as eZmenaBankUctu, but the account comes from the combo's selected
    ''' item. It is applied only when the lookup returns something, and the number goes through
    ''' ExtractNumbers first.
    ''' </summary>
    Private Sub btnCopyInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyInfo.Click
        Try
            If Loaded Then
                If Ixleza.Controls.UI.MsgboxTranslated("Přejete si doplnit informace o zákazníkovi?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                    Return
                End If

                TxtZprava.Text = UtilsString.Normalize(AX_Zakaznik1.TxtNazev.Text, True)

                Dim BankU As Partner.BankovniUcetPartnera = Partner.BankovniUcetInfo(AX_Zakaznik1.CboUcty.SelectedItem.DataValue)
                If BankU IsNot Nothing Then
                    TxtUcetPredcisli.Text = BankU.Ucet_Predcisli
                    TxtUcetCislo.Text = UtilsString.ExtractNumbers(BankU.Ucet_Cislo, False)
                    TxtKodBanky.Text = BankU.KodBanky
                End If

            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Deleting by iID means the row for a new item is already in the table when the form opens,
    ''' and cancelling removes it again.
    ''' </summary>
    Private Sub AddPrikazPolozka_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim cmdADO As New SqlCommand
        cmdADO.Connection = NETCore.Database.Connection
        Try
            cmdADO.CommandText = "DELETE BANKA_Prikazy_Polozky where ID=" & iID
            cmdADO.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmdADO)
        End Try
    End Sub

    Private Sub AddPrikazPolozka_OnSaveForm() Handles Me.OnSaveForm
        Dim cmdADO As New SqlCommand
        cmdADO.Connection = NETCore.Database.Connection
        Try
            ' Source account, bank code and currency are re-read from the parent order's account
            ' on every save. The read-only LblUcet_Zdroj is not used.
            Dim IDBankUcet As Integer = BankovniPrikaz.IDUcet(iIDPrikaz)
            Dim BankUcet As Structures.BankUcet = SettingForBankaPokladnaUhrady.DetailBankovnihoUctu(IDBankUcet)
            ' Text values pass through CorrectSQLString and the amount through cSQLnum.
            ' ID_TypLokace is always set to -1, and ID_Kontakt is taken from the control as it
            ' stands.
            cmdADO.CommandText = "UPDATE		BANKA_Prikazy_Polozky SET				Cil_Ucet_Predcisli='" & CorrectSQLString(TxtUcetPredcisli.Text) & "', 						Cil_Ucet_Cislo='" & CorrectSQLString(TxtUcetCislo.Text) & "', 						Cil_Ucet_KodBanky='" & CorrectSQLString(TxtKodBanky.Text) & "', 						Castka=" & cSQLnum(nm_Castka.Value) & ", 						VariabilniSymbol='" & CorrectSQLString(TxtVariabil.Text) & "', 						KonstantniSymbol='" & CorrectSQLString(TxtKonstantni.Text) & "', 						SpecifickySymbol='" & CorrectSQLString(TxtSpecificky.Text) & "', 						ZpravaPrijemci='" & CorrectSQLString(TxtZprava.Text) & "', 						Poznamka='" & CorrectSQLString(TxtPoznamka.Text) & "', 						ID_Kontakt=" & AX_Zakaznik1.IDKontakt & ", 												ID_Prikaz=" & iIDPrikaz & ", 						ID_TypLokace = -1, 						Zdroj_Ucet_Predcisli='" & CorrectSQLString(BankUcet.Ucet_Predcisli) & "', 						Zdroj_Ucet_Cislo='" & CorrectSQLString(BankUcet.Ucet_Cislo) & "', 						Zdroj_Ucet_KodBanky='" & CorrectSQLString(BankUcet.KodBanky) & "', 						ID_Mena=" & BankUcet.IDMena & ", 						Mena='" & CorrectSQLString(BankUcet.Mena) & "' WHERE			ID=" & iID
            cmdADO.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmdADO)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order. The first failure shows its message, focuses the field, sets Valid to
    ''' False and stops; Valid is left untouched when every check passes. Val reads leading digits,
    ''' so "0012" gives 12 and passes, "12abc" passes, and "abc" or "" gives 0 and fails.
    ''' </summary>
    Private Sub AddPrikazPolozka_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        'kontrola čísla účtu
        If Val(TxtUcetCislo.Text) = 0 Then

            Ixleza.Controls.UI.MsgboxTranslated("Číslo účtu protistrany musí být uvedeno.", MsgBoxStyle.Information, Nothing, "")
            TxtUcetCislo.Focus()
            Valid = False
            Exit Sub
        End If

        'kontrola kód banky
        If Val(TxtKodBanky.Text) = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Kód banky protistrany musí být uveden.", MsgBoxStyle.Information, Nothing, "")
            TxtKodBanky.Focus()
            Valid = False
            Exit Sub
        End If

        'kontrola variabilního symbolu
        If Val(TxtVariabil.Text) = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Variabilní symbol musí být vyplněn.", MsgBoxStyle.Information, Nothing, "")
            TxtVariabil.Focus()
            Valid = False
            Exit Sub
        End If

        'kontrola částky
        If Val(nm_Castka.Value) = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Částka musí být uvedena.", MsgBoxStyle.Information, Nothing, "")
            nm_Castka.Focus()
            Valid = False
            Exit Sub
        End If

    End Sub

End Class
