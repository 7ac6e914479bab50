' Edits one UCTO_Denik journal row, chosen by ID, in a dialog. The constructor loads that row into
' the controls: the MD and DL accounts, the amount, the item type, the two dates, the linked
' document, the user name and the opening-state flag. It also fills the type list from
' UCTO_Denik_CIS_TypyPolozek. Closing with OK runs ValidateForm and then Ulozit, and either one
' failing cancels the close so the user can correct the form. Closing any other way calls
' DeleteOnCancelNew when AddNewMode is set.
Imports System.Reflection
Imports Core
Imports Core.NETCore.Database

Public Class Add_PolozkaDenikuOld
    Private AddNewMode As Boolean = False
    Private iID As Integer = -1
    Sub New(ID As Integer, AddNewMode As Boolean)

        ' This call is required by the designer.
        InitializeComponent()
        ' iID is used by every later query, so it must be set before Nacist runs.
        iID = ID
        Me.AddNewMode = False  'stejný mode
        Nacist()
    End Sub

#Region "Nacist"

    Private Sub Nacist()
        Try
            Dim rs As New ADODB.Recordset
            ' In ADO, 2 and 3 are a dynamic cursor with optimistic locking. Appending "" turns
            ' DBNull fields into empty strings before Trim, Val and cSysnum read them.
            rs.Open("SELECT * FROM UCTO_Denik where ID=" & iID, CurrentConnection.mdCurrent.ADO, 2, 3)
            If rs.EOF = False Then
                UCT_MD.Init(Trim(rs.Fields("UCT_MD").Value & ""))
                UCT_DL.Init(Trim(rs.Fields("UCT_DL").Value & ""))
                TxtCastka.Text = cSysnum(rs.Fields("UCT_MD_Castka").Value & "")
                ' A null ID_Typ becomes 0 through Val. Unless some type has ID 0, no item matches,
                ' and NacistTypy falls back to the placeholder.
                NacistTypy(Val(rs.Fields("ID_Typ").Value & ""))
                DT_Operace.Value = rs.Fields("Datum").Value
                DT_Vyhotoveni.Value = rs.Fields("Datum_Vyhotoveni").Value
                ' Rows with a non-empty GUID keep their type locked; only rows without one let the
                ' user change it.
                If Trim(rs.Fields("GUID").Value & "") <> "" Then
                    CboTyp.Enabled = False
                Else
                    CboTyp.Enabled = True
                End If
                AX_Doklad1.IDDoklad = Val(rs.Fields("ID_Doklad").Value & "")
                LblOsoba.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(rs.Fields("UD_Uzivatel").Value & ""))

                'zda se počítá do obratu
                chkPocitatJakoPocatecniStav.Checked = IIf(Val(rs.Fields("PocitatvPocatecnimStavu").Value & "") = 1, True, False)

            End If

            rs.Close()
            rs = Nothing
            'nacteme mni a kurz
            LBlMena.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Setting.SettingForMenaKurz.HlavniObchodniMena, Core.NETCore.Ciselniky.CiselnikMenyEnum.Zkratka)

        Catch ex As Exception
            ' Errors are reported and the dialog stays open, so controls that were not reached
            ' keep their designer defaults.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
#End Region

#Region "Ulozit"

    ''' <summary>
    ''' Re-reads the row and copies the control values back. If the ID no longer exists, nothing is
    ''' written and no error is raised.
    ''' </summary>
    Private Sub Ulozit()
        Dim rs As New ADODB.Recordset
        Try
        rs.Open("SELECT * FROM UCTO_Denik where ID=" & iID, CurrentConnection.mdCurrent.ADO, 2, 3)
        If rs.EOF = False Then
            rs.Fields("UCT_MD").Value = UCT_MD.Ucet.Ucet
            rs.Fields("UCT_DL").Value = UCT_DL.Ucet.Ucet
            rs.Fields("UCT_MD_Castka").Value = cSysnum(TxtCastka.Text)
            ' The same amount goes to both the MD and DL sides, so the entry always balances.
            rs.Fields("UCT_DL_Castka").Value = cSysnum(TxtCastka.Text)
            ' Choosing the placeholder stores -1 as ID_Typ.
            rs.Fields("ID_Typ").Value = CboTyp.SelectedItem.DataValue
            rs.Fields("Datum").Value = DT_Operace.Value
            rs.Fields("Datum_Vyhotoveni").Value = DT_Vyhotoveni.Value
            rs.Fields("ID_Doklad").Value = AX_Doklad1.IDDoklad
            ' The creating user is written only when AddNewMode is set, so edits keep the original
            ' UD_Uzivatel.
            If AddNewMode Then
                rs.Fields("UD_Uzivatel").Value = CurrentConnection.mdCurrent.User.ID
            End If
            rs.Fields("PocitatvPocatecnimStavu").Value = IIf(chkPocitatJakoPocatecniStav.Checked, 1, 0)
            rs.Update()

        End If
        Finally
            ' If Update threw, pending field changes are discarded before Close. The exception
            ' still reaches the Closing handler, which keeps the dialog open.
            If rs.State <> ADODB.ObjectStateEnum.adStateClosed Then
                If rs.EditMode <> ADODB.EditModeEnum.adEditNone Then rs.CancelUpdate()
                rs.Close()
            End If
            rs = Nothing
        End Try
    End Sub

#End Region

#Region "Funkce"

    ''' <summary>
    ''' Rebuilds the list with a -1 placeholder at index 0, then selects the first item whose
    ''' DataValue equals ID. If nothing matches, index 0 is selected. For example, ID 5 selects the
    ''' type with ID 5, and ID 0 selects the placeholder.
    ''' </summary>
    Private Sub NacistTypy(ID As Integer)
        Try
            CboTyp.Items.Clear()
            Dim rs As New ADODB.Recordset
            Dim i As Integer
            rs.Open("SELECT * from UCTO_Denik_CIS_TypyPolozek ", CurrentConnection.mdCurrent.ADO, 2, 3)
            CboTyp.Items.Add(-1, "<---<není>--->")
            Do While Not rs.EOF
                CboTyp.Items.Add(rs.Fields("ID").Value, rs.Fields("Nazev").Value)
                rs.MoveNext()
            Loop
            rs.Close()

            For i = 0 To CboTyp.Items.Count - 1
                If CboTyp.Items(i).DataValue = ID Then
                    CboTyp.SelectedIndex = i
                    Exit Sub
                End If
            Next
            CboTyp.SelectedIndex = 0
        Catch
            Ixleza.Controls.UI.MsgboxTranslated("Chyby při načítání forem úhrady : " & Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub

#End Region

#Region "Button"

    ''' <summary>
    ''' Only sets the result. Validation and saving happen in the Closing handler, which can cancel
    ''' this close.
    ''' </summary>
    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "Pomocne"

    ''' <summary>
    ''' Sends a statement for row iID through Recordset.Open; no rows are read back.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim rs As New ADODB.Recordset
        rs.Open("DELETE FORM UCTO_Denik WHERE ID=" & iID, CurrentConnection.mdCurrent.ADO, 2, 3)
        rs = Nothing
    End Sub

    'kotrola zadaných položek
    Private Function ValidateForm() As Boolean
        ' Checks run in order and stop at the first failure, so the user sees one message at a
        ' time. A linked document ID below 1 counts as missing.
        If AX_Doklad1.IDDoklad < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Vazba na doklad musí být vytvořena.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        If Core.DateTime.mdDateTime.IsDateTime(DT_Operace.Value) = False Then
            Ixleza.Controls.UI.MsgboxTranslated("Datum účetní operace je povinné.", MsgBoxStyle.Exclamation, Nothing, "")
            DT_Operace.Focus()
            Return False
        End If

        ' Any text that cSysnum converts to 0 is rejected.
        If cSysnum(TxtCastka.Text) = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Částka jo povinná.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        ' The zero-filled account string stands for an account that has not been chosen.
        If UCT_MD.Ucet.Ucet = "000-000-000000-000" Then
            Ixleza.Controls.UI.MsgboxTranslated("Není nastaven účet na straně MD", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        If UCT_DL.Ucet.Ucet = "000-000-000000-000" Then
            Ixleza.Controls.UI.MsgboxTranslated("Není nastaven účet na straně DL", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        Return True
    End Function

#End Region

    Private Sub AddUctoLikvidace_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' OK saves only after validation passes. Any other result, such as Cancel or closing the
        ' window, skips saving.
        Select Case Me.DialogResult
            Case DialogResult.OK
                If ValidateForm() = True Then
                    Try
                        Ulozit()
                    Catch ex As Exception
                        Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
                        e.Cancel = True
                    End Try
                Else
                    e.Cancel = True
                End If
            Case Else
                If AddNewMode = True Then DeleteOnCancelNew()
        End Select

    End Sub

    Private Sub Add_PolozkaDeniku_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

    End Sub
End Class
