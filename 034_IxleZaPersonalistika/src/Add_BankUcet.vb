' Edits one row of UZIVATELE_BankovniUcty in a dialog form. The constructor only stores the row ID
' and the user ID. Nacist copies the row into the controls, or fills the pick lists with defaults
' when no row matches, and Ulozit writes the controls back, creating the row first when it does
' not exist. Two account layouts share the form: OptTuzemsky with tab 0 and OptZahranicni with tab
' 1, kept in step by their change handlers, and Ulozit writes the fields of the checked layout.
' NacistZamek reads the lock state after loading and enables or disables the editing controls, and
' every query runs on the shared Database.Connection and is released with Database.Close.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.Utils
Imports Core.CoreOld
Public Class Add_BankUcet
    ''' <summary>
    ''' Row being edited. A value that matches no row, such as the default -1, makes Nacist load
    ''' defaults and Ulozit create a new row, after which this field holds the new row's ID.
    ''' </summary>
    Public iIDUcet As Integer = -1
    ''' <summary>
    ''' Owner of the account. Ulozit uses it to clear Je_Hlavni on the user's other rows and to
    ''' stamp ID_Uzivatel on a new row, and GetIban filters by it.
    ''' </summary>
    Public iIDUzivatel As Integer = -1
    'IDUcet je ID bankovního účtu
    'IDUzivatel je ID aktuálního uživatele
    Sub New(ByVal IDUcet As Integer, ByVal IDUzivatel As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDUcet = IDUcet
        ' Only the IDs are kept here; the controls stay empty until Nacist is called.
        iIDUzivatel = IDUzivatel
    End Sub


    ''' <summary>
    ''' Loads the row for iIDUcet into both layouts at once, so switching tabs later shows the
    ''' stored values. It then calls NacistZamek, so the lock state is applied after the controls
    ''' are filled.
    ''' </summary>
    Public Sub Nacist()
        Dim sSQL = "SELECT * from UZIVATELE_BankovniUcty where ID=" & iIDUcet
        Dim cm As New SqlCommand(sSQL, Database.Connection)
        Dim dr As SqlDataReader = cm.ExecuteReader
        If dr.Read Then
            ' Appending "" turns a DBNull into "", and Val of "" is 0, so a null TypUctu reads as
            ' 0, matches neither branch and leaves the radio buttons as designed.
            If CInt(Val(dr.Item("TypUctu") & "")) = 1 Then 'TypUctu  1= Tuzemsky; 2= Zahraniční
                OptTuzemsky.Checked = True
                TabControl1.SelectedIndex = 0
            ElseIf CInt(Val(dr.Item("TypUctu") & "")) = 2 Then
                OptZahranicni.Checked = True
                TabControl1.SelectedIndex = 1
                ' For a foreign account the bank ID is kept in the Tag, because Ulozit reads
                ' ID_Banka from there rather than from CboBanka.
                TxtBankaAdresa_Zahranicni.Tag = CInt(Val(dr.Item("ID_Banka") & ""))
            End If
            ' Each FillList call receives the stored ID from the row as the entry to select, read
            ' through the same null-to-0 conversion as TypUctu.
            Core.NETCore.Ciselniky.Ciselnik.FillList(19, CboMena, 2, CInt(Val(dr.Item("ID_Mena") & "")), False, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
            Core.NETCore.Ciselniky.Ciselnik.FillList(116, CboVolitelny_1, 1, CInt(Val(dr.Item("Ostatni_1_Typ") & "")), True, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
            Core.NETCore.Ciselniky.Ciselnik.FillList(116, CboVolitelny_2, 1, CInt(Val(dr.Item("Ostatni_2_Typ") & "")), True, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
            Core.NETCore.Ciselniky.Ciselnik.FillList(116, CboVolitelny_3, 1, CInt(Val(dr.Item("Ostatni_3_Typ") & "")), True, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)

            TxtVolitelny_1.Text = Trim(dr.Item("Ostatni_1_Text") & "")
            TxtVolitelny_2.Text = Trim(dr.Item("Ostatni_2_Text") & "")
            TxtVolitelny_3.Text = Trim(dr.Item("Ostatni_3_Text") & "")
            TxtTuzem_Predcisli.Text = Trim(dr.Item("CisloUctu_Predcisli") & "")
            TxtUcet_Tuzemsky.Text = Trim(dr.Item("CisloUctu_Text") & "")
            ' Both layouts receive the same stored account text. Ulozit writes back only the one
            ' whose radio button is checked.
            TxtUcet_Zahranicni.Text = Trim(dr.Item("CisloUctu_Text") & "")
            Core.NETCore.Ciselniky.Ciselnik.FillList(1, CboBanka, 1, CInt(Val(dr.Item("ID_Banka") & "")), False, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
            ' This runs after CboBanka is filled because it reads the bank code (item field 2) of
            ' the entry FillList just selected.
            TxtKodBanky.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(Val(CboBanka.SelectedItem.DataValue)), 2)
            TxtIban.Text = Trim(dr.Item("IBAN") & "")
            TxtIBAN_2.Text = Trim(dr.Item("IBAN") & "")
            TxtSwift_Zahr.Text = Trim(dr.Item("Swift") & "")
            TxtSwift_Tuzem.Text = Trim(dr.Item("Swift") & "")
            TxtAdresaBanky_Tuzemske.Text = Trim(dr.Item("Banka_Text") & "")
            TxtBankaAdresa_Zahranicni.Text = Trim(dr.Item("Banka_Text") & "")
            TxtPoznamka.Text = Trim(dr.Item("Poznamka") & "")
            ' Only a stored 1 checks the box. Null, 0 or any other number leaves it unchecked.
            If Val(dr.Item("Je_Hlavni") & "") = 1 Then
                ChkHlavni.Checked = True
            Else
                ChkHlavni.Checked = False
            End If
            If Val(dr.Item("Je_Overeny") & "") = 1 Then
                ChkOverenyUcet.Checked = True
            Else
                ChkOverenyUcet.Checked = False
            End If
        Else
            ' No row was found. CboMena defaults to
            ' Core.Setting.SettingForMenaKurz.HlavniObchodniMena, the other lists get -1, and the
            ' text boxes and radio buttons keep their designer values.
            Core.NETCore.Ciselniky.Ciselnik.FillList(19, CboMena, 2, Core.Setting.SettingForMenaKurz.HlavniObchodniMena, False, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
            Core.NETCore.Ciselniky.Ciselnik.FillList(116, CboVolitelny_1, 1, -1, True, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
            Core.NETCore.Ciselniky.Ciselnik.FillList(116, CboVolitelny_2, 1, -1, True, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
            Core.NETCore.Ciselniky.Ciselnik.FillList(116, CboVolitelny_3, 1, -1, True, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
            Core.NETCore.Ciselniky.Ciselnik.FillList(1, CboBanka, 1, -1, True, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
        End If
        ' The reader is closed before NacistZamek, so only one reader is open on the shared
        ' connection when NacistZamek runs its own query.
        Database.Close(dr, cm)
        NacistZamek()
    End Sub


    ''' <summary>
    ''' Saves in a fixed order. It first clears the main flag on the user's rows when needed, then
    ''' finds or creates the row, then writes the fields of the checked layout. Any exception goes
    ''' to HandleErr and is not rethrown.
    ''' </summary>
    Public Sub Ulozit()
        Try
            ' Clearing comes first so the final UPDATE can set Je_Hlavni=1 on this row alone. If
            ' neither layout block runs afterwards, this row stays cleared too.
            If ChkHlavni.Checked = True Then 'Je současný účet hlavní? Pokud je, pak všechny ostatní nastav na neHlavní.
                Dim cmx As New SqlCommand("UPDATE  UZIVATELE_BankovniUcty SET Je_Hlavni=0 where ID_Uzivatel=" & iIDUzivatel, Database.Connection)
                cmx.ExecuteNonQuery()
                Database.Close(cmx)
            End If
            ' This checks whether iIDUcet names an existing row. bNovy stays True when the reader
            ' returns nothing.
            Dim cm As New SqlCommand("SELECT ID from UZIVATELE_BankovniUcty where ID=" & iIDUcet, Database.Connection)
            Dim dr As SqlDataReader = cm.ExecuteReader
            Dim bNovy As Boolean = True
            Try
                If dr.Read Then
                    iIDUcet = dr.Item("ID")
                    bNovy = False
                End If
            Finally
                ' The reader is closed even if Read throws, so the connection is free for the
                ' commands that follow.
                Database.Close(dr, cm)
            End Try
            If bNovy Then
                ' The next statement only updates, so it depends on NewID having a row with the
                ' returned ID; that row is then given ID_Uzivatel.
                iIDUcet = Database.NewID("UZIVATELE_BankovniUcty")
                Dim cx As New SqlCommand("UPDATE UZIVATELE_BankovniUcty SET ID_Uzivatel=" & iIDUzivatel & " WHERE ID=" & iIDUcet, Database.Connection)
                cx.ExecuteNonQuery()
                Database.Close(cx)
            End If
            ' CisloUctu is Val of the normalized account text. For example, a normalized
            ' "1234567890" stores 1234567890, text like "12A3" stores 12 because Val stops at the
            ' first non-digit, and an empty box stores 0. The selected Ostatni types are
            ' concatenated into the SQL, while the free texts go in as parameters.
            If OptTuzemsky.Checked = True Then
                Dim sSQL As String = "UPDATE UZIVATELE_BankovniUcty SET " &
                    "CisloUctu_Predcisli=@CisloUctu_Predcisli, " &
                    "TypUctu=1, " & 'Tuzemsky
                    "CisloUctu_Text=@CisloUctu_Text, " &
                    "CisloUctu=" & Val(Core.Utils.UtilsString.Normalize(TxtUcet_Tuzemsky.Text)) & ",  " &
                    "ID_Banka=" & CInt(Val(CboBanka.SelectedItem.DataValue)) & ", " &
                    "Banka_Text=@Banka_Text, " &
                    "Swift=@Swift, " &
                    "IBAN=@IBAN, " &
                    "ID_Mena=" & Val(CboMena.SelectedItem.DataValue) & ", " &
                    "Ostatni_1_Typ=" & CboVolitelny_1.SelectedItem.DataValue & ", " &
                    "Ostatni_2_Typ=" & CboVolitelny_2.SelectedItem.DataValue & ", " &
                    "Ostatni_3_Typ=" & CboVolitelny_3.SelectedItem.DataValue & ", " &
                    "Ostatni_1_Text=@Ostatni_1_Text, " &
                    "Ostatni_2_Text=@Ostatni_2_Text, " &
                    "Ostatni_3_Text=@Ostatni_3_Text, " &
                    "Poznamka=@Poznamka, " &
                    "Je_Hlavni=" & IIf(ChkHlavni.Checked, 1, 0) & ", " &
                    "Je_Overeny=" & IIf(ChkOverenyUcet.Checked, 1, 0) & " " &
                "where ID=" & iIDUcet

                ' cm is reused here, because its earlier reader command was already closed in the
                ' Finally block above.
                cm = New SqlCommand(sSQL, Database.Connection)
                ' Appending "" passes a String to AddWithValue even when Text is Nothing.
                cm.Parameters.AddWithValue("@CisloUctu_Predcisli", TxtTuzem_Predcisli.Text & "")
                ' The same normalized text feeds both CisloUctu_Text and the numeric CisloUctu
                ' above, so the two columns come from one input.
                cm.Parameters.AddWithValue("@CisloUctu_Text", Core.Utils.UtilsString.Normalize(TxtUcet_Tuzemsky.Text) & "")
                cm.Parameters.AddWithValue("@Banka_Text", Trim(TxtAdresaBanky_Tuzemske.Text))
                cm.Parameters.AddWithValue("@Swift", Trim(TxtSwift_Tuzem.Text))
                ' The domestic layout takes IBAN from TxtIBAN_2 and Swift from TxtSwift_Tuzem. The
                ' foreign block uses TxtIban and TxtSwift_Zahr, matching the pairs Nacist fills.
                cm.Parameters.AddWithValue("@IBAN", Trim(TxtIBAN_2.Text))
                cm.Parameters.AddWithValue("@Ostatni_1_Text", TxtVolitelny_1.Text & "")
                cm.Parameters.AddWithValue("@Ostatni_2_Text", TxtVolitelny_2.Text & "")
                cm.Parameters.AddWithValue("@Ostatni_3_Text", TxtVolitelny_3.Text & "")
                cm.Parameters.AddWithValue("@Poznamka", Trim(TxtPoznamka.Text))
                cm.ExecuteNonQuery()
                Database.Close(cm)
            End If 'OptTuzemsky
            If OptZahranicni.Checked = True Then
                ' Foreign accounts leave CisloUctu_Predcisli untouched. ID_Banka comes from the
                ' Tag of TxtBankaAdresa_Zahranicni, which BtnCisBankaZahr_Click sets and Nacist
                ' fills for a stored foreign account.
                Dim sSQL As String = "UPDATE UZIVATELE_BankovniUcty SET " &
                    "TypUctu=2, " & 'Zahraniční
                    "CisloUctu_Text=@CisloUctu_Text, " & _
                    "CisloUctu=" & Val(Core.Utils.UtilsString.Normalize(TxtUcet_Zahranicni.Text)) & ", " & _
                    "Banka_Text=@Banka_Text, " & _
                    "Swift=@Swift, " & _
                    "ID_Banka=" & CInt(Val(TxtBankaAdresa_Zahranicni.Tag)) & ", " & _
                    "IBAN=@IBAN, " & _
                    "ID_Mena=" & Val(CboMena.SelectedItem.DataValue) & ", " & _
                    "Ostatni_1_Typ=" & CboVolitelny_1.SelectedItem.DataValue & ", " & _
                    "Ostatni_2_Typ=" & CboVolitelny_2.SelectedItem.DataValue & ", " & _
                    "Ostatni_3_Typ=" & CboVolitelny_3.SelectedItem.DataValue & ", " & _
                    "Ostatni_1_Text=@Ostatni_1_Text, " & _
                    "Ostatni_2_Text=@Ostatni_2_Text, " & _
                    "Ostatni_3_Text=@Ostatni_3_Text, " & _
                    "Poznamka=@Poznamka, " & _
                    "Je_Hlavni=" & IIf(ChkHlavni.Checked, 1, 0) & ", " & _
                    "Je_Overeny=" & IIf(ChkOverenyUcet.Checked, 1, 0) & " " & _
                    "where ID=" & iIDUcet

                cm = New SqlCommand(sSQL, Database.Connection)
                cm.Parameters.AddWithValue("@CisloUctu_Text", Core.Utils.UtilsString.Normalize(TxtUcet_Zahranicni.Text) & "")
                cm.Parameters.AddWithValue("@Banka_Text", Trim(TxtBankaAdresa_Zahranicni.Text))
                cm.Parameters.AddWithValue("@Swift", Trim(TxtSwift_Zahr.Text))
                ' Foreign IBAN comes from TxtIban, the box CboBanka_ValueChanged fills when the
                ' foreign layout is active.
                cm.Parameters.AddWithValue("@IBAN", Trim(TxtIban.Text))
                cm.Parameters.AddWithValue("@Ostatni_1_Text", TxtVolitelny_1.Text & "")
                cm.Parameters.AddWithValue("@Ostatni_2_Text", TxtVolitelny_2.Text & "")
                cm.Parameters.AddWithValue("@Ostatni_3_Text", TxtVolitelny_3.Text & "")
                cm.Parameters.AddWithValue("@Poznamka", Trim(TxtPoznamka.Text))
                cm.ExecuteNonQuery()
                Database.Close(cm)
            End If 'OptZahranicni
        Catch ex As Exception
            ' Statements already executed before the failure, such as clearing Je_Hlavni or
            ' creating the row, stay in the database.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Because Ulozit handles its own errors, the dialog closes with OK even when saving failed.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        Ulozit()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without calling Ulozit, so nothing is written.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Tab 0 pairs with OptTuzemsky and tab 1 with OptZahranicni.
    ''' </summary>
    Private Sub OptTuzemsky_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptTuzemsky.CheckedChanged
        If OptTuzemsky.Checked = True Then
            TabControl1.SelectedIndex = 0
        Else
            TabControl1.SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' This tests OptTuzemsky rather than its own button. For two exclusive radio buttons both
    ''' handlers therefore pick the same tab whichever one fires.
    ''' </summary>
    Private Sub OptZahranicni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptZahranicni.CheckedChanged
        If OptTuzemsky.Checked = True Then
            TabControl1.SelectedIndex = 0
        Else
            TabControl1.SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' This is the reverse of the radio handlers, so choosing a tab also switches the layout that
    ''' Ulozit will write.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 0 Then
            OptTuzemsky.Checked = True
        End If
        If TabControl1.SelectedIndex = 1 Then
            OptZahranicni.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the picker for code list 1 on the current bank. A cn_ID of -1 means nothing was chosen
    ''' and the combo keeps its selection. Any exception, including one with no selected item, is
    ''' ignored.
    ''' </summary>
    Private Sub BtnCisBankaTuzem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCisBankaTuzem.Click
        Dim CNTRresponse As New structure_CntrResponse
        Dim IdCiselnik As Integer = 1
        Try
            CNTRresponse = Core.Ciselniky.Ciselnik.GetCiselnik(IdCiselnik, CInt(Val(CboBanka.SelectedItem.DataValue)), Me, "")
            If CNTRresponse.cn_ID <> -1 Then
                Core.NETCore.Ciselniky.Ciselnik.FillList(1, CboBanka, 1, CNTRresponse.cn_ID, False, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern for CboMena and code list 19, but without a Try block.
    ''' </summary>
    Private Sub BtnCis_Mena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCis_Mena.Click
        Dim CNTRresponse As New structure_CntrResponse
        Dim IdCiselnik As Integer = 19
        CNTRresponse = Core.Ciselniky.Ciselnik.GetCiselnik(IdCiselnik, CInt(Val(CboMena.SelectedItem.DataValue)), Me, "")
        If CNTRresponse.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(19, CboMena, 2, CNTRresponse.cn_ID, False, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
        End If

    End Sub

    ''' <summary>
    ''' The foreign bank is not a combo. The chosen ID goes to the Tag for Ulozit, and the text box
    ''' shows value 1, a line break, then values 2 to 6 joined with no separator.
    ''' </summary>
    Private Sub BtnCisBankaZahr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCisBankaZahr.Click
        Dim CNTRresponse As New structure_CntrResponse
        Dim IdCiselnik As Integer = 53
        CNTRresponse = Core.Ciselniky.Ciselnik.GetCiselnik(IdCiselnik, 1, Me, "")
        If CNTRresponse.cn_ID <> -1 Then
            TxtBankaAdresa_Zahranicni.Tag = CNTRresponse.cn_ID
            TxtBankaAdresa_Zahranicni.Text = CNTRresponse.cn_Value_1 & vbNewLine & CNTRresponse.cn_Value_2 & CNTRresponse.cn_Value_3 & CNTRresponse.cn_Value_4 & CNTRresponse.cn_Value_5 & CNTRresponse.cn_Value_6
        End If

    End Sub

    ''' <summary>
    ''' Button1, Button2 and Button3 repeat one pattern, each for its own CboVolitelny combo and
    ''' code list 116.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim CNTRresponse As New structure_CntrResponse
        Dim IdCiselnik As Integer = 116   'Ostatni_1
        CNTRresponse = Core.Ciselniky.Ciselnik.GetCiselnik(IdCiselnik, CInt(Val(CboVolitelny_1.SelectedItem.DataValue)), Me, "")
        If CNTRresponse.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(116, CboVolitelny_1, 1, CNTRresponse.cn_ID, True, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim CNTRresponse As New structure_CntrResponse
        Dim IdCiselnik As Integer = 116   'Ostatni_2
        CNTRresponse = Core.Ciselniky.Ciselnik.GetCiselnik(IdCiselnik, CInt(Val(CboVolitelny_2.SelectedItem.DataValue)), Me, "")
        If CNTRresponse.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(116, CboVolitelny_2, 1, CNTRresponse.cn_ID, True, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim CNTRresponse As New structure_CntrResponse
        Dim IdCiselnik As Integer = 116   'Ostatni_3
        CNTRresponse = Core.Ciselniky.Ciselnik.GetCiselnik(IdCiselnik, CInt(Val(CboVolitelny_3.SelectedItem.DataValue)), Me, "")
        If CNTRresponse.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(116, CboVolitelny_3, 1, CNTRresponse.cn_ID, True, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handles Enter. It refreshes TxtKodBanky from the selected bank, as
    ''' the MouseUp and LostFocus handlers below also do.
    ''' </summary>
    Private Sub CboBanka_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboBanka.Enter
        Try
            TxtKodBanky.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(Val(CboBanka.SelectedItem.DataValue)), 2)
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Typing a bank code looks the bank up by code in list 1. On a match, CboBanka is refilled
    ''' sorted by code with that bank selected, and -1 leaves the combo unchanged.
    ''' </summary>
    Private Sub TxtKodBanky_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtKodBanky.ValueChanged
        Dim ID As Integer = Core.NETCore.Ciselniky.Ciselnik.FindItem(1, TxtKodBanky.Text, Core.Enums.MetodaHledani.PodleKodu, 2)
        If ID <> -1 Then Core.NETCore.Ciselniky.Ciselnik.FillList(1, CboBanka, 1, ID, True, " ", enums_CntrSortType.ByCode, enums_CntrSortOrder.Ascending)
    End Sub

    ''' <summary>
    ''' Same update as on Enter, so a mouse pick is reflected in TxtKodBanky at once.
    ''' </summary>
    Private Sub CboBanka_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CboBanka.MouseUp
        Try
            TxtKodBanky.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(Val(CboBanka.SelectedItem.DataValue)), 2)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same update again for when focus leaves the combo after a keyboard change.
    ''' </summary>
    Private Sub CboBanka_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboBanka.LostFocus
        Try
            TxtKodBanky.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(CInt(Val(CboBanka.SelectedItem.DataValue)), 2)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns the IBAN from a row of this user with the given bank, or "" when none exists. The
    ''' query has no ORDER BY, so with several such rows the first one the reader returns is used.
    ''' </summary>
    Public Function GetIban(ByVal ID_Banka As Integer) As String
        Dim sSQL = "SELECT IBAN from UZIVATELE_BankovniUcty WHERE " & _
            "     ID_Uzivatel=" & iIDUzivatel & " AND " & _
            "           ID_Banka=" & ID_Banka
        Dim cm As New SqlCommand(sSQL, Database.Connection)
        Dim dr As SqlDataReader = cm.ExecuteReader
        If dr.Read Then
            GetIban = Trim(dr.Item("IBAN") & "")
        Else
            GetIban = ""
        End If
        Database.Close(dr, cm)
    End Function

    ''' <summary>
    ''' Prefills the IBAN box of the active layout only while it is blank, so an IBAN already typed
    ''' or loaded is never replaced.
    ''' </summary>
    Private Sub CboBanka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboBanka.ValueChanged
        Try
            If OptTuzemsky.Checked = True Then
                If Trim(TxtIBAN_2.Text) = "" Then
                    TxtIBAN_2.Text = GetIban(CboBanka.SelectedItem.DataValue)
                    Exit Sub
                End If
            Else
                If Trim(TxtIban.Text) = "" Then
                    TxtIban.Text = GetIban(CboBanka.SelectedItem.DataValue)
                End If
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The account ID reaches FrmZamek through its Tag, and its Nacist runs before it is shown. Any
    ''' result other than Cancel reloads the lock state here.
    ''' </summary>
    Private Sub BtnLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLock.Click
        Dim frm As New FrmZamek
        frm.Tag = iIDUcet
        frm.Nacist()
        If frm.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then
            NacistZamek()
        End If
    End Sub

    ''' <summary>
    ''' A Podepsano of 1 shows who locked the row and when, and disables editing. Any other value
    ''' shows placeholders and enables editing. With no row, as for an unsaved account, labels and
    ''' controls keep their current state.
    ''' </summary>
    Private Sub NacistZamek()
        Dim sSQL As String = "SELECT Podepsano,Podepsano_IDUzivatel,Podepsano_Datum from UZIVATELE_BankovniUcty where ID=" & iIDUcet
        Dim cm As New SqlCommand(sSQL, Database.Connection)
        Dim dr As SqlDataReader = cm.ExecuteReader
        If dr.Read Then
            If Val(dr.Item("Podepsano") & "") = 1 Then
                LblUzamknul.Text = Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(dr.Item("Podepsano_IDUzivatel") & "")), "")
                LblDatum.Text = Trim(dr.Item("Podepsano_Datum") & "")
                DisableCtrl()
            Else
                LblUzamknul.Text = "<---<není>--->"
                LblDatum.Text = "<---<není>--->"
                EnableCtrl()
            End If
        End If
        Database.Close(dr, cm)
    End Sub

    ''' <summary>
    ''' EnableCtrl and DisableCtrl must touch the same controls, or a lock followed by an unlock
    ''' would leave some controls in the wrong state. TxtPoznamka uses ReadOnly rather than Enabled.
    ''' </summary>
    Private Sub EnableCtrl()
        OptTuzemsky.Enabled = True
        OptZahranicni.Enabled = True
        TabControl1.Enabled = True
        CboMena.Enabled = True
        BtnCis_Mena.Enabled = True
        TxtPoznamka.ReadOnly = False

        ChkHlavni.Enabled = True
        ChkOverenyUcet.Enabled = True

    End Sub

    ''' <summary>
    ''' This mirrors EnableCtrl exactly, for the locked state set by NacistZamek.
    ''' </summary>
    Private Sub DisableCtrl()
        OptTuzemsky.Enabled = False
        OptZahranicni.Enabled = False
        TabControl1.Enabled = False
        CboMena.Enabled = False
        BtnCis_Mena.Enabled = False
        TxtPoznamka.ReadOnly = True

        ChkHlavni.Enabled = False
        ChkOverenyUcet.Enabled = False
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    'Zavrit
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
    End Sub


    Private Sub Lbl_Nadpis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_Nadpis.Click

    End Sub
End Class
