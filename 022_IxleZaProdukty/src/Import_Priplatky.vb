' Imports surcharge amounts and descriptions from a tabular data source into product records, with
' up to three surcharge slots per row. The user maps source columns to group number, manufacturer
' and each enabled slot's amount and description, then picks a supplier. Start validates those
' choices and runs the import loop on the UI thread. For each row, a group is resolved from number
' and manufacturer, then a product from that group and the supplier, and only the enabled slots of
' that product are updated. The Started and Stopped flags are shared by the loop, the button
' handlers and SetTlacitka, and Stop takes effect because SetProgress pumps messages between rows.
Imports Core
Imports Core.NETCore
Imports System.Data.SqlClient

Public Class Import_Priplatky

    Private Loaded As Boolean = False
    ''' <summary>
    ''' True while the import loop runs; it blocks a second Start and decides which controls
    ''' SetTlacitka enables.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by the Stop button and polled by the loop before each row; cleared again whenever the
    ''' loop exits.
    ''' </summary>
    Private Stopped As Boolean = False


    Public Sub New()

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        '-- Registrace formuláře kvůli překladu
        SystemResources.ResourceManager.RegisterForm(Me)

        ' Fills the supplier combo; Start later rejects a selected item whose DataValue is below
        ' zero.
        Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, -1, True, True)

        Loaded = True

        ' Progress bar and label stay hidden until an import reports its first row.
        SetProgress()
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Refills all eight mapping combos with the same column names. Setting SelectedIndex to 0 on
    ''' each pass leaves the first column selected; with no columns the combos stay empty and
    ''' unselected, which Start's null checks reject.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Collection) Handles CtlDataSource1.PopulateColumns

        Dim columnName As String

        'Naplnění kombobox controlů klíčů a sloupců importovaných dat
        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()

        cboPriplatekCastka1.Items.Clear()
        cboPriplatekCastka2.Items.Clear()
        cboPriplatekCastka3.Items.Clear()
        cboPriplatekPopis1.Items.Clear()
        cboPriplatekPopis2.Items.Clear()
        cboPriplatekPopis3.Items.Clear()

        For Each columnName In Cols
            '----- Naplnění Comboboxů -----
            cbo_CisloSkupiny.Items.Add(columnName, columnName)
            cbo_CisloSkupiny.SelectedIndex = 0

            cbo_Vyrobce.Items.Add(columnName, columnName)
            cbo_Vyrobce.SelectedIndex = 0

            cboPriplatekCastka1.Items.Add(columnName, columnName)
            cboPriplatekCastka1.SelectedIndex = 0

            cboPriplatekCastka2.Items.Add(columnName, columnName)
            cboPriplatekCastka2.SelectedIndex = 0

            cboPriplatekCastka3.Items.Add(columnName, columnName)
            cboPriplatekCastka3.SelectedIndex = 0

            cboPriplatekPopis1.Items.Add(columnName, columnName)
            cboPriplatekPopis1.SelectedIndex = 0

            cboPriplatekPopis2.Items.Add(columnName, columnName)
            cboPriplatekPopis2.SelectedIndex = 0

            cboPriplatekPopis3.Items.Add(columnName, columnName)
            cboPriplatekPopis3.SelectedIndex = 0
        Next columnName

    End Sub

    ''' <summary>
    ''' Checks the settings in order and stops at the first failure with one message: supplier
    ''' chosen and not negative, group and manufacturer columns, the amount column of each checked
    ''' slot, then at least one checked slot. That last check guarantees the UPDATE built in
    ''' StartTHR gets at least one SET assignment.
    ''' </summary>
    Private Sub Start()

        If cboDodavatel.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(841), MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        If cboDodavatel.SelectedItem.DataValue < 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán dodavatel.", MsgBoxStyle.Information, Nothing, "")
            Return
        End If
        If cbo_CisloSkupiny.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(842), MsgBoxStyle.Information, Nothing, "")
            Return
        End If
        If cbo_Vyrobce.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(843), MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        If cboPriplatekCastka1.SelectedItem Is Nothing And chkPriplatek1.Checked = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(844), MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        If cboPriplatekCastka2.SelectedItem Is Nothing And chkPriplatek2.Checked = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(845), MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        If cboPriplatekCastka3.SelectedItem Is Nothing And chkPriplatek3.Checked = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(846), MsgBoxStyle.Information, Nothing, "")
            Return
        End If


        If chkPriplatek1.Checked = False And chkPriplatek2.Checked = False And chkPriplatek3.Checked = False Then
            Ixleza.Controls.UI.MsgboxTranslated("Není nastaven žádný příplatek.", MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        ' Flag and buttons are set before the loop, so clicks let through by DoEvents cannot
        ' reconfigure the form or start a second run.
        Started = True
        SetTlacitka()

        StartTHR()
    End Sub

    ''' <summary>
    ''' Runs synchronously on the calling thread. It opens an import session tied to the source file
    ''' and reopens the source from its first row. The session is ended on normal completion, on
    ''' Stop, and on error if it was created.
    ''' </summary>
    Private Sub StartTHR()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Dim ID_Session As Integer = 0

        Try
            ID_Session = Import.ImportSessions.CreateSession("Import příplatků ke kartám produktů", "", CtlDataSource1.File)

            Dim CisloSkupiny As String = ""
            Dim Vyrobce As String = ""

            Dim Prip1Castka As Double = 0
            Dim Prip1Popis As String = ""

            Dim Prip2Castka As Double = 0
            Dim Prip2Popis As String = ""

            Dim Prip3Castka As Double = 0
            Dim Prip3Popis As String = ""


            Dim ID_Skupina As Integer
            Dim ID_Produkt As Integer

            Dim pocet As Integer = 0

            CtlDataSource1.Reopen()

            While CtlDataSource1.Data.Read

                ' Checked before each row is read, so the row in progress always finishes.
                ' Stopping closes the source itself and jumps past the normal Close to end the
                ' session.
                If Stopped = True Then
                    Stopped = False
                    Started = False
                    CtlDataSource1.Close()
                    GoTo KonecImportu
                End If

                ' Cells are looked up by the column name shown in the mapping combo; appending ""
                ' turns a DBNull cell into an empty string before trimming.
                CisloSkupiny = Trim(CtlDataSource1.Data(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                Vyrobce = Trim(CtlDataSource1.Data(cbo_Vyrobce.SelectedItem.DisplayText) & "")

                If chkPriplatek1.Checked = True Then
                    Prip1Castka = Database.cSysnum(CtlDataSource1.Data(cboPriplatekCastka1.SelectedItem.DisplayText) & "")
                    Prip1Popis = Trim(CtlDataSource1.Data(cboPriplatekPopis1.SelectedItem.DisplayText) & "")
                End If

                If chkPriplatek2.Checked = True Then
                    Prip2Castka = Database.cSysnum(CtlDataSource1.Data(cboPriplatekCastka2.SelectedItem.DisplayText) & "")
                    Prip2Popis = Trim(CtlDataSource1.Data(cboPriplatekPopis2.SelectedItem.DisplayText) & "")
                End If

                If chkPriplatek3.Checked = True Then
                    Prip3Castka = Database.cSysnum(CtlDataSource1.Data(cboPriplatekCastka3.SelectedItem.DisplayText) & "")
                    Prip3Popis = Trim(CtlDataSource1.Data(cboPriplatekPopis3.SelectedItem.DisplayText) & "")
                End If

                ' Zero or less means no matching group; such rows, like rows with no matching
                ' product, are skipped without a message but are still counted in the progress.
                ID_Skupina = Core.NETCore.Produkty.Skupina.GetID(CisloSkupiny, Vyrobce)

                If ID_Skupina > 0 Then

                    ' The product is found by group and by the selected supplier's DataValue.
                    ID_Produkt = Core.NETCore.Produkty.Produkt.GetID(ID_Skupina, cboDodavatel.SelectedItem.DataValue, True)

                    If ID_Produkt > 0 Then

                        ' The SET clause holds only the checked slots, so unchecked slots keep
                        ' their stored values. A slot's flag is 1 only for a positive amount: 150
                        ' gives Priplatek1=1 and Priplatek1Castka=150, while 0 or a negative
                        ' amount gives Priplatek1=0 with the amount stored as read.
                        cmd.CommandText = "UPDATE SKLAD_Produkty " & _
                                          "  SET "
                        ' The same command object serves every row, so without clearing, each row
                        ' would add the description parameters again.
                        cmd.Parameters.Clear()

                        If chkPriplatek1.Checked = True Then
                            cmd.CommandText &= " Priplatek1=" & IIf(Prip1Castka > 0, 1, 0) & ",  "
                            cmd.CommandText &= " Priplatek1Castka=" & Database.cSQLnum(Prip1Castka) & ",  "
                            cmd.CommandText &= " Priplatek1Popis=@Priplatek1Popis,  "
                            ' Descriptions go in as parameters, cut to their first 50 characters.
                            cmd.Parameters.AddWithValue("@Priplatek1Popis", Strings.Left(Prip1Popis, 50))
                        End If

                        If chkPriplatek2.Checked = True Then
                            cmd.CommandText &= " Priplatek2=" & IIf(Prip2Castka > 0, 1, 0) & ",  "
                            cmd.CommandText &= " Priplatek2Castka=" & Database.cSQLnum(Prip2Castka) & ",  "
                            cmd.CommandText &= " Priplatek2Popis=@Priplatek2Popis,  "
                            cmd.Parameters.AddWithValue("@Priplatek2Popis", Strings.Left(Prip2Popis, 50))
                        End If

                        If chkPriplatek3.Checked = True Then
                            cmd.CommandText &= " Priplatek3=" & IIf(Prip3Castka > 0, 1, 0) & ",  "
                            cmd.CommandText &= " Priplatek3Castka=" & Database.cSQLnum(Prip3Castka) & ",  "
                            cmd.CommandText &= " Priplatek3Popis=@Priplatek3Popis ,  "
                            cmd.Parameters.AddWithValue("@Priplatek3Popis", Strings.Left(Prip3Popis, 50))

                        End If
                        ' Odstraní čárku na konci textu a přidá WHERE
                        cmd.CommandText = Mid(cmd.CommandText, 1, cmd.CommandText.LastIndexOf(","))
                        ' Every fragment ends in a comma and spaces. LastIndexOf is zero-based and
                        ' Mid is one-based, so Mid with that count keeps the text up to just
                        ' before the final comma: "…=@Priplatek1Popis,  " becomes
                        ' "…=@Priplatek1Popis".
                        cmd.CommandText &= "   WHERE   ID=" & ID_Produkt

                        cmd.ExecuteNonQuery()
                    End If
                End If

                ' pocet counts this row, so the first row reports 1 of N. It stays within the
                ' bar's Maximum while the rows read match DataRowsCount.
                pocet += 1

                SetProgress(CtlDataSource1.DataRowsCount, pocet, "Probíhá import položky " & pocet & " z " & CtlDataSource1.DataRowsCount & "...")
            End While

            ' Only the normal end of data closes the source here; the Stop path has already closed
            ' it before jumping to the label.
            CtlDataSource1.Close()

KonecImportu:
            ' Reached both after the last row and after Stop, so the session is ended exactly once
            ' on either path.
            Import.ImportSessions.EndSession(ID_Session, "")

            Started = False
            Stopped = False

            SetProgress()
            Application.DoEvents()
            SetTlacitka()
        Catch ex As Exception
            ' On any error the flags, progress and buttons are reset and the source is closed. The
            ' session is ended only if CreateSession had returned a positive id.
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
            CtlDataSource1.Close()
            If ID_Session > 0 Then Import.ImportSessions.EndSession(ID_Session, "")
        Finally
            ' Closes the command whether the import finished, was stopped or failed.
            NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub
    ''' <summary>
    ''' Shows progress for the current row. DoEvents repaints the form and handles pending clicks,
    ''' which is the only point where a btnStop click reaches the running loop.
    ''' </summary>
    Private Sub SetProgress(Max As Integer, Value As Integer, Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True

        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        Application.DoEvents()
    End Sub

    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' Clicks are ignored while an import is running.
        If Started = False Then Start()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only raises the flag; the loop acts on it before its next row.
        Stopped = True
    End Sub

    ''' <summary>
    ''' Buttons and the mapping group follow Started. Each slot's combos follow their checkbox
    ''' regardless of Started.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started = True Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            gbImportedData.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True

            CtlDataSource1.Enabled = True
            gbImportedData.Enabled = True

            btnStop.Enabled = False
        End If
        cboPriplatekCastka1.Enabled = chkPriplatek1.Checked
        cboPriplatekPopis1.Enabled = chkPriplatek1.Checked
        cboPriplatekCastka2.Enabled = chkPriplatek2.Checked
        cboPriplatekPopis2.Enabled = chkPriplatek2.Checked
        cboPriplatekCastka3.Enabled = chkPriplatek3.Checked
        cboPriplatekPopis3.Enabled = chkPriplatek3.Checked
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub chkPrepisovatNazvy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' "Find" opens a supplier picker and reloads the list with the returned id selected if it is
    ''' positive. "Refresh" reloads the list keeping the current supplier, and "Edit" opens the
    ''' current supplier's partner record. Any error goes to the shared handler.
    ''' </summary>
    Private Sub cboDodavatel_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try

            If e.Button.Key = "Find" Then
                Dim id As Integer
                id = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
                If id > 0 Then Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, id, True, True)
            ElseIf e.Button.Key = "Refresh" Then
                Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, cboDodavatel.SelectedItem.DataValue, True, True)
            ElseIf e.Button.Key = "Edit" Then
                Core.NETCore.Partneri.Partner.GetNew.Open(cboDodavatel.SelectedItem.DataValue)
            End If

        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub cboDodavatel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDodavatel.ValueChanged

    End Sub

    ''' <summary>
    ''' Keeps slot 1's amount and description combos enabled only while its checkbox is checked; the
    ''' next two handlers do the same for slots 2 and 3.
    ''' </summary>
    Private Sub chkPriplatek1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPriplatek1.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkPriplatek2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPriplatek2.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkPriplatek3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPriplatek3.CheckedChanged
        SetTlacitka()
    End Sub
End Class
