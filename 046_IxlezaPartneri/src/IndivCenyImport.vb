' Imports per-row individual prices for one contact from a tabular data source. When the data
' source reports its columns, they fill three combos that map the code, manufacturer and price
' columns. Start validates the mapping, locks the form and walks the rows on the calling thread.
' Each row resolves a group ID, and in product mode also a product ID for the chosen supplier,
' before SaveItem writes it. A Stop click only gets through during the DoEvents call in
' SetProgress and sets a flag that the loop checks at the top of each row.
Imports Ixleza.Controls

Public Class IndivCenyImport
    ''' <summary>
    ''' Contact whose prices are written; SaveItem both filters and sets rows by this ID.
    ''' </summary>
    Private iIDKontakt As Integer = -1
    ''' <summary>
    ''' Started and Stopped are shared by the loop, the buttons and SetTlacitka; Stopped is read
    ''' only once per row.
    ''' </summary>
    Private Started As Boolean = False
    Private Stopped As Boolean = False

    Public Sub New(ByVal IDKontakt As Integer)
        InitializeComponent()
        iIDKontakt = IDKontakt

        ICaptionEditForm1.Description = Core.NETCore.Partneri.Partner.Nazev(iIDKontakt)
        ' Vytvoření jednotného zdroje dat pro nejrůznější Combo Boxy
        Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatele, -1, True, True)
    End Sub

    ''' <summary>
    ''' Each combo gets the placeholder key -1 at index 0 and then one entry per column, with the
    ''' column name as both key and text. Resetting SelectedIndex to 0 keeps the placeholder
    ''' selected, so ValidateForm forces a real choice.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        Dim Column As String
        CboKod.Items.Clear()
        CboVyrobce.Items.Clear()
        CboCena.Items.Clear()

        CboKod.Items.Add(-1, "<vyberte>")
        CboVyrobce.Items.Add(-1, "<vyberte>")
        CboCena.Items.Add(-1, "<vyberte>")

        For Each Column In Cols
            CboKod.Items.Add(Column, Column)
            CboKod.SelectedIndex = 0

            CboVyrobce.Items.Add(Column, Column)
            CboVyrobce.SelectedIndex = 0

            CboCena.Items.Add(Column, Column)
            CboCena.SelectedIndex = 0
        Next
    End Sub

    ''' <summary>
    ''' Started must be set before SetTlacitka so the controls are locked for the run.
    ''' </summary>
    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    ''' <summary>
    ''' Runs synchronously and reads the data source forward once, looking each column up by the
    ''' text of the selected combo item.
    ''' </summary>
    Private Sub StartTHR()
        Dim SkupinaKod As String = ""
        Dim SkupinaVyrobce As String = ""
        Dim SkupinaCena As Double = 0.0
        Dim actdata As Integer = 0


        While CtlDataSource1.Data.Read
            ' A stop clears both flags and leaves the loop, so the cleanup after the loop still
            ' runs.
            If Stopped = True Then Stopped = False : Started = False : Exit While

            ' Appending an empty string lets an empty cell read as empty text before trimming.
            SkupinaKod = Trim(CtlDataSource1.Data.Item(CboKod.SelectedItem.DisplayText) & "")
            SkupinaVyrobce = Trim(CtlDataSource1.Data.Item(CboVyrobce.SelectedItem.DisplayText) & "")
            SkupinaCena = Core.NETCore.Database.cSysnum(Trim(CtlDataSource1.Data.Item(CboCena.SelectedItem.DisplayText) & ""))

            ' Removes spaces from the code only, so "AB 12" is looked up as "AB12"; the
            ' manufacturer keeps its spaces.
            If (CBool(chkBezMezer.Checked)) Then
                SkupinaKod = Replace(SkupinaKod, " ", "")
            End If

            Dim iSkupinaID As Integer = -1
            Dim iProduktID As Integer = -1

            ' Group mode saves a row only if a group is found; rows without a match are skipped
            ' without a message.
            If OptSkupiny.Checked Then
                iSkupinaID = Core.NETCore.Produkty.Skupina.GetID(SkupinaKod, SkupinaVyrobce)
                If iSkupinaID > 0 Then SaveItem(iSkupinaID, -1, SkupinaCena, 0)

            ElseIf optProdukty.Checked Then
                ' Product mode also needs the group first; the product ID is then looked up for
                ' the selected supplier and passed on as returned.
                iSkupinaID = Core.NETCore.Produkty.Skupina.GetID(SkupinaKod, SkupinaVyrobce)
                If iSkupinaID > 0 Then
                    iProduktID = Core.NETCore.Produkty.Produkt.GetID(iSkupinaID, CInt(cboDodavatele.SelectedItem.DataValue), True)
                    SaveItem(iSkupinaID, iProduktID, SkupinaCena, 0)
                End If

            End If
            ' The counter is shown before it is incremented, so with 10 rows the text runs from 0
            ' to 9.
            SetProgress(CtlDataSource1.DataRowsCount, actdata, Translator.LocalizedString(269) & actdata & " z " & CtlDataSource1.DataRowsCount & "...")
            actdata += 1
        End While

        ' Reached both at the normal end and after a stop: it hides the progress and unlocks the
        ' form.
        Started = False
        Stopped = False
        SetProgress()
        Application.DoEvents()
        SetTlacitka()
    End Sub

    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' DoEvents here is what lets the Stop button and repaints be processed during the loop.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        Application.DoEvents()
    End Sub

    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Started = False Then
            Start()
        End If

    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True

    End Sub

    ''' <summary>
    ''' The supplier combo depends only on the chosen mode, not on whether a run is active.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started = True Then
            btnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False

            gbImportedData.Enabled = False
            btnStop.Enabled = True
        Else
            btnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True

            gbImportedData.Enabled = True
            btnStop.Enabled = False
        End If
        If OptSkupiny.Checked Then
            cboDodavatele.Enabled = False
        Else
            cboDodavatele.Enabled = True
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sends one batch of two statements per row; both callers pass 0 for the discount.
    ''' </summary>
    Private Sub SaveItem(ByVal IDSkupina As Integer, ByVal IDProdukt As Integer, ByVal Cena As Double, ByVal Sleva As Double)
        Dim SQLx As New SqlClient.SqlCommand

        SQLx.Connection = Core.NETCore.Database.Connection
        Try
            Dim NewIDKont As Integer = Core.NETCore.Database.NewID("SYSTEM_Kontakty_Indivceny")

            ' DELETE removes this contact's existing price for the same group (group mode,
            ' NaSkupinu 1) or product (NaSkupinu 0, with null read as 0). UPDATE then fills the
            ' row whose ID NewID returned, and numbers are formatted through cSQLnum.
            SQLx.CommandText = "DELETE" & vbTab & vbTab & "SYSTEM_Kontakty_Indivceny WHERE ID_Kontakt=" & iIDKontakt & " AND " & IIf(OptSkupiny.Checked, " ID_Skupina=" & IDSkupina & " and isnull(NaSkupinu,0)=1 ", " ID_Podprodukt=" & IDProdukt & " and isnull(NaSkupinu,0)=0  ") & " " &
                    "UPDATE" & vbTab & vbTab & "SYSTEM_Kontakty_Indivceny SET " &
                                            vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Podprodukt=" & IDProdukt & ", " &
                                            vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Skupina=" & IDSkupina & ", " &
                                            vbTab & vbTab & vbTab & vbTab & vbTab & "Cena=" & Core.NETCore.Database.cSQLnum(Cena) & ", " &
                                            vbTab & vbTab & vbTab & vbTab & vbTab & "Sleva=" & Core.NETCore.Database.cSQLnum(Sleva) & ", " &
                                            vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Typ=0, " &
                                            vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", " &
                                            vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Kontakt=" & iIDKontakt & ", " &
                                            vbTab & vbTab & vbTab & vbTab & vbTab & "NaSkupinu=" & IIf(OptSkupiny.Checked, 1, 0) & ", " &
                                            vbTab & vbTab & vbTab & vbTab & vbTab & "Datum=getdate() " &
                                        "WHERE" & vbTab & vbTab & "ID = " & NewIDKont

            SQLx.ExecuteNonQuery()
        Catch ex As Exception
            ' Errors are reported per row and not rethrown, so the import continues with the next
            ' row; Finally always closes the command.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(SQLx)
        End Try
    End Sub

    ''' <summary>
    ''' Switching modes refreshes whether a supplier can be chosen.
    ''' </summary>
    Private Sub optProdukty_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProdukty.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptSkupiny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptSkupiny.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        ' Validation runs only when no import is active.
        If Not Started AndAlso ValidateForm() Then Start()
    End Sub

    Private Function ValidateForm() As Boolean
        If optProdukty.Checked And cboDodavatele.SelectedItem.DataValue < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán dodavatel.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        ' Index 0 is the placeholder, so any index below 1 means no column has been mapped.
        If CboKod.SelectedIndex < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybráno číslo.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        If CboVyrobce.SelectedIndex < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán výrobce.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        If CboCena.SelectedIndex < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybráno cena.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Return True
    End Function
End Class
