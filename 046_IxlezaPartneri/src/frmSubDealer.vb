' Shows and edits one subdealer contact row of SYSTEM_Kontakty that belongs to a parent partner.
' The constructor stores the row ID and the partner ID, sets add or edit mode, and calls Nacist,
' which fills the lookup combos and copies the row's columns into the editors. Saving goes through
' the NForm base: OnValidateForm must leave Valid True before OnSaveForm writes every editor back
' with one UPDATE keyed by ID. Lookup buttons on city, postal code and state fill related fields
' from code lists, and canceling a new record deletes it.
Imports Core.NETCore
Imports Ixleza.Controls
Imports Core
Imports Core.CoreOld
Imports Ixleza.Controls.Enums
Imports Infragistics.Win.UltraWinEditors
Imports System.Data.SqlClient

Public Class frmSubDealer
    Inherits NForm

    Dim Loaded As Boolean = False

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Identifikace partnera, kterého se karta týká
    ''' </summary>
    ''' <remarks></remarks>
    Dim iIDPartner As Integer = -1

    Public Sub New(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        ' *funguje v pripade ze se ID mění podle otevření formu, tato byste měla proměnou několikrát předefinovat
        Me.ID = ID
        ' Both IDs must be set before Nacist below, because every query and lookup it makes reads
        ' ID or iIDPartner.
        iIDPartner = IDPartner
        OpenMode = IIf(AddNewMode, OpenModeList.acAdd, OpenModeList.acEdit)
        ICaptionEditForm1.Description = Core.NETCore.Partneri.Partner.Nazev(iIDPartner)
        Nacist()

        Loaded = True

    End Sub

#End Region

#Region " Fce "
    ''' <summary>
    ''' Adds to cbox each contact-list entry of type 424 whose KontaktID equals this form's ID. The
    ''' list row ID becomes the item value and ObsahKontaktu the display text. Items are appended,
    ''' so a second call adds them again.
    ''' </summary>
    Public Sub FillCombo(ByVal cbox As UltraComboEditor)
        Dim command As New SqlCommand( _
            "SELECT " & _
            "ID,ObsahKontaktu " & _
            "FROM SYSTEM_Kontakty_SeznamKontaktu " & _
            "WHERE TypKontaktuID = 424 and KontaktID=" & ID, Database.Connection)

        Dim reader As SqlDataReader = command.ExecuteReader()

        While reader.Read
            cbox.Items.Add(reader("ID"), CStr(reader("ObsahKontaktu")))
        End While

        Database.Close(reader, command)
    End Sub

    ''' <summary>
    ''' Loads the form from the SYSTEM_Kontakty row whose ID is this form's ID. If no such row
    ''' exists, the editors keep their defaults. Any exception is passed to the shared error handler
    ''' rather than reaching the constructor.
    ''' </summary>
    Private Sub Nacist()
        Try

            ' The order groups are filled before the row is read, so that the group text assigned
            ' near the end can match a listed item.
            Core.NETCore.Partneri.UI.GetList_SkupinyObjednavek(cboSkupinaObjednavek)

            'telefony
            AX_Kontakty_Telefony1.Nacist(ID, AX_Kontakty_Telefony.cnt_TypKarty.cnt_KartaFirmy)


            Dim command As New SqlCommand("SELECT * from SYSTEM_Kontakty where ID=" & ID, Database.Connection)
            Dim reader As SqlDataReader = command.ExecuteReader

            ' Appending "" turns DBNull into an empty string, and Val turns that into 0. For
            ' example, a NULL Stat gives Tag 0, which validation later rejects as less than 1.
            If reader.Read Then
                ' doprava
                Core.NETCore.Dopravy.Doprava.ListOfDopravniSluzby(cboDoprava, Val(reader("Doprava_Ostatni_Val") & ""), True, False, True, Core.NETCore.Partneri.Partner.PaymentType(iIDPartner), " ", False)

                TxtNazevFirmy.Text = Trim(reader("NazevFirmy") & "")
                TxtUlice.Text = reader("Ulice") & ""
                txtMesto.Text = Trim(reader("Mesto") & "")
                TxtPsc.Text = Trim(reader("PSC") & "")
                TxtKraj.Text = Trim(reader("Kraj") & "")
                TxtIco.Text = reader("ICO") & ""
                TxtDic_1.Text = Trim(reader("DIC") & "")

                ' Tag keeps the state's numeric ID for validation and saving, while Text shows
                ' only the label from the code list.
                TxtStat.Tag = Val(reader("Stat") & "")
                TxtStat.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Val(reader("Stat") & ""), 1)

                TxtPoznamky1.Text = Trim(reader("Poznamka_1") & "")

                TxtEshop_Jmeno.Text = reader("EshopZak_Login") & ""
                TxtEshopHeslo.Text = reader("EshopZak_Heslo") & ""

                Core.NETCore.Strediska.UI.FillListOfStrediska(cboStredisko, Val(reader("Eshop_IDStredisko") & ""))

                Core.NETCore.Warehouse.UI.SeznamSkladu(cboSklad, New Core.NETCore.Warehouse.UI.WarehouseListOptions With {.SelectID = Val(reader("Eshop_IDSklad") & ""), .NullValue = True, .NullText = TSaver.LoadObject(Me, "SeznamSkladu", "-není-"), .JenHlavni = True})

                Core.NETCore.Partneri.UI.FillListOfProvozovny(cboDodaciAdresaPartnera, iIDPartner, Val(reader("ID_MaterskaDodAdresa") & ""))

                cboSkupinaObjednavek.Text = Trim(reader("Objednavky_Skupina") & "")
            End If
            ' The reader and command are closed whether or not a row was found, and before
            ' SetTlacitka runs.
            Database.Close(reader, command)

            SetTlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub SetTlacitka()

    End Sub

#End Region

#Region " Události "

    Private Sub chkFaktury_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkNaklListy_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub TxtNazevFirmy_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNazevFirmy.ValueChanged
        SetTlacitka()
    End Sub

    Private Sub TxtMesto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        SetTlacitka()
    End Sub

    Private Sub txtMesto_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMesto.EditorButtonClick
        ' Opens code list 3, searched by the typed city. A result with cn_ID -1 leaves every field
        ' untouched. Otherwise the postal code, the city (as "Value_2 - Value_3") and the region
        ' are all replaced together.
        If e.Button.Key = "Get" Then
            Dim Odpoved As CoreOld.structure_CntrResponse
            Odpoved = Core.Ciselniky.Ciselnik.GetCiselnik(3, 1, Me, txtMesto.Text)
            If Odpoved.cn_ID <> -1 Then
                TxtPsc.Text = Odpoved.cn_Value_1
                txtMesto.Text = Odpoved.cn_Value_2 & " - " & Odpoved.cn_Value_3
                TxtKraj.Text = Odpoved.cn_Value_5
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same lookup as the city button, but searches by the typed postal code.
    ''' </summary>
    Private Sub TxtPsc_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtPsc.EditorButtonClick
        If e.Button.Key = "Get" Then
            Dim Odpoved As CoreOld.structure_CntrResponse
            Odpoved = Core.Ciselniky.Ciselnik.GetCiselnik(3, 1, Me, TxtPsc.Text)
            If Odpoved.cn_ID <> -1 Then
                TxtPsc.Text = Odpoved.cn_Value_1
                txtMesto.Text = Odpoved.cn_Value_2 & " - " & Odpoved.cn_Value_3
                TxtKraj.Text = Odpoved.cn_Value_5
            End If
        End If
    End Sub

    Private Sub TxtStat_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtStat.EditorButtonClick
        If e.Button.Key = "Get" Then
            Dim Odpoved As CoreOld.structure_CntrResponse
            ' Passes the state ID currently held in Tag to code list 5. When a state is picked,
            ' both Tag and Text are replaced.
            Odpoved = Core.Ciselniky.Ciselnik.GetCiselnik(5, Val(TxtStat.Tag & ""), Nothing, "")
            If Odpoved.cn_ID <> -1 Then
                TxtStat.Tag = Odpoved.cn_ID
                TxtStat.Text = Odpoved.cn_Value_1
            End If
        End If
    End Sub

    Private Sub TxtEshop_Jmeno_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtEshop_Jmeno.EditorButtonClick
        ' Replaces the login name with a string from the shared password generator, called with 8.
        If e.Button.Key = "get" Then
            ' jméno
            TxtEshop_Jmeno.Text = Core.Utils.UtilsString.GeneratePassword(8)
        End If
    End Sub

    ''' <summary>
    ''' When adding a new record is canceled, the record with this ID is removed through the partner
    ''' API.
    ''' </summary>
    Private Sub frmDealer_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Core.NETCore.Partneri.Partner.Delete(ID, True)
    End Sub
    ''' <summary>
    ''' Saving proceeds only when a state has been picked, meaning Tag holds an ID of 1 or more.
    ''' Otherwise a warning is shown and Valid is set False.
    ''' </summary>
    Private Sub frmDealer_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        'kontrola státu
        If Val(TxtStat.Tag & "") < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Chyba - 0931!", MsgBoxStyle.Exclamation, "Vyberte stát.")
            Valid = False
            Exit Sub
        End If
        Valid = True

    End Sub
    ''' <summary>
    ''' Writes all editors back to the row with a single UPDATE keyed by ID, and links the row to
    ''' the parent partner through ID_Materska. Each combo read below needs a selected item. Without
    ''' one, the property access throws, the error goes to HandleErr, and nothing is written.
    ''' </summary>
    Private Sub frmDealer_OnSaveForm() Handles Me.OnSaveForm

        Dim command As New IxlezaSQLCommand
        Try
            ' Doprava_Ostatni is derived from the chosen transport value: value 7 stores flag 1,
            ' and value 0 stores flag 0. Text values pass through CorrectSQLString with a length
            ' for each column, such as 250 for the company name. Eshop_IDProvozovna is always
            ' written as 1.
            command.CommandText = _
                "UPDATE		SYSTEM_Kontakty SET		" & _
                "ID_Materska=" & iIDPartner & ", " & _
                "			NazevFirmy='" & Database.CorrectSQLString(TxtNazevFirmy.Text, 250) & "', " & _
                "			Ulice='" & Database.CorrectSQLString(TxtUlice.Text, 100) & "', " & _
                "			Mesto='" & Database.CorrectSQLString(txtMesto.Text, 80) & "', " & _
                "			PSC='" & Database.CorrectSQLString(TxtPsc.Text, 15) & "', " & _
                "			Kraj='" & Database.CorrectSQLString(TxtKraj.Text, 30) & "', " & _
                "			Stat=" & Val(TxtStat.Tag & "") & ", " & _
                "			Doprava_Ostatni=" & IIf(cboDoprava.SelectedItem.DataValue > 0, 1, 0) & ", " & _
                "			Doprava_Ostatni_Val=" & cboDoprava.SelectedItem.DataValue & ", " & _
                "			Objednavky_Skupina='" & Database.CorrectSQLString(cboSkupinaObjednavek.Text, 10) & "', " & _
                "			Poznamka_1='" & Database.CorrectSQLString(TxtPoznamky1.Text, 500) & "', " & _
                "			EshopZak_Login='" & Database.CorrectSQLString(Trim(TxtEshop_Jmeno.Text), 20) & "', " & _
                "			EshopZak_Heslo='" & Database.CorrectSQLString(Trim(TxtEshopHeslo.Text), 25) & "', " & _
                "			Eshop_IDStredisko=" & cboStredisko.SelectedItem.DataValue & ", " & _
                "			Eshop_IDSklad=" & cboSklad.SelectedItem.DataValue & ", " & _
                "			Eshop_IDProvozovna=" & 1 & ", " & _
                "			ID_MaterskaDodAdresa=" & cboDodaciAdresaPartnera.SelectedItem.DataValue & ", " & _
                "			ICO='" & Database.CorrectSQLString(TxtIco.Text, 20) & "', " & _
                "			DIC='" & Database.CorrectSQLString(TxtDic_1.Text, 20) & "' " & _
                "where		ID = " & ID

            command.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The command is closed whether the update succeeded or failed.
            Database.Close(command)
        End Try
    End Sub

#End Region

End Class
