' Edits one existing DOKLADY_Factoring row, chosen by ID, in a dialog. Each constructor stores the
' IDs and mode, then calls Nacist to fill the controls from the row. In add mode the stored
' currency and amount are replaced with defaults. Closing with OK runs ValidateForm and then
' Ulozit, which writes the row back with an UPDATE. Closing any other way in add mode deletes the
' row, so a new row that is never confirmed does not remain.
Option Explicit On
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Imports Ixleza.Controls
Imports Core.NETCore.Database
Public Class AddPolozkaFactoring
  Inherits Ixleza.Controls.IForm
    
    ''' <summary>
    ''' Primary key of the edited row. The row must already exist, because Ulozit only updates it
    ''' and a cancelled add deletes it.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Written to ID_Factoring on save. The two-argument constructor leaves it at -1, so that -1 is
    ''' what gets saved.
    ''' </summary>
    Private iIDFactoring As Integer = -1
    ''' <summary>
    ''' When True, Nacist uses default values, Ulozit also stamps Datum, and a cancel deletes the
    ''' row. Ulozit sets it back to False.
    ''' </summary>
    Private AddNewMode As Boolean = False


    Public Sub New(ByVal ID As Integer, ByVal IDFactoring As Integer, ByVal AddNewMode As Boolean)
        ' TĂ­mto hovor je vyĹľadovĂˇn designerem.
        InitializeComponent()
        ' Po vytvoĹ™enĂ­ InitializeComponent(), pĹ™idejte libovolnĂ˝ inicializaÄŤnĂ­ kĂłd.
        iID = ID
        iIDFactoring = IDFactoring
        Me.AddNewMode = AddNewMode
        Nacist()
        Loaded = True
    End Sub

  ''' <summary>
  ''' Unlike the other constructor, this one sets the mode before assigning iID. Both values are set
  ''' before Nacist reads them, so the order makes no difference.
  ''' </summary>
  Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
    ' TĂ­mto hovor je vyĹľadovĂˇn designerem.
    InitializeComponent()
    Me.AddNewMode = AddNewMode
    ' Po vytvoĹ™enĂ­ InitializeComponent(), pĹ™idejte libovolnĂ˝ inicializaÄŤnĂ­ kĂłd.
    iID = ID
    Nacist()
    Loaded = True
  End Sub

  ''' <summary>
  ''' Set only at the end of each constructor, after Nacist has filled the controls.
  ''' </summary>
  Private Loaded As Boolean = False

    Private Sub Nacist()
        ' If no row matches iID, every control keeps its designer value, and only the add-mode
        ' document lookup below can still run.
        Dim SQLCmd As New SqlCommand("SELECT ID_Mena,Castka,ID_Doklad,Poznamka from DOKLADY_Factoring where ID=" & iID, Connection)
        Dim SQLRead As SqlDataReader = SQLCmd.ExecuteReader

        If SQLRead.Read Then

            If AddNewMode = False Then
                NETCore.Ciselniky.Ciselnik.FillList(19, CboMena, 2, Val(SQLRead.Item("ID_Mena") & ""), True, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
                nm_CastkaCizi.Text = Format(cSysnum(SQLRead.Item("Castka") & ""), "# ### ##0.000")
                AX_Doklad1.IDDoklad = Val(SQLRead.Item("ID_Doklad") & "")

            Else
                ' Add mode ignores the stored currency and amount. It preselects the main trading
                ' currency and an amount of 0, so the user or SelectDoklad must supply them.
                NETCore.Ciselniky.Ciselnik.FillList(19, CboMena, 1, Setting.SettingForMenaKurz.HlavniObchodniMena, True, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
                nm_CastkaCizi.Text = 0
                AX_Doklad1.IDDoklad = -1
            End If

            ' The note is loaded from the row in both modes.
            TxtPoznamka.Text = Trim(SQLRead.Item("Poznamka") & "")

        End If
        Database.Close(SQLRead, SQLCmd)
        ' In add mode IDDoklad was just set to -1, so this lookup always runs when a row was
        ' found.
        If AddNewMode = True And AX_Doklad1.IDDoklad < 1 Then
            ' Vyber posledniho zuctovaneho dokladu
            AX_Doklad1.GetDoklad()
        End If
    End Sub

    ''' <summary>
    ''' Both branches write the same columns from the controls. Add mode also sets Datum to the
    ''' server's current time. The note goes in as a parameter.
    ''' </summary>
    Sub Ulozit()
        Select Case AddNewMode
            Case False
                Dim SQLCmd As New SqlCommand("UPDATE DOKLADY_Factoring SET ID_Mena=" & CboMena.SelectedItem.DataValue & ", " & _
                                            "Castka=" & cSQLnum(cSysnum(nm_CastkaCizi.Text)) & ", " & _
                                             "Poznamka=@Poznamka, " & _
                                             "ID_Doklad=" & AX_Doklad1.IDDoklad & ", " & _
                                           "ID_Factoring=" & iIDFactoring & " where ID=" & iID, Connection)
                SQLCmd.Parameters.AddWithValue("@Poznamka", Trim(TxtPoznamka.Text))
                SQLCmd.ExecuteNonQuery()
                Database.Close(SQLCmd)
            Case True
                Dim SQLCmd As New SqlCommand("UPDATE DOKLADY_Factoring SET ID_Mena=" & CboMena.SelectedItem.DataValue & ", " & _
                                            "Castka=" & cSQLnum(cSysnum(nm_CastkaCizi.Text)) & ", " & _
                                             "Datum=getdate(), " & _
                                             "Poznamka=@Poznamka, " & _
                                             "ID_Doklad=" & AX_Doklad1.IDDoklad & ", " & _
                                           "ID_Factoring=" & iIDFactoring & " where ID=" & iID, Connection)
                SQLCmd.Parameters.AddWithValue("@Poznamka", Trim(TxtPoznamka.Text))
                SQLCmd.ExecuteNonQuery()
                Database.Close(SQLCmd)
        End Select
        ' Clearing the mode means a later non-OK close will not delete the row that was just
        ' saved.
        AddNewMode = False
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in order: currency, amount, then document. The first failure shows its message
    ''' and returns False. A zero amount is rejected, but a negative amount passes.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If CboMena.SelectedItem.DataValue < 1 Then
            UI.MsgboxTranslated("Měna je povinný údaj.", MsgBoxStyle.Information, Nothing, "")
            CboMena.Focus()
            Return False
        End If


        If cSysnum(nm_CastkaCizi.Value) = 0 Then
            UI.MsgboxTranslated("Částka je povinný údaj.", MsgBoxStyle.Information, Nothing, "")
            nm_CastkaCizi.Focus()
            nm_CastkaCizi.SelectAll()
            Return False
        End If

        If AX_Doklad1.IDDoklad < 1 Then
            UI.MsgboxTranslated("Vazba na doklad je povinná.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' If validation fails on OK, e.Cancel keeps the dialog open for correction. Any result other
    ''' than OK, in add mode, removes the pre-created row.
    ''' </summary>
    Private Sub Add_Uhrada_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Select Case DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then

                    Ulozit()
                Else
                    e.Cancel = True
                End If
            Case Else
                If AddNewMode Then
                    DeleteOnCancelNew()
                End If
        End Select

    End Sub

    Private Sub DeleteOnCancelNew()
        DeleteRecord("DOKLADY_Factoring", iID, False, "")
    End Sub

    ''' <summary>
    ''' Picking a document prefills the amount with what remains to be paid in foreign currency. It
    ''' then selects that document's foreign currency, which replaces the earlier currency choice.
    ''' </summary>
    Private Sub AX_Doklad1_SelectDoklad(ByVal ID As Integer) Handles AX_Doklad1.SelectDoklad
        nm_CastkaCizi.Value = Format(Doklady.UniversalController.Castka(ID).Castka_ZbyvaUhradit_Cizi, "# ### ##0.000")
        NETCore.Ciselniky.Ciselnik.FillList(19, CboMena, 1, Doklady.UniversalController.Castka(ID).IDMenaCizi, False, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
    End Sub


End Class
