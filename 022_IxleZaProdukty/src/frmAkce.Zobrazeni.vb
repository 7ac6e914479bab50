' Part of frmAkce that drives the display options for an action. The chkShowAll handler reads the
' action type chosen in cboTypAkce and checks, clears or disables a matching group of "show on"
' checkboxes. FillComboProklik loads the page-link combo from menu entries and then selects the
' entry matching the page ID it is given.
Imports Ixleza.Extensions.Validation
Imports Ixleza.Core.Login
Imports IxleZa.Core.NETCore.Database
Imports IxleZa.Core.NETCore.Globals
Imports Core.NETCore.UI
Imports Ixleza.DataSource
Imports IxleZa.Core.NETCore.Queries
Imports IxleZa.Core.NETCore.Data
Imports IxleZa.Produkty.ClassIs
Imports IxleZa.Core.NETCore

Partial Public Class frmAkce
	Inherits Ixleza.Controls.IForm

	''' <summary>
	''' Which checkboxes change depends on cboTypAkce's current value. Type 1 affects only the
	''' welcome, catalogue and login checkboxes. Types 2 and 3 also affect the slider and
	''' right-banner checkboxes and enable or disable the right-side option.
	''' </summary>
	Private Sub chkShowAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowAll.CheckedChanged
		If chkShowAll.Checked Then
			Select Case CInt(cboTypAkce.SelectedItem.DataValue)
				' Type -1 disables the controls instead of checking them, and unchecking leaves
				' them as they are.
				Case -1 'Nezobrazovat'
					chkShow_WelcomePage.Enabled = False
					chkShow_Katalog.Enabled = False
					chkShow_LoginPage.Enabled = False
					chkShowProds.Enabled = False
					rbShowProds.Enabled = False
					chkShow_SliderContent.Enabled = False
					chkShow_AtRightBanners.Enabled = False
					chkDoNotShowRightSideIfMainPage.Enabled = False
				Case 1
					chkShow_WelcomePage.Checked = True
					chkShow_Katalog.Checked = True
					chkShow_LoginPage.Checked = True

				Case 2
					chkShow_WelcomePage.Checked = True
					chkShow_Katalog.Checked = True
					chkShow_LoginPage.Checked = True
					chkShow_SliderContent.Checked = True
					chkShow_AtRightBanners.Checked = True
					chkDoNotShowRightSideIfMainPage.Enabled = True

				Case 3
					chkShow_WelcomePage.Checked = True
					chkShow_Katalog.Checked = True
					chkShow_LoginPage.Checked = True
					chkShow_SliderContent.Checked = True
					chkShow_AtRightBanners.Checked = True
					chkDoNotShowRightSideIfMainPage.Enabled = True

				' Type 0 changes nothing in either state.
				Case 0

			End Select
		Else
			Select Case CInt(cboTypAkce.SelectedItem.DataValue)
				Case -1 'Nezobrazovat'
				Case 1
					chkShow_WelcomePage.Checked = False
					chkShow_Katalog.Checked = False
					chkShow_LoginPage.Checked = False
				Case 2
					chkShow_WelcomePage.Checked = False
					chkShow_Katalog.Checked = False
					chkShow_LoginPage.Checked = False
					chkShow_SliderContent.Checked = False
					chkShow_AtRightBanners.Checked = False
					chkDoNotShowRightSideIfMainPage.Enabled = False
				Case 3
					chkShow_WelcomePage.Checked = False
					chkShow_LoginPage.Checked = False
					chkShow_Katalog.Checked = False
					chkShow_SliderContent.Checked = False
					chkShow_AtRightBanners.Checked = False
					chkDoNotShowRightSideIfMainPage.Enabled = False

			End Select

		End If

	End Sub

	Private Sub FillComboProklik(ByVal SelectedValue As Integer)
		cboPageLink.Items.Clear()
		Dim cmd As New System.Data.SqlClient.SqlCommand

		Dim Reader As System.Data.SqlClient.SqlDataReader = Nothing
		cmd.Connection = Core.NETCore.Database.Connection

		Try
			' Keeps only menu category 1 entries that either link to a page with a non-empty Seo
			' or link to no page (IDPage -1, 0 or NULL), ordered by OrderIndex.
			cmd.CommandText = "SELECT" &
				"	    m.ID, m.Title, m.Tooltip, m.Url, m.IDParent, m.IDPage, p.Seo " &
				"FROM" &
				"		    SHOP_Menu m  LEFT JOIN     SHOP_PAGES p ON m.IDPage = p.ID  " &
				"WHERE" &
				"		    m.IDMenuCategory = 1 AND ((p.Seo != '' AND p.Seo IS NOT NULL) OR (m.IDPage = -1 OR m.IDPage IS NULL OR m.IDPage = 0))  " &
				"ORDER BY" &
				"	    m.OrderIndex "

			Reader = cmd.ExecuteReader

			While Reader.Read()
				' Appending "" before Val turns a NULL IDPage into 0, so unlinked entries get the
				' value 0 or -1.
				cboPageLink.Items.Add(Val(Reader("IDPage") & ""), Trim(Reader("Title") & ""))
			End While

		Catch ex As System.Exception
			ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
		Finally
			' Runs even after an error, which ErrorHandler has already handled, so the combo may
			' be left only partly filled.
			Core.NETCore.Database.Close(Reader, cmd)
		End Try

		If cboPageLink.Items.Count > 0 Then

			' Duplicate values, such as several unlinked entries with 0, resolve to the first
			' match. With no match the first item is selected, and an empty list gets -1.
			For i = 0 To cboPageLink.Items.Count - 1
				If cboPageLink.Items(i).DataValue = SelectedValue Then
					cboPageLink.SelectedIndex = i
					Exit Sub
				End If
			Next

			cboPageLink.SelectedIndex = 0
		Else
			cboPageLink.SelectedIndex = -1

		End If

	End Sub

End Class
