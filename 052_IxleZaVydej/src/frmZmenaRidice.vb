''' <summary>
''' Lets the user assign one driver to every document ID in the collection passed to the
''' constructor. The constructor keeps that collection and fills cboDriver through FillDrivers,
''' which is shared and takes any combo editor, so it needs no form instance. Save writes the
''' selected item's value to each document and closes with OK, while Storno closes with Cancel.
''' </summary>
Public Class frmZmenaRidice
    Dim iList_Doklady As Collection
    Public Sub New(ByVal ListOf_Doklady As Collection)
        InitializeComponent()
        iList_Doklady = ListOf_Doklady
        FillDrivers(cboDriver)
    End Sub

    Public Shared Sub FillDrivers(ByVal cBox As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Dim SQLCommand As New Core.IxlezaSQLCommand()
        Dim SQLReader As SqlClient.SqlDataReader = Nothing
        Try
            ' The placeholder has the data value -1, so saving with it selected writes -1 to each
            ' document.
            cBox.Items.Add(-1, "--- Bez řidiče ---")
            ' The LEFT JOIN keeps drivers missing from the view, whose name then comes back
            ' as NULL.
            SQLCommand.CommandText = "   SELECT      Uzivatele.ID, v_UZIVATELE_Jmeno.Uzivatel    FROM        (SELECT ID FROM UZIVATELE WHERE ISNULL(Je_Ridic, 0) = 1) Uzivatele    LEFT JOIN   v_UZIVATELE_Jmeno ON v_UZIVATELE_Jmeno.ID = Uzivatele.ID    ORDER BY    v_UZIVATELE_Jmeno.Uzivatel"
            SQLReader = SQLCommand.ExecuteReader
            Do While SQLReader.Read
                ' Appending "" turns a DBNull name into an empty string, so such a row keeps its ID
                ' and gets a blank name.
                cBox.Items.Add(Val(SQLReader("ID") & ""), Trim(SQLReader("Uzivatel") & ""))
            Loop
            ' Selects the placeholder, because it is the first item added.
            cBox.SelectedIndex = 0
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on both success and error, so the reader and command are closed either way.
            Core.NETCore.Database.Close(SQLReader, SQLCommand)
        End Try
    End Sub
    
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            ' An exception stops the loop at that document, and the dialog still closes with OK
            ' below.
            For Each ID_Doklad As Integer In iList_Doklady
                Core.NETCore.Doklady.Vydane.Doklad.RozvozIDRidic(ID_Doklad) = Val(cboDriver.SelectedItem.DataValue)
            Next
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
