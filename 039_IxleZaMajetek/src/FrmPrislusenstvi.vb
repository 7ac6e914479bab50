' Edits one accessory row in MAJETEK_Prislusenstvi that belongs to an asset. The constructor
' stores the row ID, asset ID and mode, then calls Nacist to load the row into the controls.
' Closing with OK validates the name and writes every field back with Ulozit. Closing any other
' way in add-new mode deletes the row, so the row must already exist before the dialog opens, even
' for a new item.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports Ixleza
Imports Infragistics.Shared

Public Class FrmPrislusenstvi

    ''' <summary>
    ''' Row being edited; every SELECT, UPDATE and DELETE here filters on this ID.
    ''' </summary>
    Dim iIDPrislusenstvi As Integer = -1
    Dim iIDMajetek As Integer = -1

    ''' <summary>
    ''' True when the row was created just for this dialog: loading applies defaults, and cancelling
    ''' removes the row.
    ''' </summary>
    Dim AddNewMode As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDMajetek As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()

        'Toto volání je vyžadováno Návrhářem Windows Forms.
        InitializeComponent()

        iIDMajetek = IDMajetek
        iIDPrislusenstvi = ID

        Me.AddNewMode = AddNewMode

        ' Loading runs last because the query depends on the IDs assigned above.
        Nacist()
    End Sub

    Public Sub Nacist()
        Dim cm As SqlClient.SqlCommand
        Dim rdr As SqlClient.SqlDataReader

        cm = New SqlClient.SqlCommand("SELECT * from MAJETEK_Prislusenstvi WHERE ID=" & iIDPrislusenstvi, Core.NETCore.Database.Connection)
        rdr = cm.ExecuteReader

        ' If no row matches the ID, the controls keep their designer values.
        If rdr.Read = True Then

            nmeMnozstvi.Value = Core.NETCore.Database.cSysnum(rdr("Mnozstvi") & "")

            ' The unit list (code list 20) is filled before its Text is set, so the stored unit
            ' can match an entry in the list.
            Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 1, -1, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
            cboMJednotky.Text = Trim(rdr("MJ") & "")

            CboPrislusenstvi.Text = Trim(rdr("Nazev") & "")
            TxtPoznamka.Text = Trim(rdr("Poznamka") & "")


            ' In add-new mode the quantity loaded from the row is replaced with 1 and the first
            ' unit is selected. The empty Catch absorbs the error raised when the unit list has no
            ' items.
            If AddNewMode = True Then
                nmeMnozstvi.Value = 1
                Try
                    cboMJednotky.SelectedIndex = 0
                Catch ex As Exception
                End Try
            End If


        End If

        Core.NETCore.Database.Close(rdr, cm)

        SetTlacitka()
    End Sub

    Private Sub Ulozit()
        Dim cm As SqlClient.SqlCommand

        ' The asset link is rewritten on every save. Texts are passed through CorrectSQLString
        ' with limits of 250, 450 and 20 characters.
        cm = New SqlClient.SqlCommand("UPDATE MAJETEK_Prislusenstvi SET " & _
                                      "ID_Majetek=" & iIDMajetek & ", " & _
                                      "Nazev='" & Core.NETCore.Database.CorrectSQLString(CboPrislusenstvi.Text, 250) & "', " & _
                                      "Poznamka='" & Core.NETCore.Database.CorrectSQLString(TxtPoznamka.Text, 450) & "', " & _
                                      "Mnozstvi=" & Core.NETCore.Database.cSQLnum(CDbl(nmeMnozstvi.Value)) & ", " & _
                                      "MJ='" & Core.NETCore.Database.CorrectSQLString(cboMJednotky.Text, 20) & "' " & _
                                      "WHERE ID=" & iIDPrislusenstvi, Core.NETCore.Database.Connection)
        cm.ExecuteNonQuery()

        Core.NETCore.Database.Close(cm)

    End Sub

    ''' <summary>
    ''' Only the accessory name is required, and whitespace alone counts as empty.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Trim(CboPrislusenstvi.Text & "") = "" Then
            CboPrislusenstvi.Focus()
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(173), MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        Return True
    End Function

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmPrideleni_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Closing fires for every kind of close, including the window's close box. Any result
        ' other than OK takes the Else branch.
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                'Kontrola vyplnění a uložení údajů
                If ValidateForm() = True Then
                    Ulozit()
                Else
                    ' Resetting the result and cancelling keeps the dialog open so the user can
                    ' fill in the name.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If

            Case Else
                'Neuložit změny a zavřít formulář
                If AddNewMode = True Then
                    ' Discards the row that was created in advance for the new item.
                    DeleteOnCancelNew()
                End If
        End Select

    End Sub

    Private Sub DeleteOnCancelNew()
        Dim cm As SqlClient.SqlCommand

        cm = New SqlClient.SqlCommand("DELETE FROM MAJETEK_Prislusenstvi WHERE ID=" & iIDPrislusenstvi, Core.NETCore.Database.Connection)
        cm.ExecuteNonQuery()
        Core.NETCore.Database.Close(cm)
    End Sub

    Private Sub ChkVraceno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub SetTlacitka()
    End Sub

    ' Ciselnik Mj
    Private Sub btnCiselnikMJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCiselnikMJ.Click
        Dim ciz As New Core.Ciselniky.Ciselnik
        Dim newid As Core.CoreOld.structure_CntrResponse

        Dim iMJ As Integer = -1
        ' The current unit's DataValue is passed so the picker knows the current value. It is -1
        ' when nothing is selected.
        If cboMJednotky.SelectedItem IsNot Nothing Then iMJ = CInt(Val(cboMJednotky.SelectedItem.DataValue))
        newid = Core.Ciselniky.Ciselnik.GetCiselnik(20, iMJ, Me, "")
        ' A returned cn_ID of -1 means no choice was made. Otherwise the list is refilled using
        ' the returned ID.
        If newid.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 1, newid.cn_ID, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If

    End Sub

    ' Pro antipulzní chování numer.editboxu. Dvojklik - označí obsah editboxu
    Private Sub nmeMnozstvi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.GotFocus
        Try
            ' Selecting the whole value on focus means typing replaces the old quantity.
            nmeMnozstvi.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

End Class
