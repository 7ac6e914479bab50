' Dialog that adds or edits one employee's task-sheet entry for a single day: the work type,
' working time, break, and an optional interruption with its reason. The constructor passes all
' context to Init, which loads the work-type combo through FillCboPrace and, in edit mode, the
' stored row through Fill, where FindPrace selects the saved type. cboDruh_ValueChanged then
' enables or disables the time fields according to that type's flags. btnOK_Click validates with
' IsOK and GetTimeInt, writes the row with one UPDATE and closes with OK. The Enabled state of the
' editors is shared state: it decides both what is validated and which columns are saved or set to
' NULL.
Imports System.Data.SqlClient
Namespace PracovniVykazy
Public Class frm_UkoloveListy_Edit
    Private _ID As Long
    ''' <summary>
    ''' Saved into the ID_PracovniPomer column on OK; it is not used to look up the row.
    ''' </summary>
    Private _IDPP As Integer
    ''' <summary>
    ''' Together with _mesic, _rok and _IDUser this identifies the single row being read and
    ''' written.
    ''' </summary>
    Private _den As Integer
    Private _mesic As Integer
    Private _rok As Integer
    Private _IDUser As Long
    ''' <summary>
    ''' The Select in Init handles 0 (add a new day) and 1 (edit an existing day); any other value
    ''' loads neither list.
    ''' </summary>
    Private _Style As Byte
    ''' <summary>
    ''' When True, Init disables the editing controls and the OK button, leaving the dialog
    ''' read-only.
    ''' </summary>
    Private _locked As Boolean

    Public Sub New(ByVal Style As Byte, ByVal IDUser As Long, ByVal IDPP As Integer, ByVal Rok As Integer, ByVal Mesic As Integer, ByVal Den As Integer, ByVal Locked As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call Init(Style, IDUser, IDPP, Rok, Mesic, Den, Locked)
    End Sub

    ''' <summary>
    ''' Stores the context first, because Fill and btnOK_Click build their queries from these
    ''' fields.
    ''' </summary>
    Private Sub Init(ByVal Style As Byte, ByVal IDUser As Long, ByVal IDPP As Integer, ByVal Rok As Integer, ByVal Mesic As Integer, ByVal Den As Integer, ByVal Locked As Boolean)
        _IDUser = IDUser
        _IDPP = IDPP
        _Style = Style
        _rok = Rok
        _mesic = Mesic
        _den = Den
        _locked = Locked
        ' Closing the dialog any way other than through a successful OK therefore reports Cancel
        ' to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Select Case Style
            Case 0
                ' Without work types, nothing can be chosen or saved, so OK stays disabled and
                ' initialization stops here.
                If FillCboPrace() = False Then
                    btnOK.Enabled = False
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(514), MsgBoxStyle.Exclamation, "Úkolové listy", "") 'Neexistuje žádný druh práce! Nelze přidat nový pracovní den.
                    Exit Sub
                End If
                ' In add mode the first work type is preselected, so a new entry starts from that
                ' type's defaults.
                cboDruh.SelectedIndex = 0
                Core.NETCore.Ciselniky.Ciselnik.FillList(11011, cboDuvodPreruseni, 1, 0, True, "<není>", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
            Case 1
                If FillCboPrace() = False Then
                    btnOK.Enabled = False
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(515), MsgBoxStyle.Exclamation, "Úkolové listy", "") 'Neexistuje žádný druh práce! Nelze upravit pracovní den.
                    Exit Sub
                End If
                Core.NETCore.Ciselniky.Ciselnik.FillList(11011, cboDuvodPreruseni, 1, 0, True, "<není>", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                ' Fill must run after both lists are loaded, because it selects the stored work
                ' type and interruption reason among their items.
                Call Fill()
        End Select
        ' Applied after the lists are loaded and filled, so the locked state wins over any
        ' enabling done while loading.
        If _locked = True Then
            Dim item As Object
            For Each item In Me.Controls
                ' Controls are matched by the full type name as a string, so only editors of
                ' exactly that type are disabled.
                If item.GetType().ToString() = "ixleza.Controls.ITextEditor" Then
                    item.Enabled = False
                End If
            Next
            cboDuvodPreruseni.Enabled = False
            btnCisPreruseni.Enabled = False
            cboDruh.Enabled = False
            btnCisDruh.Enabled = False
            chckPreruseni.Enabled = False
            btnOK.Enabled = False
            ' Moves Close into the place of the now-disabled OK button.
            btnClose.Left = btnOK.Left
        End If
    End Sub

    Private Sub Fill()
        'Pracovní výkaz
        Dim da As SqlDataAdapter
        Dim ds As DataSet

        ' Reads the stored row for this employee and day; the next steps use only the first row
        ' returned.
        da = New SqlDataAdapter("SELECT * FROM PRACOVNIVYKAZY_UkoloveListy WHERE ID_Zamestnanec = " & _IDUser & " AND Rok = " & _rok & " AND Mesic = " & _mesic & " AND Den = " & _den, Core.NETCore.Database.Connection)
        ds = New DataSet()
        da.Fill(ds)
        Core.NETCore.Database.Close(da)

        Dim Row As DataRow = ds.Tables(0).Rows(0)

        ' The work type is selected before the times are written. Selecting it can run
        ' cboDruh_ValueChanged, which puts the type's default times into the fields, so writing
        ' afterwards keeps the stored values.
        If FindPrace(Row("DruhPrace")) = True Then
            If IsDBNull(Row("PracovniDobaOd")) = False Then
                ' Keeps only hours and minutes: a time of 8:30:00 is shown as 8:30.
                tPraceOd.Text = Format(Row("PracovniDobaOd"), "H:mm")
            End If


            If IsDBNull(Row("PracovniDobaDo")) = False Then
                tPraceDo.Text = Format(Row("PracovniDobaDo"), "H:mm")
            End If

            If IsDBNull(Row("PrestavkaOd")) = False Then
                tPrestavkaOd.Text = Format(Row("PrestavkaOd"), "H:mm")
            End If

            If IsDBNull(Row("PrestavkaDo")) = False Then
                tPrestavkaDo.Text = Format(Row("PrestavkaDo"), "H:mm")
            End If

            If IsDBNull(Row("OpusteniOd")) = False Then
                tPreruseniOd.Text = Format(Row("OpusteniOd"), "H:mm")
            End If

            If IsDBNull(Row("OpusteniDo")) = False Then
                tPreruseniDo.Text = Format(Row("OpusteniDo"), "H:mm")
            End If

            ' Concatenating with an empty string turns a NULL column into an empty text.
            tOpusteniSpec.Text = Row("OpusteniSpec") & ""
            tPraceSpec.Text = Row("PraceSpec") & ""
            chckPreruseni.Checked = Row("OpusteniAno")
            If IsDBNull(Row("OpusteniDuvod")) = False Then

                ' A stored reason of -1 selects the first list item, the placeholder entry added
                ' in Init; any other value reloads the list with that reason selected.
                If Row("OpusteniDuvod") <> -1 Then
                    Core.NETCore.Ciselniky.Ciselnik.FillList(11011, cboDuvodPreruseni, 1, Row("OpusteniDuvod"), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Else
                    cboDuvodPreruseni.SelectedIndex = 0
                End If
            End If
        Else
            'Neplatný druh práce
            Dim item As Object
            For Each item In Me.Controls
                If item.GetType().ToString() = "ixleza.Controls.ITextEditor" Then
                    item.Enabled = False
                End If
            Next
            cboDuvodPreruseni.Enabled = False
            btnCisPreruseni.Enabled = False
            chckPreruseni.Enabled = False
        End If
        Row = Nothing
        ds.Dispose()
        ds = Nothing
        da.Dispose()
        da = Nothing
    End Sub

    Private Function FillCboPrace() As Boolean
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        ds = New DataSet()
        da = New SqlDataAdapter("SELECT ID, Nazev FROM PRACOVNIVYKAZY_DruhPrace ORDER BY Poradi", Core.NETCore.Database.Connection)
        da.Fill(ds)
        Core.NETCore.Database.Close(da)
        ' Fills the combo with each work type in the Poradi order, using ID as the item value and
        ' Nazev as the shown text.
        If ds.Tables(0).Rows.Count > 1 Then
            Dim i As Integer
            Dim rows As DataRowCollection = ds.Tables(0).Rows
            cboDruh.Items.Clear()
            For i = 0 To rows.Count - 1
                cboDruh.Items.Add(rows(i)("ID"), rows(i)("Nazev"))

            Next
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Linear search of the combo items by value; selecting the match changes the combo's current
    ''' item, and False leaves the selection as it was.
    ''' </summary>
    Private Function FindPrace(ByVal ID As Integer) As Boolean
        Dim i As Integer
        For i = 0 To cboDruh.Items.Count - 1
            If cboDruh.Items(i).DataValue = ID Then
                cboDruh.SelectedIndex = i
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim ID As Integer
        Dim datum As String
        ' Validation runs top to bottom and stops at the first failing check, after the check has
        ' shown its message.
        If cboDruh.SelectedItem.DisplayText = "" Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(516), MsgBoxStyle.Exclamation, "Úkolový list", "") 'Musíte vybrat druh práce! Nelze uložit.
            cboDruh.Select()
            Exit Sub
        End If

        ' Times are checked only when cboDruh_ValueChanged enabled them for the chosen work type.
        ' IsOK also completes a bare hour such as 8 to 8:00 before GetTimeInt compares the values.
        If tPraceOd.Enabled Then
            'Kontola práce od
            If IsOK(tPraceOd, "Práce od", True) = False Then Exit Sub
            'Kontola práce do
            If IsOK(tPraceDo, "Práce do", True) = False Then Exit Sub
            'Kontrola času práce od-do
            If GetTimeInt(tPraceOd) >= GetTimeInt(tPraceDo) Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(517), MsgBoxStyle.Information, "Druh práce", "") 'Čas od nesmí být větší než čas do!
                Exit Sub
            End If
            If tPrestavkaOd.Enabled Then
                'Kontola přestávka od
                If IsOK(tPrestavkaOd, "Přestávka od", True) = False Then Exit Sub
                'Kontrola přestávka do
                If IsOK(tPrestavkaDo, "Přestávka do", True) = False Then Exit Sub
                'Kontrola času přestávka od-do
                If GetTimeInt(tPrestavkaOd) >= GetTimeInt(tPrestavkaDo) Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(518), MsgBoxStyle.Information, "Druh práce", "") 'Čas od nesmí být větší než čas do!
                    Exit Sub
                End If
                'Kontrola času od-přestávka od
                If GetTimeInt(tPraceOd) >= GetTimeInt(tPrestavkaOd) Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(519), MsgBoxStyle.Information, "Druh práce", "") 'Doba od nesmí být větší než přestávka od!
                    Exit Sub
                End If
                'Kontrola času od-přestávka do
                If GetTimeInt(tPraceDo) <= GetTimeInt(tPrestavkaDo) Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(520), MsgBoxStyle.Information, "Druh práce", "") 'Doba do nesmí být menší než přestávka do!
                    Exit Sub
                End If
            End If
        End If

        'Kontrola přerušení
        If chckPreruseni.Enabled And chckPreruseni.Checked Then
            'Kontola přerušení od
            If IsOK(tPreruseniOd, "Přerušení od", True) = False Then Exit Sub
            'Kontola přerušení do
            If IsOK(tPreruseniDo, "Přerušení do", True) = False Then Exit Sub
            'Kontrola času přerušení od-do
            If GetTimeInt(tPreruseniOd) >= GetTimeInt(tPreruseniDo) Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(521), MsgBoxStyle.Information, "Druh práce", "") 'Čas od nesmí být větší než čas do!
                Exit Sub
            End If
        End If


        da = New SqlDataAdapter("SELECT * FROM PRACOVNIVYKAZY_UkoloveListy WHERE ID_Zamestnanec = " & _IDUser & " AND Mesic = " & _mesic & " AND Rok = " & _rok & " AND Den = " & _den, Core.NETCore.Database.Connection)
        ds = New DataSet()
        da.Fill(ds)
        Core.NETCore.Database.Close(da)

        ' Reuses the ID of an existing row for this day; otherwise Core.NETCore.Database.NewID
        ' supplies a new one for the table.
        If ds.Tables(0).Rows.Count < 1 Then
            ID = Core.NETCore.Database.NewID("PRACOVNIVYKAZY_UkoloveListy")
        Else
            ID = ds.Tables(0).Rows(0)("ID")
        End If


        ' The date is built as day.month.year text and is prefixed to each time below, giving
        ' values such as day.month.year followed by a space and 8:30.
        datum = _den & "." & _mesic & "." & _rok

        ' Each column whose editor is disabled is set to NULL. An unticked or unavailable
        ' interruption clears all five interruption columns and stores OpusteniAno = 0.
        Dim t = "UPDATE PRACOVNIVYKAZY_UkoloveListy SET " & _
                "ID_Zamestnanec = " & _IDUser & ", " & _
                "ID_PracovniPomer = " & _IDPP & ", " & _
                "Rok = " & _rok & ", " & _
                "Mesic = " & _mesic & ", " & _
                "Den = " & _den & ", " & _
                "Datum = '" & datum & "', " & _
                "Locked = 0, " & _
                "DruhPrace = " & cboDruh.SelectedItem.DataValue & ", " & _
                "PraceSpec = @PraceSpec, " & _
                IIf(tPraceOd.Enabled, "PracovniDobaOd = @PracovniDobaOd, ", "PracovniDobaOd = NULL, ") & _
                IIf(tPraceDo.Enabled, "PracovniDobaDo = @PracovniDobaDo, ", "PracovniDobaDo = NULL, ") & _
                IIf(tPrestavkaOd.Enabled, "PrestavkaOd = @PrestavkaOd, ", "PrestavkaOd = NULL, ") & _
                IIf(tPrestavkaDo.Enabled, "PrestavkaDo = @PrestavkaDo, ", "PrestavkaDo = NULL, ") & _
                IIf(chckPreruseni.Enabled = False Or chckPreruseni.Checked = False, "OpusteniAno = 0, OpusteniDuvod = NULL, OpusteniOd = NULL, OpusteniDo = NULL, OpusteniSpec = NULL ", "OpusteniAno = 1, OpusteniOd = @OpusteniOd, OpusteniDo = @OpusteniDo, OpusteniDuvod = @OpusteniDuvod, OpusteniSpec = @OpusteniSpec ") & _
                "WHERE ID = " & ID
        da = New SqlDataAdapter(t, Core.NETCore.Database.Connection)
        ' All parameters are added every time; the IIf branches above decide which of them the
        ' statement actually references.
        da.SelectCommand.Parameters.AddWithValue("@PraceSpec", tPraceSpec.Text)
        da.SelectCommand.Parameters.AddWithValue("@OpusteniSpec", tOpusteniSpec.Text)
        da.SelectCommand.Parameters.AddWithValue("@PracovniDobaOd", datum & " " & tPraceOd.Text)
        da.SelectCommand.Parameters.AddWithValue("@PracovniDobaDo", datum & " " & tPraceDo.Text)
        da.SelectCommand.Parameters.AddWithValue("@PrestavkaOd", datum & " " & tPrestavkaOd.Text)
        da.SelectCommand.Parameters.AddWithValue("@PrestavkaDo", datum & " " & tPrestavkaDo.Text)
        da.SelectCommand.Parameters.AddWithValue("@OpusteniOd", datum & " " & tPreruseniOd.Text)
        da.SelectCommand.Parameters.AddWithValue("@OpusteniDo", datum & " " & tPreruseniDo.Text)
        ' This condition mirrors the interruption branch of the statement, so @OpusteniDuvod is
        ' NULL exactly when the interruption columns are cleared.
        If chckPreruseni.Enabled = False Or chckPreruseni.Checked = False Then
            da.SelectCommand.Parameters.AddWithValue("@OpusteniDuvod", DBNull.Value)
        Else
            da.SelectCommand.Parameters.AddWithValue("@OpusteniDuvod", CStr(cboDuvodPreruseni.SelectedItem.DataValue))
        End If
        da.SelectCommand.ExecuteNonQuery()
        Core.NETCore.Database.Close(da)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCisDruh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisDruh.Click
        Dim frm As frm_DruhPrace_Seznam
        Dim current As Integer
        ' The current selection is remembered before the work-type list dialog opens, because the
        ' list may change there and the combo is reloaded afterwards.
        frm = New frm_DruhPrace_Seznam()
        If IsNothing(cboDruh.SelectedItem) = False Then
            current = cboDruh.SelectedItem.DataValue
        End If
        frm.ShowDialog()
        If FillCboPrace() = False Then
            btnOK.Enabled = False
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(522), MsgBoxStyle.Exclamation, "Úkolové listy", "") 'Neexistuje žádný druh práce! Nelze přidat nový pracovní den.
            Exit Sub
        End If
        ' Restores the previously chosen type if it still exists; otherwise the first type is
        ' selected. When nothing was selected, current stays 0.
        If FindPrace(current) = False Then
            cboDruh.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnCisPreruseni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisPreruseni.Click
        Dim CiselnikData As Core.CoreOld.structure_CntrResponse
        ' Opens the interruption reason list 11011 positioned on the current reason. A returned
        ' cn_ID of -1 means nothing was chosen and leaves the combo untouched.
        CiselnikData = Core.Ciselniky.Ciselnik.GetCiselnik(11011, cboDuvodPreruseni.SelectedItem.DataValue, Me, "")
        If CiselnikData.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(11011, cboDuvodPreruseni, 1, CiselnikData.cn_ID, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If

    End Sub

    ''' <summary>
    ''' Keeps the interruption fields usable only while the box is ticked, so btnOK_Click validates
    ''' them only in that state.
    ''' </summary>
    Private Sub chckPreruseni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chckPreruseni.CheckedChanged
        tPreruseniDo.Enabled = chckPreruseni.Checked
        tPreruseniOd.Enabled = chckPreruseni.Checked
        cboDuvodPreruseni.Enabled = chckPreruseni.Checked
        btnCisPreruseni.Enabled = chckPreruseni.Checked
        tOpusteniSpec.Enabled = chckPreruseni.Checked
    End Sub

    ''' <summary>
    ''' Accepts h, hh, h:mm or hh:mm with hours 0 to 23 and exactly two-digit minutes 0 to 59. A
    ''' value with no colon is rewritten in place, for example 8 becomes 8:00. On failure, IsOK
    ''' shows a message and selects the field's text.
    ''' </summary>
    Private Function IsOK(ByVal obj As Ixleza.Controls.ITextEditor, ByVal Name As String, Optional ByVal MustBeFilled As Boolean = True) As Boolean
        Dim casneSplnene() As String

        If obj.Text.Trim() = "" And MustBeFilled = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(523), MsgBoxStyle.Exclamation, "Úkolový list", "") 'Nelze uložit data, protože pole obsahuje neplatná data!
            obj.Select()
            obj.SelectAll()
            Return False
        ElseIf obj.Text.Trim() = "" And MustBeFilled = False Then
            Return True ' nemusí být vyplněno a je prázdné
        Else
            casneSplnene = Split(obj.Text, ":")
            ' UBound above 1 means the text holds two or more colons, such as 8:30:00, which is
            ' rejected.
            If UBound(casneSplnene) > 1 Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(524), MsgBoxStyle.Exclamation, "Úkolový list", "") 'Nelze uložit data, protože časové rozmezí musí být ve formátu hh:mm!
                obj.Select()
                obj.SelectAll()
                Return False
            Else
                If IsNumeric(casneSplnene(0).Trim()) = False Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(525), MsgBoxStyle.Exclamation, "Úkolový list", "") 'Nelze uložit data, protože čas musí být zadán ve formátu hh:mm!
                    obj.Select()
                    obj.SelectAll()
                    Return False
                Else
                    ' The trimmed text is compared with numbers, so the hour is checked as a
                    ' value: 08 and 8 both pass, and 24 fails.
                    If casneSplnene(0).Trim() < 0 Or casneSplnene(0).Trim() > 23 Then
                        Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(526), MsgBoxStyle.Exclamation, "Úkolový list", "") 'Nelze uložit, protože data obsahují neplatné časové zadání!
                        obj.Select()
                        obj.SelectAll()
                        Return False
                    End If
                End If

                If UBound(casneSplnene) = 1 Then
                    If IsNumeric(casneSplnene(1).Trim()) = False Then
                        Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(527), MsgBoxStyle.Exclamation, "Úkolový list", "") 'Nelze uložit data, protože čas musí být zadán ve formátu hh:mm!
                        obj.Select()
                        obj.SelectAll()
                        Return False
                    Else
                        If casneSplnene(1).Trim.Length <> 2 Then
                            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(528), MsgBoxStyle.Exclamation, "Úkolový list", "") 'Nelze uložit data, protože časové zadání nemá správný formát!
                            obj.Select()
                            obj.SelectAll()
                            Return False
                        Else
                            If casneSplnene(1).Trim() < 0 Or casneSplnene(1).Trim() > 59 Then
                                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(529), MsgBoxStyle.Exclamation, "Úkolový list", "") 'Nelze uložit data, protože časové zadání je neplatné!
                                obj.Select()
                                obj.SelectAll()
                                Return False
                            End If
                        End If
                    End If
                Else
                    obj.Text = obj.Text & ":00"
                End If
            End If

        End If
        Return True
    End Function

    ''' <summary>
    ''' Encodes a time as hours * 256 + minutes, so 8:30 gives 2078 and 9:00 gives 2304. Because
    ''' minutes stay below 256, comparing two encoded values orders them like the times themselves;
    ''' the result is used only for comparisons.
    ''' </summary>
    Private Function GetTimeInt(ByVal obj As Ixleza.Controls.ITextEditor) As Integer
        Dim casneSplnene() As String
        casneSplnene = Split(obj.Text, ":")

        If UBound(casneSplnene) = 1 Then
            Return (CInt(casneSplnene(0)) * 256) + CInt(casneSplnene(1))
        End If

        'Jenom hodnota hodiny bez minut, typ hh (například pouze 10)
        Return (CInt(casneSplnene(0)) * 256)
    End Function

    ''' <summary>
    ''' Applies the chosen work type's flags. JePrace enables the working time and loads its default
    ''' PdOd and PdDo; JePrestavka does the same for the break. Any field this handler disables is
    ''' later skipped by validation and saved as NULL.
    ''' </summary>
    Private Sub cboDruh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDruh.ValueChanged
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        ds = New DataSet()
        da = New SqlDataAdapter("SELECT * FROM PRACOVNIVYKAZY_DruhPrace WHERE ID = " & cboDruh.SelectedItem.DataValue, Core.NETCore.Database.Connection)
        da.Fill(ds)
        Core.NETCore.Database.Close(da)

        ' Exactly one matching work type row is required; otherwise saving is blocked by disabling
        ' OK.
        If ds.Tables(0).Rows.Count <> 1 Then
            btnOK.Enabled = False
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(530), MsgBoxStyle.Critical, "Úkolový list", "") 'Právě ukládaný druh práce není platný! Došlo k závažné chybě systému!
            Exit Sub
        End If
        Dim Row As DataRow = ds.Tables(0).Rows(0)

        If Row("JePrace") = True Then
            tPraceOd.Enabled = True
            tPraceOd.Text = Row("PdOd")
            tPraceDo.Enabled = True
            tPraceDo.Text = Row("PdDo")
            If Row("JePrestavka") = True Then
                tPrestavkaOd.Enabled = True
                tPrestavkaOd.Text = Row("PrOd")
                tPrestavkaDo.Enabled = True
                tPrestavkaDo.Text = Row("PrDo")
            Else
                tPrestavkaOd.Enabled = False
                tPrestavkaDo.Enabled = False
            End If
        Else
            tPraceOd.Enabled = False
            tPraceDo.Enabled = False
            tPrestavkaOd.Enabled = False
            tPrestavkaDo.Enabled = False
        End If

        ' JePreruseni only makes the checkbox available; the interruption fields are enabled only
        ' if the box is also already ticked.
        Dim jePreruseni As Boolean = Row("JePreruseni")
        chckPreruseni.Enabled = jePreruseni
        If jePreruseni = True And chckPreruseni.Checked = False Then
            jePreruseni = False
        End If
        tPreruseniDo.Enabled = jePreruseni
        tPreruseniOd.Enabled = jePreruseni
        cboDuvodPreruseni.Enabled = jePreruseni
        btnCisPreruseni.Enabled = jePreruseni
        tOpusteniSpec.Enabled = jePreruseni

    End Sub


End Class
End Namespace
