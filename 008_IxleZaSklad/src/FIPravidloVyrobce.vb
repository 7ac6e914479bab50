Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports System.Data.SqlClient

Public Class FIPravidloVyrobce

    Dim iIDSupplier As Integer = -1
    Dim Loaded As Boolean = False
    Dim Started As Boolean = False
    Dim Stopped As Boolean = False
    Public Sub New(ByVal IDSupplier As Integer)
        InitializeComponent()
        iIDSupplier = IDSupplier
        lblDodavatel.Text = iIDSupplier & " - " & Core.NETCore.Partneri.Partner.Nazev(iIDSupplier)
        SetProgress()
        SetTlacitka()
    End Sub


    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Collection) Handles CtlDataSource1.PopulateColumns
        cboTypPravidla.Items.Clear()
        cboPrefix.Items.Clear()
        cboVyrobce.Items.Clear()
        cboObjednaciKod.Items.Clear()
        cboOdrezatPred.Items.Clear()
        cboOdrezatZa.Items.Clear()
        cboIDVyrobce.Items.Clear()


        Dim s As String
        For Each s In Cols
            cboTypPravidla.Items.Add(s, s)
            cboTypPravidla.SelectedIndex = 0
            cboPrefix.Items.Add(s, s)
            cboPrefix.SelectedIndex = 0
            cboVyrobce.Items.Add(s, s)
            cboVyrobce.SelectedIndex = 0
            cboObjednaciKod.Items.Add(s, s)
            cboObjednaciKod.SelectedIndex = 0
            cboOdrezatPred.Items.Add(s, s)
            cboOdrezatPred.SelectedIndex = 0
            cboOdrezatZa.Items.Add(s, s)
            cboOdrezatZa.SelectedIndex = 0
            cboIDVyrobce.Items.Add(s, s)
            cboIDVyrobce.SelectedIndex = 0
        Next
    End Sub

    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    Private Sub StartTHR()
        Try

            Dim vType As String = ""
            Dim vPrefix As String = ""
            Dim vZnacka As String = ""
            Dim vObjednaciKod As String = ""
            Dim vOdrezat As String = ""
            Dim vOdrezatZa As String = ""
            Dim vIDVyrobce As Integer = -1
            Dim vRowNo As Integer = 0
            ' Runs on the UI thread. Stop works only because SetProgress calls
            ' Application.DoEvents after each row, which lets a Stop click set Stopped before the
            ' next check. The row already fetched by that Read is not imported.
            Do While CtlDataSource1.Data.Read
                If Stopped Then
                    ' Both flags are reset here so that the next Start runs, and the code after
                    ' the loop restores the buttons.
                    Stopped = False
                    Started = False
                    Exit Do
                End If
                ' Each column is looked up by the selected item's text, which is the column name.
                ' Appending "" turns DBNull into an empty string before Trim.
                vType = Trim(CtlDataSource1.Data.Item(cboTypPravidla.SelectedItem.DisplayText) & "")
                vPrefix = Trim(CtlDataSource1.Data.Item(cboPrefix.SelectedItem.DisplayText) & "")
                vZnacka = Trim(CtlDataSource1.Data.Item(cboVyrobce.SelectedItem.DisplayText) & "")
                vObjednaciKod = Trim(CtlDataSource1.Data.Item(cboObjednaciKod.SelectedItem.DisplayText) & "")
                vOdrezat = Trim(CtlDataSource1.Data.Item(cboOdrezatPred.SelectedItem.DisplayText) & "")
                vOdrezatZa = Trim(CtlDataSource1.Data.Item(cboOdrezatZa.SelectedItem.DisplayText) & "")
                ' Val reads leading digits, so "12abc" gives 12, and empty or non-numeric text
                ' gives 0.
                vIDVyrobce = CInt(Val(CtlDataSource1.Data.Item(cboIDVyrobce.SelectedItem.DisplayText) & ""))
                CreateItem(vType, vPrefix, vZnacka, vObjednaciKod, vOdrezat, vOdrezatZa, vIDVyrobce)
                ' Value is the number of rows done before this one. With 3 rows, the bar shows 0,
                ' 1 and 2 of 3.
                SetProgress(CtlDataSource1.DataRowsCount, vRowNo, "Probíhá import položky " & vRowNo & " z " & CtlDataSource1.DataRowsCount & "...")
                vRowNo = vRowNo + 1
            Loop
            Started = False
            Stopped = False
            SetProgress()
            Application.DoEvents()
            SetTlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
        End Try
    End Sub
    Private Sub SetProgress()
        UPGTotal.Visible = False
        lblImportInfo.Visible = False
    End Sub
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UPGTotal.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UPGTotal.Maximum = Max
        UPGTotal.Value = Value
        Application.DoEvents()
    End Sub
    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' Because DoEvents runs during the import, a second Start click could otherwise begin a
        ' nested loop over the same reader.
        If Not Started Then
            Start()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True
    End Sub

    Private Sub SetTlacitka()
        ' While importing, the data source, the mappings and Close are disabled, leaving Stop as
        ' the only active control.
        If Started Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            pnImportedData.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            pnImportedData.Enabled = True
            btnStop.Enabled = False
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub SetButtonLayout()

    End Sub

    Private Sub CreateItem(ByVal Typ As String, ByVal Prefix As String, ByVal Znacka As String, ByVal ObjednaciKod As String, ByVal Odrezat As String, ByVal OdrezatZa As String, ByVal IDVyrobce As Integer)
        Dim DBCommand As New SqlClient.SqlCommand
        DBCommand.Connection = Core.NETCore.Database.Connection
        Try
            Dim vID As Integer
            ' A row is counted only when all eight fields match, so a line repeated in the file,
            ' or already stored for this supplier, is written only once.
            DBCommand.CommandText = "SELECT" & vbTab & vbTab & "Count(ID) FROM" & vbTab & vbTab & "IOS_PravidlaVyrobcu WHERE" & vbTab & vbTab & "ID_Kontakt = @ID_Kontakt AND             Typ=@Typ AND             Prefix = @Prefix AND             Znacka = @Znacka AND             Cizi_Kod = @Cizi_Kod AND             Odrezat = @Odrezat AND             OdrezatZa = @OdrezatZa AND             ID_Vyrobce = @ID_Vyrobce "
            DBCommand.Parameters.AddWithValue("@ID_Kontakt", iIDSupplier)
            DBCommand.Parameters.AddWithValue("@Typ", Typ)
            DBCommand.Parameters.AddWithValue("@Prefix", Trim(Prefix))
            DBCommand.Parameters.AddWithValue("@Znacka", Trim(Znacka))
            DBCommand.Parameters.AddWithValue("@Cizi_Kod", Trim(ObjednaciKod))
            DBCommand.Parameters.AddWithValue("@Odrezat", Trim(Odrezat))
            DBCommand.Parameters.AddWithValue("@OdrezatZa", Trim(OdrezatZa))
            DBCommand.Parameters.AddWithValue("@ID_Vyrobce", IDVyrobce)
            If Val(DBCommand.ExecuteScalar & "") = 0 Then
                vID = Core.NETCore.Database.NewID("IOS_PravidlaVyrobcu")
                ' The values are written by UPDATE on ID vID, so they land only in a row that
                ' already has that ID. The parameters from the count query are reused, and only
                ' @ID is added.
                DBCommand.CommandText = "UPDATE" & vbTab & vbTab & "IOS_PravidlaVyrobcu SET" & vbTab & vbTab & "ID_Kontakt = @ID_Kontakt,            Typ=@Typ,            Prefix = @Prefix,            Znacka = @Znacka,            Cizi_Kod = @Cizi_Kod,            Odrezat = @Odrezat,            OdrezatZa = @OdrezatZa,            ID_Vyrobce = @ID_Vyrobce WHERE" & vbTab & vbTab & "ID=@ID"
                DBCommand.Parameters.AddWithValue("@ID", vID)
                DBCommand.ExecuteNonQuery()
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' This runs after a failed query too.
            Core.NETCore.Database.Close(DBCommand)
        End Try
    End Sub

End Class
