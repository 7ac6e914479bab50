' A dialog edits one supplier's price statistics settings: an active flag, a duration in days and
' a set of checked brands. The constructor calls Nacist, which reads the saved settings and fills
' the brand list from the supplier's products. Closing with OK runs Ulozit, which writes the
' current control values back. Brands are kept in one column as a pipe-separated string that is
' split on load and rejoined on save.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.Partneri
Imports Core.NETCore.UI
Imports Ixleza.Controls
Public Class frmSupplierStatsConfiguration

#Region "New"

    Public Sub New(ID As Integer)
        InitializeComponent()
        ' ID has to be set before Nacist runs, because both of its queries filter on it.
        Me.ID = ID
        Nacist()

        TextDescription = Partner.Nazev(ID)
    End Sub

    Public Sub Nacist()
        Me.lstFilterBrands.Items.Clear()
        ' An empty image size shows no item icons, and the checkbox style lets each brand be
        ' ticked.
        Me.lstFilterBrands.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty
        Me.lstFilterBrands.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox

        Dim myCommand As New SqlCommand
        Dim myReader As SqlDataReader = Nothing
        myCommand.Connection = Database.Connection
        Try
            Dim selectedBrands As New List(Of String)
            myCommand.CommandText = "SELECT * FROM SYSTEM_Kontakty_Dodavatele_Statistiky WHERE IDSupplier = " & Me.ID
            myReader = myCommand.ExecuteReader
            ' With no settings row for this supplier, the controls keep their designer values and
            ' no brand starts checked.
            If myReader.Read Then
                ' Appending "" turns DBNull into an empty string, so Val returns 0 instead of
                ' failing; only a stored 1 makes the box checked.
                chkActive.Checked = IIf(Val(myReader("StatsPriceActive") & "") = 1, True, False)
                nmDuration.Value = Val(myReader("StatsPriceDurationDays") & "")
                ' Stored text "A|B|A" yields A and B once each. An empty column yields a single
                ' empty entry.
                For Each sBrand As String In Split(Trim(myReader("StatsPriceBrands") & ""), "|")
                    If Not selectedBrands.Contains(sBrand) Then selectedBrands.Add(sBrand)
                Next
            End If
            myReader.Close()

            ' Counts the supplier's level-2 products per brand name of their level-1, type-1
            ' parent; products whose parent fails these filters are left out.
            myCommand.CommandText = _
            "SELECT" & _
            "		Skupiny.TecDoc_BrandName as Vyrobce, " & _
            "			Count(Produkty.ID) as Pocet" & _
            " FROM" & _
            "		SKLAD_Produkty Produkty with (nolock) " & _
            "			LEFT JOIN " & _
            "			SKLAD_Produkty Skupiny with (nolock) ON Skupiny.ID=Produkty.ID_Parent" & _
            " WHERE" & _
            "		Produkty.ID_Dodavatel=" & ID & " AND " & _
            "			Produkty.ID_Level=2 AND " & _
            "			Skupiny.ID_Level=1 AND " & _
            "			Skupiny.ID_Typ=" & 1 & _
            " GROUP BY" & _
            "	Skupiny.TecDoc_BrandName "

            myReader = myCommand.ExecuteReader

            While myReader.Read
                Dim sendItem As New Infragistics.Win.UltraWinListView.UltraListViewItem(myReader("Vyrobce") & "")
                Me.lstFilterBrands.Items.Add(sendItem)
                ' Value holds the brand as read, and it is what Ulozit joins on save.
                sendItem.Value = myReader("Vyrobce")
                sendItem.SubItems.Item("Pocet").Value = Val(myReader("Pocet") & "")

                ' The comparison uses the text form of the brand, so names must match exactly to
                ' be pre-checked.
                If selectedBrands.Contains(myReader("Vyrobce") & "") Then
                    sendItem.CheckState = CheckState.Checked
                End If
            End While

            myReader.Close()

            Me.lstFilterBrands.MainColumn.Sorting = Infragistics.Win.UltraWinListView.Sorting.Ascending

        Catch ex As Exception
            ' On error the list keeps whatever items were added before the failure.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(myReader, myCommand)
        End Try
    End Sub

    Private Sub Ulozit()
        Dim myCommand As New SqlCommand
        myCommand.Connection = Database.Connection

        Try
            Dim Brands As String = ""
            ' Checked A and C give "A|C"; with nothing checked, Brands stays empty.
            For Each sendItem As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstFilterBrands.CheckedItems
                If Brands.Length = 0 Then
                    Brands &= sendItem.Value
                Else
                    Brands &= "|" & sendItem.Value
                End If
            Next

            ' Creates a row for the supplier only if none exists, so the following UPDATE has a
            ' row to change.
            myCommand.CommandText = "IF NOT EXISTS (SELECT * FROM SYSTEM_Kontakty_Dodavatele_Statistiky WHERE IDSupplier=" & Me.ID & ") " & _
                                                    "BEGIN " & _
                                                    "	INSERT INTO SYSTEM_Kontakty_Dodavatele_Statistiky (IDSupplier) SELECT " & Me.ID & _
                                                    "	END "

            myCommand.ExecuteNonQuery()

            myCommand.CommandText = "UPDATE SYSTEM_Kontakty_Dodavatele_Statistiky SET" & _
                                                "	StatsPriceActive=" & IIf(chkActive.Checked, 1, 0) & ", " & _
                                                "		StatsPriceDurationDays=" & nmDuration.Value & ", " & _
                                                "		StatsPriceBrands='" & Core.NETCore.Database.CorrectSQLString(Replace(Brands, "'", "''"), 4000) & "' " & _
                                                "WHERE	IDSupplier=" & ID

            myCommand.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(myCommand)
        End Try
    End Sub
#End Region

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult before Close lets the FormClosing handler see that OK was chosen.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnStorno_Click(sender As System.Object, e As System.EventArgs) Handles btnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmSupplierStatsConfiguration_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only an OK close saves, so Storno or any other close discards the edits.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Me.Ulozit()
        End If
    End Sub
End Class
