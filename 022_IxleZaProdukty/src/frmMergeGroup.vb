''' <summary>
''' Finds groups of level-1 product cards in SKLAD_Produkty that share a non-empty goods code and
''' brand, and lets the user merge each checked group into its oldest card. The constructor fills
''' lstKarty through Nacist, which keys every row by the oldest card ID from GetOldestID and stores
''' the code and brand on the item. When OK is pressed, MergeAll reads those values back, gets the
''' group's other card IDs from GetIDs and passes each one with the kept ID to the merge call,
''' marking the row's icon with progress, success or warning.
''' </summary>
Public Class frmMergeGroup

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Nacist uses lstKarty, which InitializeComponent creates, so it must run after that call;
        ' the list is filled only once, while the form is built.
        Nacist()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Nacist()
        ' DoEvents around the cursor change lets the wait cursor appear before the long query; the
        ' Finally block restores both cursors even when loading fails.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()


        Me.lstKarty.Items.Clear()
        Me.lstKarty.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstKarty.BeginUpdate()
        Dim Cmd As New SqlClient.SqlCommand
        Dim RS As SqlClient.SqlDataReader = Nothing

        Try
            Dim APOK As New Infragistics.Win.Appearance("APOK")
            APOK.Image = My.Resources.view

            ' The inner query counts cards per level, code and brand, and the outer filter keeps
            ' groups with more than one card on level 1. The kept card is chosen separately by
            ' GetOldestID, by earliest creation date rather than lowest ID.
            Cmd.CommandText = "SELECT * FROM (" & _
                                "SELECT Count(ID) as Pocet , Kod_Zbozi, TecDoc_BrandName, Max(Datum_Vytvoreni) as MaxDatum, Min(Datum_Vytvoreni) as MinDatum, Min(ID) as ID, ID_Level FROM SKLAD_Produkty with (nolock) WHERE Kod_Zbozi!= '' GROUP BY ID_Level, Kod_Zbozi, TecDoc_BrandName" &
                                ") DTBL WHERE Pocet>1 AND ID_Level=1 "
            Cmd.Connection = Core.NETCore.Database.Connection
            Cmd.CommandTimeout = 600000
            RS = Cmd.ExecuteReader

            Do While RS.Read
                Dim OID As Integer = GetOldestID(RS.Item("Kod_Zbozi"), RS.Item("TecDoc_BrandName"))
                ' GetOldestID gives -1 when no card is found and 0 after a handled error, so both
                ' cases leave the group out of the list.
                If OID > 0 Then
                    ' The key is the kept card ID as text, for example "1234"; MergeAll turns it
                    ' back into 1234 with Val and excludes that card from the merge.
                    Dim item As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(CStr(OID))
                    Me.lstKarty.Items.Add(item)
                    item.Value = RS.Item("Kod_Zbozi")
                    item.SubItems("znacka").Value = RS.Item("TecDoc_BrandName")
                    item.SubItems("min").Value = Format(RS.Item("MinDatum"), "dd.MM.yyyy")
                    item.SubItems("max").Value = Format(RS.Item("MaxDatum"), "dd.MM.yyyy")
                    item.SubItems("count").Value = RS.Item("Pocet")
                    ' Every listed group starts checked, so OK merges all of them unless the user
                    ' unchecks some.
                    item.CheckState = CheckState.Checked
                    item.Appearance = APOK
                End If
            Loop


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(RS, Cmd)
            Me.lstKarty.EndUpdate()
            Application.DoEvents()
            Me.Cursor = Cursors.Default
            Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
            Application.DoEvents()
        End Try
    End Sub


    Private Function GetOldestID(ByVal Kod As String, ByVal Vyrobce As String) As Integer
        Dim Cmd As New SqlClient.SqlCommand
        Dim RetVal As Integer

        Cmd.Connection = Core.NETCore.Database.Connection


        Try
            Cmd.CommandText = "SELECT TOP 1 ID FROM SKLAD_Produkty with (nolock) WHERE Kod_Zbozi=@Kod AND TecDoc_BrandName=@Vyrobce AND ID_Level=1 ORDER BY Datum_Vytvoreni Asc "
            Cmd.Parameters.AddWithValue("@Kod", If(Kod, ""))
            Cmd.Parameters.AddWithValue("@Vyrobce", If(Vyrobce, ""))
            ' Concatenating with "" turns a missing row (Nothing) or DBNull into "", which Val
            ' reads as 0, so the function returns -1.
            RetVal = Val(Cmd.ExecuteScalar & "")
            If RetVal = 0 Then Return -1
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)

        Finally
            Core.NETCore.Database.Close(Cmd)
        End Try

        ' If the query threw, RetVal was never assigned, so 0 is returned.
        Return RetVal
    End Function

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub MergeAll()
        Me.pgPrubeh.Visible = True
        Me.lblInfo.Visible = True
        ' Both buttons stay disabled while the loop runs on the UI thread, because the DoEvents
        ' calls would otherwise let a click start another pass or close the form mid-merge.
        Me.BtnOK.Enabled = False
        Me.BtnStorno.Enabled = False
        ' The maximum is the checked count and Value is set to i + 1, so the bar is full on the
        ' last group.
        Me.pgPrubeh.Maximum = Me.lstKarty.CheckedItems.Count

        Dim APOK_Warn As New Infragistics.Win.Appearance("APWARN")
        APOK_Warn.Image = My.Resources.Warning_16

        Dim APOK_OK As New Infragistics.Win.Appearance("APOK")
        APOK_OK.Image = My.Resources.ok_16_2

        Dim APOK_Prubeh As New Infragistics.Win.Appearance("APGO")
        APOK_Prubeh.Image = My.Resources.GoRight_16

        For i = 0 To Me.lstKarty.CheckedItems.Count - 1
            Me.lblInfo.Text = "Sloučení karet, položka " & i + 1 & " z " & Me.lstKarty.CheckedItems.Count & "..."
            Me.pgPrubeh.Value = i + 1
            Application.DoEvents()

            ' For example, with key "1234", if GetIDs returns 1300 and 1450, the merge is called
            ' with (1234, 1300) and then (1234, 1450).
            Dim IgnoredID As Integer = Val(Me.lstKarty.CheckedItems(i).Key)
            Dim Kod As String = Trim(CStr(Me.lstKarty.CheckedItems(i).Value))
            Dim Znacka As String = Trim(CStr(Me.lstKarty.CheckedItems(i).SubItems("znacka").Value))
            Dim IDs As Collection = GetIDs(IgnoredID, Kod, Znacka)

            ' The progress icon stays on the row if GetIDs returns no IDs, since only merge
            ' results replace it.
            Me.lstKarty.CheckedItems(i).Appearance = APOK_Prubeh

            Application.DoEvents()

            'Sloučení 
            For Each DeleteID As Integer In IDs
                ' The item's icon shows a warning if any merge in its group failed.
                If Core.NETCore.Produkty.Slucovani.SloucitSkupiny(IgnoredID, DeleteID, Me.chkUcto.Checked, False, Me.chkLocations.Checked) = False Then
                    Me.lstKarty.CheckedItems(i).Appearance = APOK_Warn
                ElseIf Me.lstKarty.CheckedItems(i).Appearance IsNot APOK_Warn Then
                    ' IsNot compares Appearance instances, so once a group shows a warning, a
                    ' later successful merge cannot switch it back to OK.
                    Me.lstKarty.CheckedItems(i).Appearance = APOK_OK
                End If
            Next
        Next

        Me.BtnOK.Enabled = True
        Me.BtnStorno.Enabled = True
        Me.pgPrubeh.Visible = False
        Me.lblInfo.Visible = False
    End Sub

    Private Function GetIDs(ByVal IgnoredID As Integer, ByVal Kod As String, ByVal Znacka As String) As Collection
        Dim Result As New Collection
        Dim Cmd As New SqlClient.SqlCommand
        Dim RS As SqlClient.SqlDataReader = Nothing


        Try
            ' This query filters on ID_Level, so it returns only cards on level 1.
            Cmd.CommandText = "SELECT ID FROM SKLAD_Produkty with (nolock) WHERE Kod_Zbozi=@Kod AND TecDoc_BrandName=@Znacka AND ID!=@IgnoredID AND ID_Level=1"
            Cmd.Parameters.AddWithValue("@Kod", If(Kod, ""))
            Cmd.Parameters.AddWithValue("@Znacka", If(Znacka, ""))
            Cmd.Parameters.AddWithValue("@IgnoredID", IgnoredID)
            Cmd.Connection = Core.NETCore.Database.Connection
            RS = Cmd.ExecuteReader

            Do While RS.Read
                ' The ID is both the item and the key of the Collection; after a handled error,
                ' the IDs read so far are still returned.
                Result.Add(RS.Item("ID"), RS.Item("ID"))
            Loop

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(RS, Cmd)
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' The merge runs in place; afterwards the form stays open with the updated icons and neither
    ''' sets DialogResult nor closes.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        'Tady se maže
        Me.MergeAll()

    End Sub

    Private Sub frmMergeGroup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

End Class
