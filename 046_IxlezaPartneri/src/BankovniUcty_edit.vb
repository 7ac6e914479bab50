' Edits one row of SYSTEM_Kontakty_CislaUctu, identified by ID, for one contact. The constructor
' stores the IDs and the add-new flag, then Nacist fills the controls from the row. The OK and
' Cancel buttons only set DialogResult and close. The Closing handler then validates and saves,
' or, in add-new mode, deletes the row. Ulozit only runs an UPDATE by ID, so the row must already
' exist when the form opens.
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports System.ComponentModel
Imports Core.Ciselniky
Imports Core.Ares
Imports Core.CoreOld.enums
Imports Core.NETCore
Imports Core.Utils
Imports Ixleza.Controls.UI

''' <summary> Úprava bankovního účtu. </summary>
Public Class BankovniUcty_edit
    Inherits IForm
#Region "Declarations"
    ''' <summary>
    ''' Contact the account belongs to. Ulozit writes it into KontaktID and uses it to clear the
    ''' main flag on the contact's other accounts.
    ''' </summary>
    Private iIDKontakt As Integer = -1
    ''' <summary>
    ''' True when the row was created just for this dialog, so closing without OK removes it again.
    ''' </summary>
    Dim AddNewMode As Boolean = False
#End Region

#Region "Constructor"
    ''' <summary> Konstructor formu pro úpravu účtu. </summary>
    ''' <param name="ID">ID účtu</param>
    Public Sub New(ByVal ID As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean)
        ' This call is required by the designer.
        InitializeComponent()
        ' ID must be set before Nacist runs, because both the SELECT and AX_Zamek1.Init use it.
        Me.ID = ID
        Me.iIDKontakt = IDKontakt
        Me.AddNewMode = AddNewMode
        Nacist()
    End Sub
#End Region

#Region "Načtení dat / Close"
    Private Sub Nacist()
        Try
            Dim cmd As New SqlClient.SqlCommand("SELECT * from SYSTEM_Kontakty_CislaUctu where ID=" & Me.ID, Database.Connection)
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
            If dr.Read = True Then
                ' TypUctu 1 checks the domestic option and 2 the foreign one. Null becomes 0
                ' through Val, so null or any other value leaves both options as the designer set
                ' them.
                If CInt(Val(dr("TypUctu") & "")) = 1 Then
                    Me.OptTuzemUcet.Checked = True
                ElseIf CInt(Val(dr("TypUctu") & "")) = 2 Then
                    Me.OptZahrUcet.Checked = True
                End If

                ' Selects the stored currency in the combo. A null ID_Mena becomes 0 through Val.
                Ciselniky.Ciselnik.FillList(19, Me.CboMena, 2, CInt(Val(CStr(dr("ID_Mena") & ""))), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Me.TxtPredcisli.Text = Trim(dr("CisloUctu_Predcisli") & "")

                Me.TxtUcet.Text = Trim(dr("CisloUctu_Text") & "")
                Me.TxtKodBanky.Text = Trim(dr("CisloUctu_KodBanky") & "")

                Me.TxtIban.Text = Trim(dr("IBAN") & "")
                Me.TxtSwift.Text = Trim(dr("Swift") & "")
                Me.TxtBankaAdresa.Text = Trim(dr("Banka_Text") & "")
                Me.TxtPoznamka.Text = Trim(dr("Poznamka") & "")
                ' Any value other than 1, including null, leaves the box unchecked. Je_Overeny
                ' below follows the same rule.
                If Val(dr("Je_Hlavni") & "") = 1 Then
                    Me.ChkHlavni.Checked = True
                Else
                    Me.ChkHlavni.Checked = False
                End If
                If Val(dr("Je_Overeny") & "") = 1 Then
                    Me.ChkOverenyUcet.Checked = True
                Else
                    Me.ChkOverenyUcet.Checked = False
                End If
            Else
                'New account, set default currency
                Ciselniky.Ciselnik.FillList(19, Me.CboMena, 2, Core.Setting.SettingForMenaKurz.HlavniObchodniMena, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
            End If
            ' The reader is closed before AX_Zamek1.Init runs, so the shared connection is free
            ' for it.
            Database.Close(dr, cmd)

            'Uzamknutí formu na začátku !
            Me.AX_Zamek1.Init(Me.ID, Core.DBTables.SYSTEM_Kontakty_CislaUctu, Core.DBFields.SYSTEM_Kontakty_CislaUctu_ID)

        Catch ex As Exception
            ' Load errors are reported, and the form still opens with whatever was filled in up to
            ' that point.
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Saving happens in the Closing handler, which may cancel this close and keep the dialog open.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing with Cancel makes the Closing handler delete the row when AddNewMode is set.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region



#Region "Uložení dat"
    ''' <summary> Procedura pro uložení dat. </summary>
    Public Function Ulozit() As Boolean
        Dim cmd As SqlCommand
        Dim iHlavni, iOvereny As Integer
        Dim iTypUctu As Integer
        Dim tran As SqlTransaction = Nothing
        Try
            ' Both UPDATEs pass this transaction. A command on the connection without it would
            ' fail while the transaction is open.
            tran = Database.Connection.BeginTransaction()
            If Me.ChkHlavni.Checked Then
                ' Clears the main flag on every account of the contact before this one is saved,
                ' so at most one account per contact stays main. Both updates run in one
                ' transaction, so if the second one fails, the first is rolled back.
                cmd = New SqlCommand("UPDATE  SYSTEM_Kontakty_CislaUctu SET Je_Hlavni=0 where KontaktID=" & iIDKontakt, tran.Connection, tran)
                cmd.ExecuteNonQuery()
            End If

            ' If neither option is checked, iTypUctu stays 0 and 0 is saved.
            If Me.OptTuzemUcet.Checked Then
                iTypUctu = 1
            ElseIf Me.OptZahrUcet.Checked Then
                iTypUctu = 2
            End If

            If Me.ChkHlavni.Checked Then
                iHlavni = 1
            Else
                iHlavni = 0
            End If

            If Me.ChkOverenyUcet.Checked Then
                iOvereny = 1
            Else
                iOvereny = 0
            End If

            ' CisloUctu stores the leading number that Val reads from the normalized text, e.g.
            ' Val("19-2000") gives 19. CisloUctu_Text keeps the full text. BankaID is written as
            ' -1 on every save. If no currency is selected, SelectedItem is Nothing, the catch
            ' rolls back, and the dialog stays open.
            cmd = New SqlCommand("UPDATE SYSTEM_Kontakty_CislaUctu SET KontaktID=" & iIDKontakt & _
                                 ", CisloUctu_Predcisli=@Predcisli" & _
                                 ", CisloUctu_Text=@CisloUctuText" & _
                                 ", CisloUctu=" & Val(UtilsString.Normalize(Me.TxtUcet.Text)) & _
                                 ", CisloUctu_KodBanky=@KodBanky" & _
                                 ", BankaID=-1, Banka_Text=@BankaText" & _
                                 ", Swift=@Swift" & _
                                 ", IBAN=@Iban" & _
                                 ", ID_Mena=" & Val(Me.CboMena.SelectedItem.DataValue) & _
                                 ", Poznamka=@Poznamka" & _
                                 ", TypUctu=" & iTypUctu & _
                                 ", Je_Hlavni=" & iHlavni & _
                                 ", Je_Overeny=" & iOvereny & _
                                 " where  ID = " & Me.ID, tran.Connection, tran)
            cmd.Parameters.AddWithValue("@Predcisli", Me.TxtPredcisli.Text)
            cmd.Parameters.AddWithValue("@CisloUctuText", UtilsString.Normalize(Me.TxtUcet.Text))
            ' Trim and Replace remove all spaces from the bank code, SWIFT and IBAN, e.g. "CZ65
            ' 0800" is saved as "CZ650800".
            cmd.Parameters.AddWithValue("@KodBanky", Trim(Me.TxtKodBanky.Text).Replace(" ", ""))
            cmd.Parameters.AddWithValue("@BankaText", Trim(Me.TxtBankaAdresa.Text))
            cmd.Parameters.AddWithValue("@Swift", Trim(Me.TxtSwift.Text).Replace(" ", ""))
            cmd.Parameters.AddWithValue("@Iban", Trim(Me.TxtIban.Text).Replace(" ", ""))
            cmd.Parameters.AddWithValue("@Poznamka", Trim(Me.TxtPoznamka.Text))
            cmd.ExecuteNonQuery()
            ' The commit makes the main-flag reset and this update take effect together.
            tran.Commit()
            Database.Close(cmd)
            Return True
        Catch ex As Exception
            ' After a commit or rollback, a transaction's Connection is Nothing. The check skips
            ' the rollback when the transaction is already finished or was never started.
            If tran IsNot Nothing AndAlso tran.Connection IsNot Nothing Then tran.Rollback()
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Return False
        End Try
    End Function

    Private Sub Add_BankUcet_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyClass.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                ' A failed validation cancels the close, so the dialog stays open. Errors inside
                ' Ulozit are reported and also keep the dialog open.
                If ValidateForm() Then
                    If Not Ulozit() Then e.Cancel = True
                Else
                    e.Cancel = True
                End If
            Case Else
                ' Any result other than OK, including Cancel, deletes the row in add-new mode.
                ' Nothing is deleted when editing an existing account.
                If AddNewMode Then DeleteOnCancelNew()
        End Select
    End Sub

    Private Sub DeleteOnCancelNew()
        ' Runs outside any transaction, directly on the shared connection, and removes the row by
        ' ID.
        Dim cmdInsert As SqlCommand = New SqlCommand("DELETE SYSTEM_Kontakty_CislaUctu WHERE ID=" & Me.ID, Database.Connection)
        cmdInsert.ExecuteNonQuery()
        Database.Close(cmdInsert)
    End Sub

    Private Function ValidateForm() As Boolean
        'Pokud je účet tuzemský pak číslo účtu a kód banky jsou povinné.
        If OptTuzemUcet.Checked AndAlso Len(Trim(Me.TxtIban.Text)) < 1 Then
            If Len(Trim(Me.TxtUcet.Text)) < 1 Then
                MsgboxTranslated("Není zadáno číslo účtu.", MsgBoxStyle.Information, Nothing, "")
                Me.TxtUcet.Focus()
                Return (False)
            End If
            If Len(Trim(Me.TxtKodBanky.Text)) < 1 Then
                MsgboxTranslated("Není zadán kód banky.", MsgBoxStyle.Information, Nothing, "")
                Me.TxtKodBanky.Focus()
                Return (False)
            End If
        End If
        Return (True)
    End Function

    Private Function GetIban(ByVal ID_Banka As Integer) As String
        'Obecná funkce pro získaní IBanu
        Dim cmd As New SqlClient.SqlCommand("SELECT IBAN from SYSTEM_Kontakty_CislaUctu WHERE " & _
                                            "     KontaktID=" & iIDKontakt & " AND " & _
                                            "           BankaID=" & ID_Banka, Database.Connection)
        Dim sIBan As String = Trim(cmd.ExecuteScalar & "")
        Database.Close(cmd)
        Return (sIBan)
    End Function
#End Region

#Region "Uzamykání"
    ''' <summary>
    ''' Raised by AX_Zamek1 after Init. It makes every data control read-only or disabled. The OK
    ''' and Cancel buttons stay usable.
    ''' </summary>
    Private Sub AX_Zamek1_OnDisableControls() Handles AX_Zamek1.OnDisableControls
        Me.OptTuzemUcet.Enabled = False
        Me.OptZahrUcet.Enabled = False
        Me.CboMena.Enabled = False
        Me.TxtPoznamka.ReadOnly = True
        Me.TxtUcet.ReadOnly = True
        Me.TxtPredcisli.ReadOnly = True
        Me.TxtKodBanky.ReadOnly = True

        Me.TxtSwift.ReadOnly = True
        Me.TxtIban.ReadOnly = True
        Me.TxtBankaAdresa.ReadOnly = True

        Me.ChkHlavni.Enabled = False
        Me.ChkOverenyUcet.Enabled = False
    End Sub

    ''' <summary>
    ''' Reverses OnDisableControls for the same list of controls. A new field must be added to both
    ''' handlers.
    ''' </summary>
    Private Sub AX_Zamek1_OnEnableControlst() Handles AX_Zamek1.OnEnableControlst
        Me.OptTuzemUcet.Enabled = True
        Me.OptZahrUcet.Enabled = True
        Me.CboMena.Enabled = True
        Me.TxtPoznamka.ReadOnly = False
        Me.TxtUcet.ReadOnly = False
        Me.TxtPredcisli.ReadOnly = False
        Me.TxtKodBanky.ReadOnly = False

        Me.TxtSwift.ReadOnly = False
        Me.TxtIban.ReadOnly = False
        Me.TxtBankaAdresa.ReadOnly = False

        Me.ChkHlavni.Enabled = True
        Me.ChkOverenyUcet.Enabled = True
    End Sub
#End Region

#Region "Načtení dat z ciselníku + definice"
    ''' <summary>
    ''' Domestic accounts pick a bank from list 1, and all others, including when neither option is
    ''' checked, pick from list 53. A cn_ID of -1 means nothing was chosen, and the fields are left
    ''' unchanged.
    ''' </summary>
    Private Sub TxtBankaAdresa_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtBankaAdresa.EditorButtonClick
        If e.Button.Key = "Get" Then
            Dim odpoved As Core.CoreOld.structure_CntrResponse
            If OptTuzemUcet.Checked Then
                odpoved = Ciselnik.GetCiselnik(1, 1, Me, "")
            Else
                odpoved = Ciselnik.GetCiselnik(53, 1, Me, "")
            End If
            If odpoved.cn_ID <> -1 Then
                If OptTuzemUcet.Checked Then
                    TxtBankaAdresa.Tag = odpoved.cn_ID
                    ' Domestic picks also fill the bank code from column 2 of the chosen item. Tag
                    ' keeps the item ID, but Ulozit never reads it.
                    TxtBankaAdresa.Text = odpoved.cn_Value_1
                    'Kod banky
                    TxtKodBanky.Text = Ciselniky.Ciselnik.GetItem(odpoved.cn_ID, 2)
                Else
                    TxtBankaAdresa.Tag = odpoved.cn_ID
                    ' Value 1 goes on the first line and values 2 to 6 follow with no separator.
                    ' The bank code is cleared for these accounts.
                    TxtBankaAdresa.Text = odpoved.cn_Value_1 & vbCrLf & odpoved.cn_Value_2 & odpoved.cn_Value_3 & odpoved.cn_Value_4 & odpoved.cn_Value_5 & odpoved.cn_Value_6
                    TxtKodBanky.Text = ""
                End If
            End If
        End If
    End Sub
#End Region

End Class
