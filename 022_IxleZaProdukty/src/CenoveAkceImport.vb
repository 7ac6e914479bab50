' Imports prices from a tabular data source into the items of one price action, whose ID comes
' from the constructor. The user maps a group code, a manufacturer and a price column. btnStart
' then runs a loop that looks up each row's group and writes its price. The Started and Stopped
' flags are shared by the loop, the stop button and SetTlacitka, which enables the controls to
' match.
Imports System.Windows.Forms.Form
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Produkty
Imports Core.NETCore.Database
Public Class CenoveAkceImport

    Private iIDAkce As Integer = -1
    ''' <summary>
    ''' Started is true while the loop runs. Stopped is set by btnStop and read by the loop, which
    ''' clears both flags when it exits.
    ''' </summary>
    Private Started As Boolean = False
    Private Stopped As Boolean = False

    Sub New(ByVal IDAkce As Integer)

        InitializeComponent()

        iIDAkce = IDAkce

    End Sub
    ''' <summary>
    ''' Each picker gets a placeholder at index 0, then every column name as both value and text.
    ''' Resetting SelectedIndex to 0 leaves the placeholder selected, so ValidateForm fails until
    ''' real columns are picked.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        CboKod.Items.Clear()
        CboVyrobce.Items.Clear()
        CboCena.Items.Clear()
        CboKod.Items.Add(-1, "<vyberte>")
        CboVyrobce.Items.Add(-1, "<vyberte>")
        CboCena.Items.Add(-1, "<vyberte>")
        Dim sCol As String
        For Each sCol In Cols
            CboKod.Items.Add(sCol, sCol)
            CboKod.SelectedIndex = 0
            CboVyrobce.Items.Add(sCol, sCol)
            CboVyrobce.SelectedIndex = 0
            CboCena.Items.Add(sCol, sCol)
            CboCena.SelectedIndex = 0
        Next
    End Sub
    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub
    ''' <summary>
    ''' Runs on the calling UI thread. btnStop can only be handled because SetProgress calls
    ''' Application.DoEvents on each row. The stop check comes after Read, so the row just read when
    ''' Stopped is seen is not imported.
    ''' </summary>
    Private Sub StartTHR()
        Dim KodSkupiny, Vyrobce As String
        Dim Cena As Double
        Dim Counter As Integer
        KodSkupiny = "" : Vyrobce = "" : Cena = 0 : Counter = 0
        Do While CtlDataSource1.Data.Read
            If Stopped Then
                Stopped = False
                Started = False
                Exit Do
            End If
            ' Values are read by the chosen items' display text, which PopulateColumns set to the
            ' column names. Appending an empty string turns a null value into text before
            ' trimming.
            KodSkupiny = Trim(CtlDataSource1.Data.Item(Me.CboKod.SelectedItem.DisplayText) & "")
            Vyrobce = Trim(CtlDataSource1.Data.Item(Me.CboVyrobce.SelectedItem.DisplayText) & "")
            Cena = cSysnum(Trim(CtlDataSource1.Data.Item(Me.CboCena.SelectedItem.DisplayText) & ""))
            ' With chkBezMezer checked, "AB 12" becomes "AB12" before the lookup.
            If chkBezMezer.Checked Then KodSkupiny = Replace(KodSkupiny, " ", "")
            Dim IDSkupina As Integer = -1
            Dim intStockID As Integer = -1
            IDSkupina = Core.NETCore.Produkty.Skupina.GetID(KodSkupiny, Vyrobce)

            ' Rows whose lookup gives zero or less are skipped without a message but still count
            ' in the progress.
            If IDSkupina > 0 Then
                Me.SaveItem(IDSkupina, Cena)
            End If

            ' Counter is shown before it is incremented, so with 10 rows the label runs from 0 to
            ' 9 of 10.
            SetProgress(CtlDataSource1.DataRowsCount, Counter, Translator.LocalizedStringByKey("<LS:269#>") & " " & Counter & " z " & CtlDataSource1.DataRowsCount & "...")
            Counter = Counter + 1
        Loop
        ' Reached both at the end of the data and after a stop, so btnStart can start again.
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
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        Application.DoEvents()
    End Sub
    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Started Then Call Start()

    End Sub
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True

    End Sub
    Private Sub SetTlacitka()
        If Started Then
            Me.btnStart.Enabled = False
            Me.btnCancel.Enabled = False
            Me.CtlDataSource1.Enabled = False
            Me.gbImportedData.Enabled = False
            Me.btnStop.Enabled = True
        Else
            Me.btnStart.Enabled = True
            Me.btnCancel.Enabled = True
            Me.CtlDataSource1.Enabled = True
            Me.gbImportedData.Enabled = True
            Me.btnStop.Enabled = False
        End If
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Deletes any item for this action and group, then sets the row with the NewID value to this
    ''' group, action and price. Errors go to ErrorHandler, so the loop moves on to the next row.
    ''' </summary>
    Private Sub SaveItem(ByVal IDSkupina As Integer, ByVal Cena As Double)
        Dim sqlC As New SqlClient.SqlCommand
        sqlC.Connection = Core.NETCore.Database.Connection
        Dim ID As Integer
        Try
            ID = Core.NETCore.Database.NewID("SKLAD_Produkty_Akce_Polozky")
            sqlC.CommandText = "DELETE		SKLAD_Produkty_Akce_Polozky WHERE ID_Akce=@IDAkce AND ID_Produkt=@IDSkupina" & _
                                    "  UPDATE     SKLAD_Produkty_Akce_Polozky SET				" & _
                                    "ID_Produkt=@IDSkupina, 					Poznamka='', 					ID_Akce=@IDAkce, 					ID_Typ=0 , 					Cena=@Cena, 					Sleva=0.0 WHERE		ID = @ID"
            sqlC.Parameters.AddWithValue("@IDAkce", iIDAkce)
            sqlC.Parameters.AddWithValue("@IDSkupina", IDSkupina)
            sqlC.Parameters.AddWithValue("@Cena", Cena)
            sqlC.Parameters.AddWithValue("@ID", ID)
            sqlC.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(sqlC)
        End Try
    End Sub

    Private Sub optProdukty_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub OptSkupiny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        If Not Started Then
            If Me.ValidateForm Then Call Start()
        End If
    End Sub
    ''' <summary>
    ''' Index 0 is the placeholder and -1 means no choice, so any index below 1 fails. The checks
    ''' stop at the first missing column.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Me.CboKod.SelectedIndex < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybráno číslo skupiny (katalogové číslo).", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If Me.CboVyrobce.SelectedIndex < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán výrobce.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If Me.CboCena.SelectedIndex < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrána cena.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Return True
    End Function
End Class
