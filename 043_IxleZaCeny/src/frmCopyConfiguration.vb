''' <summary>
''' A dialog that copies price-margin and price settings from one price area (first combo) to
''' another (second combo) in two database tables. The constructor fills both combos, and the OK and
''' Cancel buttons only set DialogResult and close. The real work happens in the FormClosing
''' handler: on OK it validates the selection and runs Copy, and if validation fails it cancels the
''' close so the dialog stays open. Copy runs one SQL batch that deletes the destination area's rows
''' and re-inserts copies of the source area's rows with fresh IDs.
''' </summary>
Public Class frmCopyConfiguration


    ''' <summary>
    ''' Both combos are filled before the dialog is shown. The destination list receives the
    ''' caller's IDRC while the source list receives -1; IDDodavatel is not read here.
    ''' </summary>
    Public Sub New(ByVal IDDodavatel As Integer, ByVal IDRC As Integer)
        InitializeComponent()
        Core.NETCore.PriceAreas.UI.FillListOfPriceAreas(Me.cboRC1, -1)
        Core.NETCore.PriceAreas.UI.FillListOfPriceAreas(Me.cboRC2, IDRC)
    End Sub

    ''' <summary>
    ''' Only sets the result; validation and the copy run in FormClosing, which checks for
    ''' DialogResult.OK.
    ''' </summary>
    Private Sub IFormButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' A Cancel result makes FormClosing skip validation and the copy.
    ''' </summary>
    Private Sub IFormButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub Copy()
        ' Serializable isolation is requested so the Max(ID) reads in the batch and the inserts
        ' that depend on them see a consistent table.
        Dim SQL As New Core.IxlezaSQLCommand("", True, System.Data.IsolationLevel.Serializable)
        Try

            ' The area IDs are put into the text through CInt, so only integers reach the SQL. For
            ' each table, destination rows are deleted first, then source rows are copied with the
            ' new area ID. A new ID is Max(ID) after the delete plus the row's ROW_NUMBER over the
            ' whole table ordered by ID, not just over the source rows. For example, with IDs 1 to
            ' 10 and source rows 3 and 7, the new IDs are 13 and 17. They are unique and above
            ' every existing ID, but may leave gaps.
            SQL.CommandText = "DECLARE @IDAreaSource int ; " & _
                "set @IDAreaSource = " & CInt(Me.cboRC1.SelectedItem.DataValue) & " " & vbNewLine & " " & _
                "DECLARE @IDAreaDest int ; " & _
                "set @IDAreaDest = " & CInt(Me.cboRC2.SelectedItem.DataValue) & " " & vbNewLine & " " & _
                " " & vbNewLine & " " & _
                "DELETE		SYSTEM_Kontakty_Ceny_Marze WHERE ID_Area = @IDAreaDest  " & vbNewLine & " " & _
                " " & vbNewLine & " " & _
                "INSERT INTO [SYSTEM_Kontakty_Ceny_Marze] " & vbNewLine & " " & _
                "           ([ID] " & vbNewLine & " " & _
                "		   ,[ID_Kontakt] " & vbNewLine & " " & _
                "          ,[ID_Skupina] " & vbNewLine & " " & _
                "           ,[ID_Skupina_Typ] " & vbNewLine & " " & _
                "           ,[Marze_Procenta] " & vbNewLine & " " & _
                "           ,[Marze_Procenta_Min] " & vbNewLine & " " & _
                "           ,[Marze_Procenta_Max] " & vbNewLine & " " & _
                "           ,[ID_Area] " & vbNewLine & " " & _
                "           ,[TypSlevy] " & vbNewLine & " " & _
                "           ,[EndPriceCharge]) " & vbNewLine & " " & _
                "SELECT		isnull((SELECT Max(ID) FROM [SYSTEM_Kontakty_Ceny_Marze]),0) + radek.ROWID  " & vbNewLine & " " & _
                "			,[ID_Kontakt] " & vbNewLine & " " & _
                "           ,[ID_Skupina] " & vbNewLine & " " & _
                "           ,[ID_Skupina_Typ] " & vbNewLine & " " & _
                "           ,[Marze_Procenta] " & vbNewLine & " " & _
                "           ,[Marze_Procenta_Min] " & vbNewLine & " " & _
                "           ,[Marze_Procenta_Max] " & vbNewLine & " " & _
                "           ,@IDAreaDest  " & vbNewLine & " " & _
                "           ,[TypSlevy] " & vbNewLine & " " & _
                "           ,[EndPriceCharge] " & vbNewLine & " " & _
                "FROM		[SYSTEM_Kontakty_Ceny_Marze]  " & vbNewLine & " " & _
                "			LEFT JOIN  " & vbNewLine & " " & _
                "			(SELECT ROW_NUMBER() OVER (ORDER BY ID ASC) AS ROWID, ID from [SYSTEM_Kontakty_Ceny_Marze]) radek ON radek.ID =[SYSTEM_Kontakty_Ceny_Marze].ID  " & vbNewLine & " " & _
                "WHERE		SYSTEM_Kontakty_Ceny_Marze.ID_Area = @IDAreaSource  " & vbNewLine & " " & _
                " " & vbNewLine & " " & _
                "DELETE		[SYSTEM_Kontakty_Ceny] WHERE ID_Area = @IDAreaDest  " & vbNewLine & " " & _
                " " & vbNewLine & " " & _
                "INSERT INTO [SYSTEM_Kontakty_Ceny] " & vbNewLine & " " & _
                "           ([ID] " & vbNewLine & " " & _
                "           ,[ID_Kontakt] " & vbNewLine & " " & _
                "           ,[ID_Hladina] " & vbNewLine & " " & _
                "           ,[ID_Skupina] " & vbNewLine & " " & _
                "           ,[ID_Skupina_Typ] " & vbNewLine & " " & _
                "           ,[Marze_Procenta] " & vbNewLine & " " & _
                "           ,[Marze_Castka] " & vbNewLine & " " & _
                "           ,[Rabat_Procenta] " & vbNewLine & " " & _
                "           ,[ID_Area] " & vbNewLine & " " & _
                "           ,[Marze_Procenta_Min]) " & vbNewLine & " " & _
                "SELECT		isnull((SELECT Max(ID) FROM [SYSTEM_Kontakty_Ceny]),0) + radek.ROWID  " & vbNewLine & " " & _
                "           ,[ID_Kontakt] " & vbNewLine & " " & _
                "           ,[ID_Hladina] " & vbNewLine & " " & _
                "           ,[ID_Skupina] " & vbNewLine & " " & _
                "           ,[ID_Skupina_Typ] " & vbNewLine & " " & _
                "           ,[Marze_Procenta] " & vbNewLine & " " & _
                "           ,[Marze_Castka] " & vbNewLine & " " & _
                "           ,[Rabat_Procenta] " & vbNewLine & " " & _
                "           ,@IDAreaDest  " & vbNewLine & " " & _
                "           ,[Marze_Procenta_Min] " & vbNewLine & " " & _
                "FROM		[SYSTEM_Kontakty_Ceny] " & vbNewLine & " " & _
                "			LEFT JOIN  " & vbNewLine & " " & _
                "			(SELECT ROW_NUMBER() OVER (ORDER BY ID ASC) AS ROWID, ID from [SYSTEM_Kontakty_Ceny]) radek ON radek.ID =[SYSTEM_Kontakty_Ceny].ID  " & vbNewLine & " " & _
                "WHERE		[SYSTEM_Kontakty_Ceny].ID_Area = @IDAreaSource  " & vbNewLine & " " & _
                " "
            ' Allows the whole two-table batch up to 60 seconds.
            SQL.CommandTimeout = 60
            SQL.ExecuteNonQuery(5)
        Catch ex As Exception
            ' The error is reported but not rethrown; the form closes with DialogResult Cancel
            ' after a failed copy.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Finally
            ' Runs after both success and failure, so the command is always released.
            Core.NETCore.Database.Close(SQL)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False silently when either combo has no selection. It shows a message only when
    ''' source and destination are the same area, since the copy would then delete that area's rows
    ''' before reading them.
    ''' </summary>
    Private Function Validateform() As Boolean
        If Me.cboRC1.SelectedItem Is Nothing OrElse Me.cboRC2.SelectedItem Is Nothing Then Return False
        If Me.cboRC1.SelectedItem.DataValue = Me.cboRC2.SelectedItem.DataValue Then
            Ixleza.Controls.UI.MsgboxTranslated("Nelze kopírovat mezi stejnými regiony.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Return True
    End Function

    Private Sub frmCopyConfiguration_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If Validateform() Then
                Copy()

            Else
                ' Keeps the dialog open so the user can correct the selection. A failed Copy does
                ' not reach here: the form still closes, with a Cancel result.
                e.Cancel = True
            End If
        End If
    End Sub
End Class
