' Edits one bonus-points profile row, found by the form's ID, together with the set of brands that
' profile is limited to. The constructor loads the profile fields, then rebuilds the brand list
' from the products table and checks the brands stored for the profile. Closing with OK writes the
' fields back and replaces the stored brand rows. Closing any other way deletes the profile and
' its brands when the form was opened in new mode. The two checkboxes decide, through
' SetButtonLayout, whether the margin percentage and the brand list can be edited.
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports Core.Shared.Types
Imports Infragistics.Win
Imports Ixleza.Contacts.SharedFinance.Types
Public Class frmAddBonusProfile

    ''' <summary>
    ''' When True, the start date is set to the current time after loading, and closing without OK
    ''' deletes the profile row and its brand rows.
    ''' </summary>
    Dim NewMode As Boolean = False


    Sub New(ByVal ID As Integer, ByVal NewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ID = ID

        ' Both amount labels show the current currency abbreviation, and the two hint labels reuse
        ' it after the default point values from the bonus-program settings.
        Me.lblMena1.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        Me.lblMena2.Text = Me.lblMena1.Text
        Me.NewMode = NewMode
        Me.lblBodZakladniProdej.Text = "(Obvykle" & Core.Setting.SettingForBonusovyProgram.HodnotaBoduProFaktury & " " & Me.lblMena1.Text & ") "
        Me.lblBodZakladniVraceni.Text = "(Obvykle" & Core.Setting.SettingForBonusovyProgram.HodnotaBoduProDobropis & " " & Me.lblMena1.Text & ") "
        ' NewMode is assigned before loading, and the start date is overwritten only after
        ' loading, so the value read from the row does not win.
        Nacist()

        If Me.NewMode = True Then
            Me.dtFrom.Value = Now
        End If
        ' Needed even after loading, because if the loaded values leave the checkboxes unchanged,
        ' no CheckedChanged event fires to set the enabled states.
        SetButtonLayout()
    End Sub
    ''' <summary>
    ''' If no row matches the ID, the controls keep their designer defaults and only the brand list
    ''' is rebuilt.
    ''' </summary>
    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim rd As SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "SELECT  *  FROM SYSTEM_Kontakty_BonusPointsProfiles WHERE ID=" & Me.ID
            rd = cmd.ExecuteReader
            If rd.Read Then
                ' Appending "" turns a DBNull column into an empty string before Trim and Val.
                Me.txtNazev.Text = Trim(rd("Name") & "")
                Me.dtFrom.Value = rd("ValidFrom")
                Me.dtTo.Value = rd("ValidTo")
                Me.nmValuPerPoint.Value = Core.NETCore.Database.cSysnum(rd("HodnotaProdej") & "")
                Me.nmValuPerPointReturn.Value = Core.NETCore.Database.cSysnum(rd("HodnotaVraceni") & "")
                ' Any nonzero stored flag checks the box, and NULL or empty reads as 0, which
                ' leaves it unchecked.
                Me.chkMarze.Checked = IIf(Val(rd("OmezitMarzi") & "") <> 0, True, False)
                Me.nmMarze.Value = Core.NETCore.Database.cSysnum(rd("OmezitMarziProcenta") & "")
                Me.chkVyrobci.Checked = IIf(Val(rd("OmezitVyrobce") & "") <> 0, True, False)
            End If
            ' The reader is closed first because the brand queries run on the same shared
            ' connection.
            rd.Close()
            NacistVyrobce()
        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(rd, cmd)
        End Try

    End Sub


    ''' <summary>
    ''' Stored brand names that are no longer in the rebuilt list are skipped, so they stay
    ''' unchecked and are dropped at the next save.
    ''' </summary>
    Private Sub NacistVyrobce()
        LoadBrandsList()

        Dim cmd As New SqlClient.SqlCommand
        Dim rd As SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "SELECT * FROM SYSTEM_Kontakty_BonusPointsProfiles_Brands with (nolock) WHERE ID_Profile=" & Me.ID & "  "
            rd = cmd.ExecuteReader
            While rd.Read
                Dim BrandId As String = Trim(rd("BrandName") & "")
                If BrandId.Length > 0 AndAlso Me.lstBrands.Items.Exists(BrandId) Then
                    Me.lstBrands.Items(BrandId).CheckState = CheckState.Checked
                End If
            End While
            rd.Close()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(rd, cmd)
        End Try


    End Sub

    ''' <summary>
    ''' Each item's key is the trimmed brand name. UlozitVyrobce saves that key, and NacistVyrobce
    ''' matches stored names against it.
    ''' </summary>
    Private Sub LoadBrandsList()
        Dim cmd As New SqlClient.SqlCommand
        Dim rd As SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            Me.lstBrands.Items.Clear()
            Me.lstBrands.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
            Me.lstBrands.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty

            cmd.CommandText = "SELECT TecDoc_BrandName as Vyrobce , count(ID) as Pocet FROM SKLAD_Produkty with (nolock)  WHERE ID_Level=1 GROUP BY TecDoc_BrandName ORDER BY TecDoc_BrandName "
            rd = cmd.ExecuteReader
            While rd.Read
                ' Names that differ only by surrounding spaces collapse into the first item read,
                ' which keeps that group's count. Empty names are never listed.
                If Not Me.lstBrands.Items.Exists(Trim(rd("Vyrobce") & "")) Then

                    If Trim(rd("Vyrobce") & "").Length > 0 Then

                        Dim Itm As New Infragistics.Win.UltraWinListView.UltraListViewItem(Trim(rd("Vyrobce") & ""))
                        Me.lstBrands.Items.Add(Itm)
                        Itm.Value = Trim(rd("Vyrobce") & "")
                        ' Val of an empty count gives 0, and the subitem is looked up by the
                        ' column key "Pocet".
                        Itm.SubItems("Pocet").Value = Val(rd("Pocet") & "")
                    End If
                End If
            End While


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(rd, cmd)
        End Try

    End Sub

    ''' <summary>
    ''' Dates and numbers are formatted into the SQL text by the helpers, and only the name is
    ''' passed as a parameter.
    ''' </summary>
    Private Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection

        Try

            cmd.CommandText = "UPDATE		SYSTEM_Kontakty_BonusPointsProfiles SET				Name=@Name , " & _
                                            "					ValidFrom=" & Core.NETCore.Database.cSQLDat(Me.dtFrom.Value) & ", " & _
                                            "					ValidTo=" & Core.NETCore.Database.cSQLDat(Me.dtTo.Value) & ", " & _
                                            "					HodnotaProdej=" & Core.NETCore.Database.cSQLnum(Me.nmValuPerPoint.Value) & ", " & _
                                            "					HodnotaVraceni=" & Core.NETCore.Database.cSQLnum(Me.nmValuPerPointReturn.Value) & ", " & _
                                            "					OmezitMarzi=" & IIf(Me.chkMarze.Checked, 1, 0) & ", " & _
                                            "					OmezitMarziProcenta=" & Core.NETCore.Database.cSQLnum(Me.nmMarze.Value) & ", " & _
                                            "					OmezitVyrobce=" & IIf(Me.chkVyrobci.Checked, 1, 0) & " " & _
                                            "WHERE		ID=" & ID
            cmd.Parameters.AddWithValue("@Name", Me.txtNazev.Text)

            cmd.ExecuteNonQuery()
            ' Runs only if the update succeeded. Errors are reported but not rethrown, so the form
            ' still closes after a failed save.
            UlozitVyrobce()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Checked brands are saved even when chkVyrobci is off, because unchecking it only disables
    ''' the list and does not clear the checks.
    ''' </summary>
    Private Sub UlozitVyrobce()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection

        Try
            cmd.CommandText = "DELETE SYSTEM_Kontakty_BonusPointsProfiles_Brands WHERE ID_Profile=" & ID
            cmd.ExecuteNonQuery()
            Dim Val As Infragistics.Win.UltraWinListView.UltraListViewItem
            For Each Val In Me.lstBrands.CheckedItems
                cmd.CommandText = "INSERT INTO SYSTEM_Kontakty_BonusPointsProfiles_Brands (ID_Profile, BrandName) SELECT " & Me.ID & ", @BrandName "
                ' The same command object is reused for every insert, so the previous @BrandName
                ' must be removed before it is added again.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@BrandName", Val.Key)
                cmd.ExecuteNonQuery()
            Next

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Only sets the result. Saving or deleting happens in FormClosing, which can still keep
        ' the form open.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmAddBonusProfile_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any result other than OK, including closing the window directly, takes the cancel
        ' branch.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            'kontroly

            If ValidateForm() Then
                Ulozit()
            Else
                ' Cancelling the close keeps the dialog open, so the user can correct the input.
                e.Cancel = True
            End If

        Else
            If NewMode Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub
    Private Function ValidateForm() As Boolean

        ' Always returns True, so OK always leads to a save.
        Return True
    End Function

    Private Sub DeleteOnCancelNew()


        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection

        Try

            ' The profile row and its brand rows are deleted as separate statements on the one
            ' command.
            cmd.CommandText = "DELETE SYSTEM_Kontakty_BonusPointsProfiles WHERE ID=" & Me.ID
            cmd.ExecuteNonQuery()
            cmd.CommandText = "DELETE SYSTEM_Kontakty_BonusPointsProfiles_Brands WHERE ID_Profile=" & Me.ID
            cmd.ExecuteNonQuery()

            ' With the row gone, the fields keep their current values and the brand list is
            ' rebuilt with nothing checked.
            Nacist()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub chkVyrobci_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVyrobci.CheckedChanged
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Disabling a control keeps its value, so a margin percentage or checked brands are still
    ''' saved while the related checkbox is off.
    ''' </summary>
    Private Sub SetButtonLayout()
        Me.nmMarze.Enabled = Me.chkMarze.Checked

        Me.lstBrands.Enabled = Me.chkVyrobci.Checked

    End Sub

    Private Sub chkMarze_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMarze.CheckedChanged
        SetButtonLayout()
    End Sub
End Class
