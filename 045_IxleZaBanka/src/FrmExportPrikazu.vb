' Exports one stored payment order to a bank file in the format picked from a combo box, writing
' it into a folder the user chooses. The constructor takes the order ID. The OK button checks that
' a real format is selected and then runs Export, which reads the order header and either builds
' the file itself row by row through ixtavik.CityBank or hands the order ID and a file path to a
' bank-specific exporter in Core.NETCore.Banka.Prikazy. GetNameOfFile builds that file name from
' the order's date and its linked account, switching on the same format value as Export, so the
' two Select blocks must stay in step. After an export the info panel offers a link that opens the
' target folder in Explorer.
Imports ADODB
Imports Ixleza.Controls
Imports Infragistics.Win.Misc
Imports System.ComponentModel
Imports Core.Login
Imports Core.NETCore.Partneri
Imports Core.NETCore
Public Class FrmExportPrikazu
    Inherits Ixleza.Controls.IForm


    ''' <summary>
    ''' Order ID from BANKA_Prikazy; it is -1 until the constructor stores the one passed in, and
    ''' every query in the form uses it unchanged.
    ''' </summary>
    Private iID As Integer = -1

    Public Sub New(ID As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Cbo_Format.Items.Add(class_Banka_Export.Banky.neni, "<---<není>--->")
        Cbo_Format.Items.Add(class_Banka_Export.Banky.CitiBank, "CitiBank (ČR)")
        Cbo_Format.Items.Add(class_Banka_Export.Banky.CSOB, "ČSOB banka (ČR)")
        Cbo_Format.Items.Add(class_Banka_Export.Banky.ZivnoBanka, "Živnostenská banka (ČR) - (GEMINI)")
        Cbo_Format.Items.Add(class_Banka_Export.Banky.KB, "Komerční banka (eFactoring)")
        Cbo_Format.Items.Add(class_Banka_Export.Banky.KB_Prikazy, "Komerční banka (APO GPC)")
        Cbo_Format.Items.Add(class_Banka_Export.Banky.CeskaSporitelna, "Česká spořitelna (ABO)")
        Cbo_Format.Items.Add(class_Banka_Export.Banky.TatraBanka, "Tatra banka (SEPA Xml)")
        Cbo_Format.Items.Add(class_Banka_Export.Banky.Vub, "VÚB banka (SEPA Xml)")
        Cbo_Format.Items.Add(class_Banka_Export.Banky.CSOB_SEPA_Xml, "ČSOB (SEPA Xml)")

        ' Index 0 is the placeholder, which ValidateForm rejects, so the user must pick a format
        ' before OK does anything.
        Cbo_Format.SelectedIndex = 0

        iID = ID

        ' The panel stays hidden until a validation message or the export result is shown in it.
        IxlezaInfoPanel1.Visible = False
        IxlezaInfoPanel1.LinkButtonEnabled = True

    End Sub

    Private Sub Export()
        Dim rec As New ADODB.Recordset
        ' Reads the order header, which supplies the due date and ID_Ucet, the account the
        ' CityBank branch uses as its debit account. Cursor 2 and lock 3 are ADO's dynamic cursor
        ' and optimistic locking.
        rec.Open("SELECT * from BANKA_Prikazy where ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, 2, 3)
        Dim ID_banky As Integer
        Dim dDatum_Splatnosti As Date
        ' If the order is missing, the due date keeps Date's default and ID_banky stays 0;
        ' appending "" before Val also turns a null ID_Ucet into 0.
        If Not rec.EOF Then
            dDatum_Splatnosti = CDate(rec.Fields("Datum_Splatnost").Value)
            ID_banky = (Val(rec.Fields("ID_Ucet").Value & ""))

        End If
        rec.Close()



        ' Only the first branch writes the file here; the others pass the order ID and the folder
        ' joined with GetNameOfFile's name to a Core exporter.
        Select Case CInt(Cbo_Format.SelectedItem.DataValue)
            Case 1
                Dim oCity_Bank As ixtavik.CityBank
                Dim city_Transakce As ixtavik.CityBank.bankovniPrikaz_Tuzemsky

                Dim Cisla_Uctu As Core.NETCore.Partneri.Partner.BankovniUcetPartnera
                Cisla_Uctu = Core.NETCore.Partneri.Partner.BankovniUcetInfo(ID_banky)
                ' Keeps only the digits of the account number and formats them to width 10; the
                ' same value goes into the file header and every line.
                Dim FakturazniUcet As String = Core.Utils.UtilsString.ExtractNumbers(Cisla_Uctu.Ucet_Cislo, False).ToString
                Dim FOrmatedFakturaUcet As String = Core.Utils.UtilsNumeric.FormatLong(Val(FakturazniUcet), 10)
                ' The file is created in the chosen folder with a domestic transaction type and
                ' the order's due date; createFile comes before addLine, and endFile comes after
                ' the last line.
                oCity_Bank = New ixtavik.CityBank(TxtUmisteni.Text, FOrmatedFakturaUcet, ixtavik.CityBank.TypTransakce.tuzemska, dDatum_Splatnosti)
                oCity_Bank.createFile()

                ' The same Recordset object is reopened, this time over the order's items.
                rec.Open("SELECT * from BANKA_Prikazy_Polozky where ID_Prikaz=" & iID, Core.CurrentConnection.mdCurrent.ADO, 2, 3)
                Try
                    While Not rec.EOF
                        ' One structure value is refilled on every pass, so each field is set
                        ' again for each item before addLine.
                        city_Transakce.d_castka = Core.NETCore.Database.cSysnum(rec.Fields("castka").Value & "")
                        city_Transakce.da_datum_splatnosti = dDatum_Splatnosti
                        city_Transakce.i_id_transakce = 1
                        city_Transakce.sz_cislo_debetniho_uctu = FOrmatedFakturaUcet
                        ' The reference joins the order ID formatted to width 3 with the item ID
                        ' formatted to width 7, tying each line back to its order and item rows.
                        city_Transakce.sz_nase_reference = Core.Utils.UtilsNumeric.FormatLong(iID, 3) & "" & Core.Utils.UtilsNumeric.FormatLong(Val(rec.Fields("ID").Value & ""), 7)
                        city_Transakce.sz_predcisli_cisla_uctu_prijemce = Core.Utils.UtilsNumeric.FormatLong(Val(rec.Fields("Cil_Ucet_Predcisli").Value), 6)
                        city_Transakce.sz_cislo_uctu_prijemce = Core.Utils.UtilsNumeric.FormatLong(Val(rec.Fields("cil_ucet_cislo").Value), 10)
                        city_Transakce.sz_kod_banky = Core.Utils.UtilsNumeric.FormatLong(Val(rec.Fields("Cil_ucet_kodbanky").Value), 4)
                        city_Transakce.sz_specificky_symbol = rec.Fields("specifickysymbol").Value
                        city_Transakce.sz_konstantni_symbol = Core.Utils.UtilsNumeric.FormatLong(Val(rec.Fields("konstantnisymbol").Value), 4)
                        city_Transakce.sz_variabilni_symbol = Core.Utils.UtilsNumeric.FormatLong(Val(rec.Fields("Variabilnisymbol").Value), 10)
                        city_Transakce.sz_zprava_pro_prijemce = rec.Fields("zpravaprijemci").Value
                        oCity_Bank.addLine(city_Transakce)

                        rec.MoveNext()
                    End While
                    ' Reached only if every line was added; Finally closes the recordset either
                    ' way.
                    oCity_Bank.endFile()
                Finally
                    rec.Close()
                End Try
                rec = Nothing

            Case 2
                Core.NETCore.Banka.Prikazy.CeskaSporitelna.ExportPrikazu(iID, TxtUmisteni.Text & GetNameOfFile(iID))
            Case 3
                ' Passes only the folder, not a generated file name; GetNameOfFile has no case for
                ' this value.
                Dim oCity_Bank As New class_Banka_Export(TxtUmisteni.Text, iID, class_Banka_Export.Banky.ZivnoBanka)
            Case 4
                Core.NETCore.Banka.Prikazy.KomercniBanka.ExportPrikazu(iID, TxtUmisteni.Text & GetNameOfFile(iID), False)
            Case 9
                Core.NETCore.Banka.Prikazy.KomercniBanka.ExportPrikazu(iID, TxtUmisteni.Text & GetNameOfFile(iID), True)
            Case 5
                Core.NETCore.Banka.Prikazy.CeskaSporitelna.ExportPrikazu(iID, TxtUmisteni.Text & GetNameOfFile(iID))
            Case 6
                Core.NETCore.Banka.Prikazy.TatraBanka.ExportPrikazu(iID, TxtUmisteni.Text & GetNameOfFile(iID))
            Case 7
                Core.NETCore.Banka.Prikazy.VUBBanka.ExportPrikazu(iID, TxtUmisteni.Text & GetNameOfFile(iID))
            Case 8
                Core.NETCore.Banka.Prikazy.CSOBBanka_SEPA.ExportPrikazu(iID, TxtUmisteni.Text & GetNameOfFile(iID))
            Case -1
            Case 0
        End Select
        ' Shown after any branch that returns normally; an exception from an exporter leaves
        ' Export and the click handler and skips this message.
        IxlezaInfoPanel1.InitInfoPanel("Exportní soubor byl úspěšně vytvořen.", "Otevřít složku se souborem.", Core.IxlezaInfoPanel.LabelTypes.Succes, False)

    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        ' Export runs only after ValidateForm accepts the selected format.
        If (ValidateForm()) Then
            Export()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Function ValidateForm() As Boolean
        If Cbo_Format.SelectedIndex <= 0 Then
            IxlezaInfoPanel1.InitInfoPanel("Musíte vybrat formát exportu", "", Core.IxlezaInfoPanel.LabelTypes.Exclamation, False)
            Cbo_Format.Focus()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' The panel's link opens Explorer on the chosen folder, not on the file itself.
    ''' </summary>
    Private Sub IxlezaInfoPanel1_OnDescClick() Handles IxlezaInfoPanel1.OnDescClick
        System.Diagnostics.Process.Start("explorer.exe", TxtUmisteni.Text)
    End Sub

    ''' <summary>
    ''' GetNameOfFile's names start with a backslash so they can be appended straight to the path
    ''' chosen here.
    ''' </summary>
    Private Sub IButton1_Click(sender As System.Object, e As System.EventArgs) Handles IButton1.Click
        Dim dlg As New FolderBrowserDialog
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtUmisteni.Text = dlg.SelectedPath
        End If
    End Sub
    ''' <summary>
    ''' Builds "\prefix_ddMMyyyy_HHmm_account.ext" from the order's Datum and linked bank account,
    ''' with the prefix and extension set by the selected format. It returns an empty string for
    ''' formats without a case, for a missing order, or after an error, which is reported in a
    ''' message box.
    ''' </summary>
    Private Function GetNameOfFile(ByVal ID As Integer) As String
        Dim Str As String = ""
        Dim cmd As New System.Data.SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Dim Datum_Creation As Date = Nothing
        Dim strUcet As String = Nothing
        Dim reader As System.Data.SqlClient.SqlDataReader = Nothing
        Try
            ' The left join keeps the order row even without a matching account; Ucet and IBAN
            ' then come back null.
            cmd.CommandText = "select Datum , Ucet, IBAN from BANKA_Prikazy left join GLOBAL_BankovniUcty on GLOBAL_BankovniUcty.ID = BANKA_Prikazy.ID_Ucet where BANKA_Prikazy.ID = " & ID
            reader = cmd.ExecuteReader
            If reader.Read Then
                ' A Ucet of just "/" is treated as having no domestic number, so the IBAN with its
                ' spaces removed is used instead.
                If reader("Ucet") = "/" Then
                    strUcet = reader("IBAN") & ""
                    strUcet = strUcet.Replace(" ", "")
                Else
                    strUcet = reader("Ucet") & ""
                End If
                Datum_Creation = reader("Datum")

                Select Case CInt(Cbo_Format.SelectedItem.DataValue)
                    Case 2 ' CSOB banka
                        ' Slashes in the account become underscores so they don't split the path;
                        ' for example, 1234/0100 becomes 1234_0100.
                        Str = ("\CSOB_" & Datum_Creation.ToString("ddMMyyyy_HHmm") & "_" & Replace(strUcet, "/", "_") & ".KPC")
                    Case 5
                        Str = ("\CeskaSporitelna_" & Datum_Creation.ToString("ddMMyyyy_HHmm") & "_" & Replace(strUcet, "/", "_") & ".KPC")
                    Case 4
                        Str = ("\KB(eFactoring)_" & Datum_Creation.ToString("ddMMyyyy_HHmm") & "_" & Replace(strUcet, "/", "_") & ".dat")
                    Case 9
                        Str = ("\KB_" & Datum_Creation.ToString("ddMMyyyy_HHmm") & "_" & Replace(strUcet, "/", "_") & ".kpc")
                    Case 6
                        Str = ("\TB_" & Datum_Creation.ToString("ddMMyyyy_HHmm") & "_" & Replace(strUcet, "/", "_") & ".xml") ' Tatra Banka
                    Case 7
                        Str = ("\VUB_" & Datum_Creation.ToString("ddMMyyyy_HHmm") & "_" & Replace(strUcet, "/", "_") & ".xml") ' VÚB banka
                    Case 8
                        Str = ("\CSOB_" & Datum_Creation.ToString("ddMMyyyy_HHmm") & "_" & Replace(strUcet, "/", "_") & ".xml")
                End Select
            End If


        Catch ex As Exception
            MsgBox("Chyba v : " & System.Reflection.MethodInfo.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            ' Closes the reader and the command whether or not the query failed.
            Core.NETCore.Database.Close(reader, cmd)
        End Try
        Return Str.ToString
    End Function
End Class
