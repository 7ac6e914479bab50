' Edits one UZIVATELE_Skoleni row for a user in a dialog. The constructor stores the row ID, the
' user ID and a style. Style 1 loads the row through Fill, and style 0 just checks rbZkouska. The
' two radio buttons choose which code list (11007 for rbZkouska, 11008 for rbSkoleni) fills
' cboTyp. The Typ column stores which button is checked. btnOK validates the form, writes every
' field back with one UPDATE and returns DialogResult.OK; otherwise the Cancel set in Init stands.
Imports Ixleza.Controls

Namespace Zamestnanci
Public Class frm_Skoleni_Edit

    Private _ID As Long
    Private _IDUser As Long
    Private _Style As Byte

    Public Sub New(ByVal Style As Byte, ByVal IDUser As Long, ByVal IDRow As Long)
        InitializeComponent()
        Init(Style, IDUser, IDRow)
    End Sub

    Private Sub Init(ByVal Style As Byte, ByVal IDUser As Long, ByVal ID As Long)
        _ID = ID
        _IDUser = IDUser
        _Style = Style
        ' Cancel is set up front, so the form reports Cancel unless btnOK finishes the save.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' Style values other than 0 or 1 leave both radio buttons unchecked and cboTyp unfilled.
        Select Case Style
            Case 0 : Me.rbZkouska.Checked = True
            Case 1 : Fill()
        End Select
    End Sub

    Private Sub Fill()

        Dim Data As New SqlClient.SqlDataAdapter("SELECT * FROM UZIVATELE_Skoleni WHERE ID = " & _ID, Core.NETCore.Database.Connection)
        Dim [Set] As New DataSet
        Data.Fill([Set])
        Core.NETCore.Database.Close(Data)

        ' Expects the query to return a row; if no row has this ID, Rows(0) throws.
        With [Set].Tables(0).Rows(0)
            ' Typ 1 selects rbSkoleni and any other value selects rbZkouska. Checking the button
            ' fires its handler, which fills cboTyp with nothing selected. The FillList call after
            ' it then refills the list with the stored Druh selected, so this order matters.
            If .Item("Typ") = 1 Then
                Me.rbSkoleni.Checked = True
                Core.NETCore.Ciselniky.Ciselnik.FillList(11008, Me.cboTyp, 1, .Item("Druh"), True, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
            Else
                Me.rbZkouska.Checked = True
                Core.NETCore.Ciselniky.Ciselnik.FillList(11007, Me.cboTyp, 1, .Item("Druh"), True, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
            End If
            ' Appending "" turns a DBNull column into an empty string instead of failing.
            Me.tSpecifikace.Text = .Item("Specifikace") & ""
            Me.cboPlatnostOd.Text = .Item("PlatnostOd") & ""
            ' Setting this fires chckNeomezenaPlatnost_CheckedChanged, which enables or disables
            ' cboPlatnostDo to match.
            Me.chckNeomezenaPlatnost.Checked = .Item("PlatnostNeomezena")
            Me.cboPlatnostDo.Text = .Item("PlatnostDo") & ""
        End With

        [Set].Dispose()
        [Set] = Nothing
        Data.Dispose()
        Data = Nothing

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Checks run in order: valid-from date, then valid-to date unless unlimited, then type.
        ' The first failure shows a message, focuses that control and keeps the dialog open.
        If Not IsDate(Me.cboPlatnostOd.Text) Then
            UI.MsgboxTranslated("Nebyla vyplněna platnost od. ", MsgBoxStyle.Exclamation, Nothing, "")
            Me.cboPlatnostOd.Select()
            Exit Sub
        End If

        If Not Me.chckNeomezenaPlatnost.Checked And Not IsDate(Me.cboPlatnostDo.Text) Then
            UI.MsgboxTranslated("Byla vybrána omezená platnost a nebylo vyplněno datum. ", MsgBoxStyle.Exclamation, Nothing, "")
            Me.cboPlatnostDo.Select()
            Exit Sub
        End If

        If Me.cboTyp.SelectedItem Is Nothing Then
            UI.MsgboxTranslated("Nebyl vybrán druh. ", MsgBoxStyle.Exclamation, Nothing, "")
            Me.cboTyp.Select()
            Exit Sub
        End If

        ' Typ is written as 0 for rbZkouska and 1 otherwise, matching how Fill reads it back. When
        ' validity is unlimited, PlatnostDo gets a literal NULL and the SQL has no @PlatnostDo.
        Dim Sqlcomm As New SqlClient.SqlDataAdapter("UPDATE UZIVATELE_Skoleni SET " & _
                                       "ID_Uzivatel = " & _IDUser & ", " & _
                                       "Typ = " & IIf(Me.rbZkouska.Checked, 0, 1) & ", " & _
                                       "Druh = @Druh, " & _
                                       "Specifikace = @Specifikace, " & _
                                       "PlatnostOd = @PlatnostOd, " & _
                                       "PlatnostNeomezena = " & IIf(Me.chckNeomezenaPlatnost.Checked, 1, 0) & ", " & _
                                       "PlatnostDo = " & IIf(Me.chckNeomezenaPlatnost.Checked, "NULL", "@PlatnostDo") & " " & _
                                       "WHERE ID = " & _ID, Core.NETCore.Database.Connection)
        Sqlcomm.SelectCommand.Parameters.AddWithValue("@Druh", Me.cboTyp.SelectedItem.DataValue)
        Sqlcomm.SelectCommand.Parameters.AddWithValue("@Specifikace", Me.tSpecifikace.Text)
        Sqlcomm.SelectCommand.Parameters.AddWithValue("@PlatnostOd", Me.cboPlatnostOd.Text)
        ' @PlatnostDo is added only when the statement refers to it.
        If Not Me.chckNeomezenaPlatnost.Checked Then
            Sqlcomm.SelectCommand.Parameters.AddWithValue("@PlatnostDo", Me.cboPlatnostDo.Text)
        End If
        Sqlcomm.SelectCommand.ExecuteNonQuery()
        Core.NETCore.Database.Close(Sqlcomm)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCisDruh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisDruh.Click
        ' Opens the picker for the list that matches the checked radio button, preselecting the
        ' current DataValue, or -1 when nothing is selected.
        Dim iskd As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(IIf(Me.rbZkouska.Checked, 11007, 11008), If(Me.cboTyp.SelectedItem Is Nothing, -1, Me.cboTyp.SelectedItem.DataValue), Me, "")
        ' Any cn_ID other than -1 refills cboTyp with that entry selected; -1 leaves the combo as
        ' it was.
        If iskd.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(IIf(Me.rbZkouska.Checked, 11007, 11008), Me.cboTyp, 1, iskd.cn_ID, False, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
        End If
    End Sub

    Private Sub rbZkouska_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbZkouska.CheckedChanged
        ' Unchecking the other radio button also raises CheckedChanged, so only the newly checked
        ' one reloads cboTyp.
        If sender.checked = True Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(11007, Me.cboTyp, 1, -1, True, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
        End If
    End Sub

    Private Sub rbSkoleni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSkoleni.CheckedChanged
        If sender.checked = True Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(11008, Me.cboTyp, 1, -1, True, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
        End If
    End Sub

    Private Sub chckNeomezenaPlatnost_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chckNeomezenaPlatnost.CheckedChanged
        ' When validity is unlimited, the to-date box is disabled. Its text stays, but btnOK
        ' neither validates nor saves it.
        If sender.checked = True Then
            Me.cboPlatnostDo.Enabled = False
        Else
            Me.cboPlatnostDo.Enabled = True
        End If
    End Sub

End Class
End Namespace
