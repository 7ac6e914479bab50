' Edits one existing bank-statement entry in BANKA_Vypisy_Polozky, identified by the ID given to
' the constructor. Nacist fills the controls from that row, and FrmPlatba_OnSaveForm writes them
' back with an UPDATE and then calls Nacist again. Rows are never inserted here, so the row must
' already exist; in add mode the base form's cancel event deletes it. AddNewMode decides whether
' the currency comes from the row or from the chosen account and whether the date is reset to now,
' and it is cleared only after a save succeeds.
Imports System.Data.SqlClient
Imports Core.CoreOld
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.Payments.Enums
Imports Core.DateTime.mdDateTime


Public Class FrmPlatba
    Inherits Ixleza.Controls.NForm

    ''' <summary>
    ''' ID of the row being edited; it is -1 only until the constructor sets it.
    ''' </summary>
    Private iID As Integer = -1
    Private AddNewMode As Boolean = False
    Private Loaded As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()
        InitializeComponent()
        iID = ID
        Me.AddNewMode = AddNewMode
        Me.OpenMode = IIf(AddNewMode, Ixleza.Controls.Enums.OpenModeList.AddNew, Ixleza.Controls.Enums.OpenModeList.EDIT)
        Nacist()
        ' Loaded is set after Nacist, so CboUcet_ValueChanged ignores the account text filled in
        ' during loading.
        Loaded = True
    End Sub

#Region " -=[ Načítání ]=- "
    Private Sub Nacist()
        Dim Sql As New SqlCommand()
        Dim rs As SqlDataReader = Nothing

        Sql.Connection = NETCore.Database.Connection

        Try
            NETCore.BankovniUcty.InterniUcty.GetList_InterniUcty(Me.CboUcet)

            ' The query returns at most the row with this ID; if none exists, rs.Read is False and
            ' the entry controls keep their designer values.
            Sql.CommandText = "SELECT * from BANKA_Vypisy_Polozky where " & _
            "ID=" & iID
            rs = Sql.ExecuteReader()
            If rs.Read() Then
                Me.CboUcet.Text = Trim(rs.Item("CisloUctu") & "")
                Me.DTDatum.Value = rs.Item("Datum_Splatnost")
                Me.TxtRefCislo.Text = Trim(rs.Item("RefCisloiBanky") & "")
                Me.TxtVarSym.Text = Trim(rs.Item("VarSymbol") & "")
                Me.TxtSpecSym.Text = Trim(rs.Item("SpecSymbol") & "")
                Me.TxtKonstSym.Text = Trim(rs.Item("KonstSymbol") & "")
                Me.TxtNazevPlatce.Text = Trim(rs.Item("NazevPlatce") & "")
                ' The counter-account is built as prefix, base number and "/bank code"; with an
                ' empty prefix, base 123456789 and code 0100, Trim drops the leading space, giving
                ' "123456789/0100".
                Me.TxtProtiucet.Text = Trim(rs.Item("PredCisloUctuProtistrany") & " " & _
                                            rs.Item("ZaklCisloUctuProtistrany") & "/" & _
                                            rs.Item("KodBankyProtistrany"))
                ' A null Castka becomes an empty string through the & "" concatenation before
                ' cSysnum converts it, and the result is shown with three decimal places.
                Me.nm_Castka.Text = Format(cSysnum(rs.Item("Castka") & ""), "# ### ##0.000")

                ' Pokud nejde o novy zaznam tak nacist puvodni menu.
                If (Not AddNewMode) Then
                    NETCore.Ciselniky.Ciselnik.FillList(Core.NETCore.Ciselniky.Enums.CiselnicekList.TypyMeny, _
                                                CboMena, CISELNIKY_COLUMN.TYP_MENY_Vystup, Val(rs.Item("ID_Mena") & ""))
                Else
                    'Nacist korunu jako defaultni menu
                    NETCore.Ciselniky.Ciselnik.FillList(Core.NETCore.Ciselniky.Enums.CiselnicekList.TypyMeny, _
                                                CboMena, CISELNIKY_COLUMN.TYP_MENY_Vystup, NETCore.WorldRegions.Currency.Currency.ID)
                End If

                Me.TxtPopis.Text = Trim(rs.Item("PopisZarazeni") & "")

                ' In add mode the stored date is replaced by the current date and time, so a new
                ' entry starts dated now.
                If AddNewMode Then
                    Me.DTDatum.Value = Now
                End If

                ' The payment-allocation control gets the row ID, the FirmaBP document type and
                ' the row's stored currency in both modes.
                Synaptic_Doklady_Uhrady1.Nacist(iID, PaymentDocTypes.FirmaBP, Val(rs.Item("ID_Mena") & ""))

            End If
            rs.Close()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and on error, so the reader and command are released either way.
            NETCore.Database.Close(rs, Sql)
        End Try

    End Sub

    Private Sub nm_Castka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Castka.ValueChanged
        Try
            ' An amount of -250 gives the expense title, while 0 and positive amounts give the
            ' income title; a parsing error is swallowed and the previous title stays.
            If cSysnum(nm_Castka.Text) < 0 Then
                Me.Text = "Bankovní doklad (výdaj)"
            Else
                Me.Text = "Bankovní doklad (příjem)"
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region
#Region " -=[ Kontroly ]=-"
    ''' <summary>
    ''' Checks run in order and stop at the first failure, which is reported and focused. A
    ''' two-character account like "12" fails and "123" passes. A zero amount is rejected, but a
    ''' negative one is allowed because expenses are negative.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Not IsDateTime(DTDatum.Value) Then
            Ixleza.Controls.UI.MsgboxTranslated("Datum transakce je povinné.", MsgBoxStyle.Exclamation)
            DTDatum.Focus()
            Return False
        End If
        If cSysnum(nm_Castka.Text) = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Částka je povinná.", MsgBoxStyle.Exclamation)
            nm_Castka.Focus()
            nm_Castka.SelectAll()
            Return False
        End If
        If CboUcet.Text.Length < 3 Then
            Ixleza.Controls.UI.MsgboxTranslated("Číslo účtu je povinné.", MsgBoxStyle.Exclamation)
            CboUcet.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub CboUcet_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboUcet.ValueChanged
        Try
            ' The visible text is replaced by the selected item's DataValue, which is the account
            ' number used by the save and by IDMena.
            CboUcet.Text = CboUcet.SelectedItem.DataValue()

            ' Only a change after loading, on a new entry, switches the currency to the account's
            ' own; stored entries keep their currency.
            If Loaded And AddNewMode Then
                ' Pri nasteveni cisla uctu nastalo zmeny menu dokladu. Nacist opet menu dokladu a menit menu polozek dokladu.
                NETCore.Ciselniky.Ciselnik.FillList(Core.NETCore.Ciselniky.Enums.CiselnicekList.TypyMeny, _
                                            CboMena, CISELNIKY_COLUMN.TYP_MENY_Vystup, NETCore.BankovniUcty.InterniUcty.IDMena(CboUcet.Text))
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Setting Cancel stops the payment from being added. A payment needs a saved entry, so the
    ''' form is validated and saved first in both modes.
    ''' </summary>
    Private Sub Synaptic_Doklady_Uhrady1_OnAdd(ByRef Cancel As Boolean) Handles Synaptic_Doklady_Uhrady1.OnAdd
        ' Pokud jde o novy  zaznam a pri pokusu zaradit platbu nového zaznamu k dokladu.

        If AddNewMode Then
            ' Pro novy zaznam nabidnout ulozeni platby a pokud se nepotvrdi, uz neprovadet dalsi akce.
            If Ixleza.Controls.UI.MsgboxTranslated("Bankovní doklad není uložen. Uložit doklad nyní?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If (ValidateForm()) Then
                    FrmPlatba_OnSaveForm()
                    ' FrmPlatba_OnSaveForm clears AddNewMode only after the UPDATE runs. If the
                    ' UPDATE threw, its handler caught the exception and the flag is still True.
                    If AddNewMode Then
                        ' The save did not complete, so the entry is still unsaved.
                        Cancel = True
                    Else
                        AddNewMode = False
                        ' Keeps the base form's mode in line with the now-saved entry.
                        OpenMode = Ixleza.Controls.Enums.OpenModeList.EDIT
                    End If
                Else
                    Cancel = True
                End If
            Else
                Cancel = True
            End If
        Else
            If ValidateForm() Then
                FrmPlatba_OnSaveForm()
            Else
                Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The form only ever updates an existing row, so a new entry already exists in the table and
    ''' is deleted here when its creation is cancelled.
    ''' </summary>
    Private Sub FrmPlatba_OnDeleteNewCanceled() Handles MyBase.OnDeleteNewCanceled
        ' Nechat smazat nove pridanou platbu.
        NETCore.Banka.BankovniDoklad.Delete(iID)
    End Sub

#End Region
#Region " -=[ Save ]=- "
    Private Sub FrmPlatba_OnSaveForm() Handles MyBase.OnSaveForm
        Dim Sql As New SqlClient.SqlCommand()
        Sql.Connection = NETCore.Database.Connection
        Try
            ' Text fields pass through CorrectSQLString, while the three symbols use Val, so
            ' "123abc" is stored as 123 and empty text as 0. ID_Mena comes from the selected
            ' currency item, so an empty currency selection raises an error that is caught below,
            ' and nothing is saved.
            Sql.CommandText = "UPDATE BANKA_Vypisy_Polozky SET " & _
            "CisloUctu='" & NETCore.Database.CorrectSQLString(CboUcet.Text) & "', " & _
            "Datum_Splatnost=" & cSQLDat(DTDatum.Value) & ", " & _
            "RefCisloiBanky='" & NETCore.Database.CorrectSQLString(TxtRefCislo.Text) & "',  " & _
            "VarSymbol=" & cSQLnum(Val(TxtVarSym.Text)) & ", " & _
            "SpecSymbol=" & cSQLnum(Val(TxtSpecSym.Text)) & ", " & _
            "KonstSymbol=" & cSQLnum(Val(TxtKonstSym.Text)) & ", " & _
            "NazevPlatce='" & NETCore.Database.CorrectSQLString(Trim(TxtNazevPlatce.Text)) & "', " & _
            "Castka=" & cSQLnum(cSysnum(nm_Castka.Text)) & ", " & _
            "ID_Mena=" & Me.CboMena.SelectedItem.DataValue & ", " & _
            "PopisZarazeni='" & NETCore.Database.CorrectSQLString(TxtPopis.Text) & "' " & _
            "WHERE ID = " & Val(iID)

            Sql.ExecuteNonQuery()
            ' The row is stored now, so the reload keeps its saved currency and date.
            AddNewMode = False
            ' Reloading refreshes every control and the payment-allocation list from the stored
            ' row.
            Nacist()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(Sql)
        End Try
    End Sub

    ''' <summary>
    ''' This handler only ever sets Valid to False; a passing check leaves the value set by the base
    ''' form.
    ''' </summary>
    Private Sub FrmPlatba_OnValidateForm(ByRef Valid As Boolean) Handles MyBase.OnValidateForm
        If Not ValidateForm() Then Valid = False
    End Sub

#End Region
End Class
