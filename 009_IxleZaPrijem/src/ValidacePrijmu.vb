' Validates whether the items of one document can be received into the warehouse, and shows the
' outcome as a dialog. The constructor stores the document ID and display mode, fills the
' price-update combo, runs Nacist and then syncs the combo with its checkbox. Nacist reads the
' item rows, lists every problem in LstInfo, and compares the two counts returned by
' GetPocetPolozekDokladu and GetPocetPolozekPrejimky. OK is enabled only when no problem was
' listed, and the caller reads the DialogResult set by the OK and Cancel buttons.
Imports Core
Imports Core.Validator
Imports Core.Validator.Controls

Imports System.Data.SqlClient

Imports CrystalDecisions.CrystalReports.Engine

Imports Core.NETCore.UI


Public Class ValidacePrijmu
    ''' <summary>
    ''' The default display mode is always overwritten by the constructor argument before any query
    ''' runs.
    ''' </summary>
    Private iTypZobrazeni As NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek = NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.KeDnesnimuPrijmu
    Private iIDDoklad As Integer = -1


    Public Sub New(ByVal IDDoklad As Integer, ByVal TypZobrazeni As NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDDoklad = IDDoklad
        iTypZobrazeni = TypZobrazeni

        ' Each entry pairs a price-update condition with a translated caption, so the order here
        ' fixes the index, and index 0 (all prices) becomes the default below.
        cboUdatePrice.Items.Add(Core.Shared.NETCore.Ceny.Enums.UpdatePriceCondition.VsechnyCeny, Ixleza.Controls.TSaver.TranslateObject("Všechny ceny v dokladu"))
        cboUdatePrice.Items.Add(Core.Shared.NETCore.Ceny.Enums.UpdatePriceCondition.JenPokudNCjeNula, Ixleza.Controls.TSaver.TranslateObject("Jen pokud je v kartě NC=0"))
        cboUdatePrice.Items.Add(Core.Shared.NETCore.Ceny.Enums.UpdatePriceCondition.JenNovaJeVetsi, Ixleza.Controls.TSaver.TranslateObject("Jen pokud je nová cena vyšší"))
        cboUdatePrice.Items.Add(Core.Shared.NETCore.Ceny.Enums.UpdatePriceCondition.JenNovaJeMensi, Ixleza.Controls.TSaver.TranslateObject("Jen pokud je nová cena nižší"))
        cboUdatePrice.SelectedIndex = 0

        ' Nacist must run after the fields are set, because every query reads iIDDoklad and
        ' iTypZobrazeni.
        Call Nacist()

        SetButtonLayout()
    End Sub

    Private Sub Nacist()
        ' DoEvents on both sides of the cursor change lets the wait cursor appear before the
        ' blocking database work starts.
        Application.DoEvents()
        Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()


        Dim scmd As New SqlClient.SqlCommand
        scmd.Connection = Core.NETCore.Database.Connection

        Dim rsLoad As SqlClient.SqlDataReader = Nothing
        Try
            LstInfo.Items.Clear()

            ' In one mode the ID is matched against ID_Doklad, in the other against ID_DodaciList,
            ' so the same number selects different rows.
            If iTypZobrazeni = NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.KeDnesnimuPrijmu Then
                scmd.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) where ID_Doklad=@IDDoklad"
            ElseIf iTypZobrazeni = NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.PrimoProDodaciList Then
                scmd.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) where ID_DodaciList=@IDDoklad"
            End If
            scmd.Parameters.AddWithValue("@IDDoklad", iIDDoklad)

            rsLoad = scmd.ExecuteReader
            While rsLoad.Read()
                ' Appending "" before Val turns a DBNull column into 0, so a null product link
                ' counts as missing. Only rows flagged for stock receipt (PrijmoutNaSklad = 1)
                ' produce warnings.
                If Val(rsLoad("ID_Produkt") & "") < 1 And Val(rsLoad("PrijmoutNaSklad") & "") = 1 Then
                    LstInfo.Items.Add("Položka " & rsLoad("Cizi_Kod") & " nemá vazbu na kartu v systému", 0)
                End If

                ' A stock row whose discounted unit price is zero adds a warning naming the
                ' product code and group name, both looked up from ID_Produkt.
                If Core.NETCore.Database.cSysnum(rsLoad("Cena_MJ_PoSleve") & "") = 0 And Val(rsLoad("PrijmoutNaSklad") & "") = 1 Then
                    LstInfo.Items.Add("Položka " & Core.NETCore.Produkty.Produkt.KodProduktu(CInt(Val(rsLoad("ID_Produkt") & ""))) & " - " & Core.NETCore.Produkty.Skupina.Nazev(CInt(Val(rsLoad("ID_Produkt") & ""))) & " nemá nastavenu nákupní cenu", 0)
                End If
            End While

            ' For example, 5 stock-flagged items against 3 receipt rows gives 5 > 3, so the
            ' warning is added. The receipt count always filters by ID_Doklad, whatever the mode.
            If GetPocetPolozekDokladu() > GetPocetPolozekPrejimky() Then
                LstInfo.Items.Add(Translator.LocalizedString(1173), 0) 'Doklad obsahuje položky neprijaté na sklad. Nebude vytvořen prázdný přijmový doklad!
            End If

            ' The secondary-warehouse warning appears only when the session warehouse is not the
            ' main one and the setting does not allow receipts to secondary warehouses.
            If Not Core.NETCore.Warehouse.Sklady.JeHlavni(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) AndAlso _
                    Not Core.Setting.SettingForProvozovnyStrediskaSklady.PovolitPrijemNaVedlejsiSklady Then
                LstInfo.Items.Add(Translator.LocalizedString(1174), 0) 'Přijímáte na vedlejší sklad, ujistěte se že chcete přijmout na vedlejší sklad!
            End If

            ' Any listed warning keeps OK disabled. Warnings are added with 0, and the single
            ' success message is added with 1.
            If LstInfo.Items.Count = 0 Then
                LstInfo.Items.Add(Translator.LocalizedString(1175), 1) 'Položky dokladu mohou být nyní přijaty na sklad

                BtnOK.Enabled = True
            Else
                BtnOK.Enabled = False
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs even after an exception, so the reader and command are released; rsLoad may
            ' still be Nothing if the query never executed.
            Core.NETCore.Database.Close(rsLoad, scmd)
        End Try

        Application.DoEvents()
        Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Counts the items flagged for stock receipt under the current mode, and returns 0 when no row
    ''' comes back or an error occurs.
    ''' </summary>
    Private Function GetPocetPolozekDokladu() As Integer
        Dim scmd As New SqlCommand
        scmd.Connection = Core.NETCore.Database.Connection

        Dim rsFind As SqlClient.SqlDataReader = Nothing

        Try
            If iTypZobrazeni = NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.KeDnesnimuPrijmu Then
                scmd.CommandText = "SELECT COUNT(ID) as cid from DOKLADY_Polozky with (nolock) where PrijmoutNaSklad=1 AND ID_Doklad=@IDDoklad"
            ElseIf iTypZobrazeni = NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.PrimoProDodaciList Then
                scmd.CommandText = "SELECT COUNT(ID) as cid from DOKLADY_Polozky with (nolock) where PrijmoutNaSklad=1 AND ID_DodaciList=@IDDoklad"
            End If
            scmd.Parameters.AddWithValue("@IDDoklad", iIDDoklad)
            rsFind = scmd.ExecuteReader()

            If rsFind.Read() Then
                GetPocetPolozekDokladu = Val(rsFind("cid") & "")
            Else
                GetPocetPolozekDokladu = 0
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            GetPocetPolozekDokladu = 0
        Finally
            Core.NETCore.Database.Close(rsFind, scmd)
        End Try
    End Function


    ''' <summary>
    ''' Counts the receipt rows for the document, and falls back to 0 on no row or on error, just
    ''' like the item count.
    ''' </summary>
    Private Function GetPocetPolozekPrejimky() As Integer
        Dim scmd As New SqlCommand
        scmd.Connection = Core.NETCore.Database.Connection

        Dim rsFind As SqlClient.SqlDataReader = Nothing

        Try
            scmd.CommandText = "SELECT COUNT(ID) as cid from DOKLADY_Prejimka WITH (nolock) WHERE ID_Doklad=@IDDoklad"
            scmd.Parameters.AddWithValue("@IDDoklad", iIDDoklad)
            rsFind = scmd.ExecuteReader()

            If rsFind.Read() Then
                GetPocetPolozekPrejimky = Val(rsFind("cid") & "")
            Else
                GetPocetPolozekPrejimky = 0
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            GetPocetPolozekPrejimky = 0
        Finally
            Core.NETCore.Database.Close(rsFind, scmd)
        End Try
    End Function

    Private Sub ValidacePrijmu_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    End Sub

    ''' <summary>
    ''' Setting DialogResult before Close lets the caller that showed the dialog tell OK from
    ''' Cancel.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
    Private Sub chkUpdateNC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUpdateNC.CheckedChanged
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' The price-update condition can be chosen only while the update checkbox is checked.
    ''' </summary>
    Private Sub SetButtonLayout()
        If chkUpdateNC.Checked Then
            cboUdatePrice.Enabled = True
        Else
            cboUdatePrice.Enabled = False
        End If
    End Sub

End Class
