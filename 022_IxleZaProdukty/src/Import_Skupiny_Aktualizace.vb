''' <summary>
''' Lets the user map columns of a data source onto product-group fields, choose per field whether
''' and how it is imported, and then run the import over every row. The constructor fills the option
''' combos, PopulateColumns fills the column combos, and SetTlacitka keeps buttons and visibility in
''' step with the Started flag and the chosen options. Start sets Started and runs StartTHR
''' synchronously on the calling thread; for each row it resolves a structure ID, then creates or
''' updates the group card inside one import session. Stopping works only because SetProgress pumps
''' messages with DoEvents, letting the btnStop click set Stopped, which the loop checks before each
''' row.
''' </summary>
Public Class Import_Skupiny_Aktualizace
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Stays False until the constructor has filled every option combo, so the ValueChanged
    ''' handlers raised by setting SelectedIndex during setup skip SetTlacitka, which reads
    ''' SelectedItem of all the option combos.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' True from Start until StartTHR finishes, stops or fails; SetTlacitka uses it to switch
    ''' between the idle and the running layout, and BtnControl_Click uses it to refuse a second
    ''' run.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by btnStop_Click and read by the import loop before each row; it is reset to False
    ''' whenever a run ends, so a stale request does not cancel the next run.
    ''' </summary>
    Private Stopped As Boolean = False


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.


        Core.NETCore.SystemResources.ResourceManager.RegisterForm(CType(Me, Ixleza.Controls.IForm))

        ' In each option combo, DataValue 1 means read the value from the mapped column and 2
        ' means skip the field; 3, where present, derives the value in StartTHR instead of reading
        ' it. SelectedIndex 0 therefore selects option 1.
        cboOption_CisloTecDoc.Items.Add(1, "Importovat")
        cboOption_CisloTecDoc.Items.Add(2, "Neimportovat")
        cboOption_CisloTecDoc.Items.Add(3, "Stejné jako skupina")
        cboOption_CisloTecDoc.SelectedIndex = 0

        cboOption_IDVyrobce.Items.Add(1, "Importovat")
        cboOption_IDVyrobce.Items.Add(2, "Neimportovat")
        cboOption_IDVyrobce.Items.Add(3, "Zjistit podle názvu výrobce")
        cboOption_IDVyrobce.SelectedIndex = 0

        cboOption_Nazev.Items.Add(1, "Importovat")
        cboOption_Nazev.Items.Add(2, "Neimportovat")
        cboOption_Nazev.SelectedIndex = 0

        cboOption_Nazev2.Items.Add(1, "Importovat")
        cboOption_Nazev2.Items.Add(2, "Neimportovat")
        cboOption_Nazev2.SelectedIndex = 0

        cboOption_CarovyKod.Items.Add(1, "Importovat")
        cboOption_CarovyKod.Items.Add(2, "Neimportovat")
        cboOption_CarovyKod.SelectedIndex = 0


        cboOption_Poznamka.Items.Add(1, "Importovat")
        cboOption_Poznamka.Items.Add(2, "Neimportovat")
        cboOption_Poznamka.SelectedIndex = 0

        ' Set only after every option combo has a selection, because SetTlacitka dereferences
        ' SelectedItem on all of them and would fail on a combo that has none.
        Loaded = True

        ' Hides the progress bar and label; the three-argument overload shows them again during a
        ' run.
        SetProgress()
        SetTlacitka()

    End Sub

    Private Sub cboOption_CisloSkupiny_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Loaded = True Then
            SetTlacitka()
        End If
    End Sub


    Private Sub cboOption_Vyrobce_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Loaded = True Then
            SetTlacitka()
        End If
    End Sub
    Private Sub cboOption_Nazev_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOption_Nazev.ValueChanged
        If Me.Loaded = True Then
            SetTlacitka()
        End If
    End Sub

    Private Sub cboOption_Nazev2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOption_Nazev2.ValueChanged
        If Me.Loaded = True Then
            SetTlacitka()
        End If
    End Sub
    Private Sub cboOption_CarovyKod_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOption_CarovyKod.ValueChanged
        If Me.Loaded = True Then
            SetTlacitka()
        End If
    End Sub
    Private Sub cboOption_Poznamka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOption_Poznamka.ValueChanged
        If Me.Loaded = True Then
            SetTlacitka()
        End If
    End Sub
    Private Sub cboOption_CisloTecDoc_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOption_CisloTecDoc.ValueChanged
        If Me.Loaded = True Then
            SetTlacitka()
        End If
    End Sub
    Private Sub cboOption_IDVyrobce_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOption_IDVyrobce.ValueChanged
        If Me.Loaded = True Then
            SetTlacitka()
        End If
    End Sub

    ''' <summary>
    ''' Refills every column-mapping combo with the column names, using each name as both key and
    ''' text. SelectedIndex is reset inside the loop, so each combo ends up on its first entry.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Collection) Handles CtlDataSource1.PopulateColumns

        cbo_CisloSkupiny.Items.Clear()
        cbo_CisloTecDoc.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cbo_IDVyrobce.Items.Clear()
        cbo_Nazev.Items.Clear()
        cbo_Sortiment.Items.Clear()
        cbo_ProduktovaPodskupina.Items.Clear()
        cbo_ProduktovaSkupina.Items.Clear()
        cbo_Nazev2.Items.Clear()
        cbo_CarovyKod.Items.Clear()
        cbo_Poznamka.Items.Clear()

        ' The three structure combos get a -1 entry first, so their index 0 is this entry and they
        ' start unmapped; StartTHR skips a structure column whose DataValue is -1 and leaves that
        ' part empty.
        cbo_Sortiment.Items.Add(-1, "<nezařazeno>")
        cbo_ProduktovaPodskupina.Items.Add(-1, "<nezařazeno>")
        cbo_ProduktovaSkupina.Items.Add(-1, "<nezařazeno>")

        Dim Col As String
        For Each Col In Cols

            cbo_CisloSkupiny.Items.Add(Col, Col)
            cbo_CisloSkupiny.SelectedIndex = 0

            cbo_CisloTecDoc.Items.Add(Col, Col)
            cbo_CisloTecDoc.SelectedIndex = 0

            cbo_Vyrobce.Items.Add(Col, Col)
            cbo_Vyrobce.SelectedIndex = 0

            cbo_IDVyrobce.Items.Add(Col, Col)
            cbo_IDVyrobce.SelectedIndex = 0

            cbo_Nazev.Items.Add(Col, Col)
            cbo_Nazev.SelectedIndex = 0

            cbo_Sortiment.Items.Add(Col, Col)
            cbo_Sortiment.SelectedIndex = 0

            cbo_ProduktovaPodskupina.Items.Add(Col, Col)
            cbo_ProduktovaPodskupina.SelectedIndex = 0

            cbo_ProduktovaSkupina.Items.Add(Col, Col)
            cbo_ProduktovaSkupina.SelectedIndex = 0

            cbo_Nazev2.Items.Add(Col, Col)
            cbo_Nazev2.SelectedIndex = 0

            cbo_CarovyKod.Items.Add(Col, Col)
            cbo_CarovyKod.SelectedIndex = 0

            cbo_Poznamka.Items.Add(Col, Col)
            cbo_Poznamka.SelectedIndex = 0

        Next

    End Sub
    ''' <summary>
    ''' Started is set and the controls are locked before the import begins, so Start and Cancel are
    ''' already disabled while StartTHR pumps messages.
    ''' </summary>
    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub
    ''' <summary>
    ''' Name aside, the loop runs on the caller's thread. The values built for each row drive one
    ''' Struktura.Add call and then either Skupina.Create or Skupina.Update, all tagged with the
    ''' same IDSession.
    ''' </summary>
    Private Sub StartTHR()
        Dim IDSession As Integer
        Try

            ' IDSession keeps its default 0 if this call throws; the Catch block uses that to
            ' decide whether a session has to be ended.
            IDSession = Core.NETCore.Import.ImportSessions.CreateSession("Import skupin produktů", "", Me.CtlDataSource1.File)

            Dim CisloSkupiny As String = ""
            Dim CisloTecDoc As String = ""
            Dim VyrobceText As String = ""
            Dim IDVyrobce As Integer = 0
            Dim Nazev3 As String = ""
            Dim ProduktovaSkupina As String = ""
            Dim Nazev4 As String = ""
            Dim ProduktovaStruktura As String = ""
            Dim Nazev2 As String = ""
            Dim CarovyKod As String = ""
            Dim Poznamka As String = ""

            ' Each Update flag tells Skupina.Update whether the matching value should be written
            ' to an existing card; values that are skipped are still passed, but as empty strings
            ' or 0.
            Dim UpdateIDVyrobce As Boolean = True
            Dim UpdateNazev As Boolean = True
            Dim UpdateNazev2 As Boolean = True
            Dim UpdateCisloTecDoc As Boolean = True
            Dim UpdateCarovyKod As Boolean = True
            Dim UpdatePoznamka As Boolean = True
            Dim i As Integer = 0

            ' Reopen rewinds the source so every run starts at its first row, even if an earlier
            ' run read part of it.
            Me.CtlDataSource1.Reopen()
            While Me.CtlDataSource1.Data.Read()

                ' Checked before each row, so a stop takes effect only after the current row has
                ' been fully written. The jump skips the normal Close but still reaches EndSession
                ' at Konec.
                If Stopped Then
                    Stopped = False
                    Started = False
                    Me.CtlDataSource1.Close()
                    GoTo Konec
                End If

                CisloSkupiny = Trim(Me.CtlDataSource1.Data(Me.cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                VyrobceText = Trim(Me.CtlDataSource1.Data(Me.cbo_Vyrobce.SelectedItem.DisplayText) & "")

                ' With option 3 the ID is looked up from the manufacturer text, but
                ' UpdateIDVyrobce is False, so the looked-up ID is used only when a new card is
                ' created and never overwrites an existing card's ID.
                If (Me.cboOption_IDVyrobce.SelectedItem.DataValue = 1) Then
                    IDVyrobce = CInt(Val(Me.CtlDataSource1.Data(Me.cbo_IDVyrobce.SelectedItem.DisplayText) & ""))
                    UpdateIDVyrobce = True
                ElseIf (Me.cboOption_IDVyrobce.SelectedItem.DataValue = 2) Then
                    IDVyrobce = 0
                    UpdateIDVyrobce = False
                ElseIf (Me.cboOption_IDVyrobce.SelectedItem.DataValue = 3) Then
                    IDVyrobce = Core.NETCore.Catalogs.Tecdoc.UI.GetBrandID(VyrobceText)
                    UpdateIDVyrobce = False
                End If

                If (Me.cboOption_CisloTecDoc.SelectedItem.DataValue = 1) Then
                    CisloTecDoc = Trim(Me.CtlDataSource1.Data(Me.cbo_CisloTecDoc.SelectedItem.DisplayText) & "")
                    UpdateCisloTecDoc = True
                ElseIf (Me.cboOption_CisloTecDoc.SelectedItem.DataValue = 2) Then
                    CisloTecDoc = ""
                    UpdateCisloTecDoc = False
                ElseIf (Me.cboOption_CisloTecDoc.SelectedItem.DataValue = 3) Then
                    CisloTecDoc = CisloSkupiny
                    UpdateCisloTecDoc = True
                End If

                ' Only with option 1 are the four structure strings reset and read again. With
                ' option 2 only Nazev3 is cleared, and the structure strings keep the empty values
                ' they were initialised with.
                If (Me.cboOption_Nazev.SelectedItem.DataValue = 1) Then
                    Nazev3 = ""
                    ProduktovaSkupina = ""
                    Nazev4 = ""
                    ProduktovaStruktura = ""

                    Nazev3 = Trim(Me.CtlDataSource1.Data(Me.cbo_Nazev.SelectedItem.DisplayText) & "")

                    If (Me.cbo_Sortiment.SelectedItem.DataValue <> "-1") Then
                        ProduktovaStruktura = Trim(Me.CtlDataSource1.Data(Me.cbo_Sortiment.SelectedItem.DisplayText) & "")
                    End If
                    If (Me.cbo_ProduktovaPodskupina.SelectedItem.DataValue <> "-1") Then
                        Nazev4 = Trim(Me.CtlDataSource1.Data(Me.cbo_ProduktovaPodskupina.SelectedItem.DisplayText) & "")
                    End If
                    If (Me.cbo_ProduktovaSkupina.SelectedItem.DataValue <> "-1") Then
                        ProduktovaSkupina = Trim(Me.CtlDataSource1.Data(Me.cbo_ProduktovaSkupina.SelectedItem.DisplayText) & "")
                    End If

                    ' The names are always read and passed to Struktura.Add; the checkbox only
                    ' decides whether Skupina.Update may overwrite an existing card's name.
                    If chkPrepisovatNazvy.Checked = True Then
                        UpdateNazev = True
                    Else
                        UpdateNazev = False
                    End If

                ElseIf (Me.cboOption_Nazev.SelectedItem.DataValue = 2) Then
                    Nazev3 = ""
                    UpdateNazev = False
                End If

                If (Me.cboOption_Nazev2.SelectedItem.DataValue = 1) Then
                    Nazev2 = Trim(Me.CtlDataSource1.Data(Me.cbo_Nazev2.SelectedItem.DisplayText) & "")
                    UpdateNazev2 = True
                ElseIf (Me.cboOption_Nazev2.SelectedItem.DataValue = 2) Then
                    Nazev2 = ""
                    UpdateNazev2 = False
                End If

                If (Me.cboOption_CarovyKod.SelectedItem.DataValue = 1) Then
                    CarovyKod = Trim(Me.CtlDataSource1.Data(Me.cbo_CarovyKod.SelectedItem.DisplayText) & "")
                    UpdateCarovyKod = True
                ElseIf (Me.cboOption_CarovyKod.SelectedItem.DataValue = 2) Then
                    CarovyKod = ""
                    UpdateCarovyKod = False
                End If

                If (Me.cboOption_Poznamka.SelectedItem.DataValue = 1) Then
                    Poznamka = Trim(Me.CtlDataSource1.Data(Me.cbo_Poznamka.SelectedItem.DisplayText) & "")
                    UpdatePoznamka = True
                ElseIf (Me.cboOption_Poznamka.SelectedItem.DataValue = 2) Then
                    Poznamka = ""
                    UpdatePoznamka = False
                End If

                'kontrola jestli existuje struktura 
                Dim IDStruktura As Integer
                ' Called for every row, whatever the options are, and its returned ID is passed to
                ' both Create and Update.
                IDStruktura = Core.NETCore.Produkty.Struktura.Add(ProduktovaSkupina, Nazev4, ProduktovaStruktura, Nazev3, IDSession)

                'kontrola jestli existuje karta skupiny 
                Dim IDSkupina As Integer
                ' GetID matches on both group number and manufacturer text; -1 means no such card
                ' exists yet.
                IDSkupina = Core.NETCore.Produkty.Skupina.GetID(CisloSkupiny, VyrobceText)

                'karta neexistuje vytvori se nova 
                If IDSkupina = -1 Then

                    ' Creation ignores the Update flags and writes every value it is given, so
                    ' fields set to option 2 are created empty or 0.
                    Core.NETCore.Produkty.Skupina.Create(CisloSkupiny, IDStruktura, Nazev2, CisloTecDoc, VyrobceText, _
                    IDVyrobce, CarovyKod, Poznamka, IDSession, False)


                    'update karty 
                Else

                    ' The remaining checkbox states are passed straight through;
                    ' chkPrepsatSpravneNazvy can only be True here if chkPrepisovatNazvy was also
                    ' checked, because SetTlacitka clears it otherwise.
                    Core.NETCore.Produkty.Skupina.Update(IDSkupina, IDStruktura, UpdateNazev, chkPrepsatSpravneNazvy.Checked, Nazev2, _
                    UpdateNazev2, chkSloucit.Checked, CisloTecDoc, UpdateCisloTecDoc, CarovyKod, UpdateCarovyKod, Poznamka, _
                    UpdatePoznamka, IDVyrobce, UpdateIDVyrobce)

                End If

                ' Reported after i is incremented, so the bar runs from 1 to N. With 100 rows
                ' the last one shows "100 z 100" and the bar reaches Maximum.
                i = i + 1

                SetProgress(Me.CtlDataSource1.DataRowsCount, i, "Probíhá import položky " & i & " z " & Me.CtlDataSource1.DataRowsCount & "...")

            End While
            Me.CtlDataSource1.Close()

' Reached both after the last row and through the stop jump, so the session is ended either way.
Konec:
            Core.NETCore.Import.ImportSessions.EndSession(IDSession, "")

            Started = False
            Stopped = False

            SetProgress()
            ' Lets pending paint and input messages run before the controls are unlocked again.
            System.Windows.Forms.Application.DoEvents()
            SetTlacitka()

        Catch ex As Exception
            ' The Catch block ends the run. Closing the source and ending the session each have
            ' their own empty Try, so a failure in one still lets the other run and the flags and
            ' controls be reset.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Try
                Me.CtlDataSource1.Close()
            Catch
            End Try
            Try
                If IDSession <> 0 Then Core.NETCore.Import.ImportSessions.EndSession(IDSession, "")
            Catch
            End Try
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
        End Try

    End Sub

    ''' <summary>
    ''' Idle state: progress bar and label are hidden.
    ''' </summary>
    Private Sub SetProgress()
        Me.UltraProgressBar1.Visible = False
        Me.lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' Maximum is assigned before Value, so Value is set within the range for the current row
    ''' count. DoEvents here is the only point where the stop click and repaints are handled during
    ''' the loop.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        Me.UltraProgressBar1.Visible = True
        Me.lblImportInfo.Visible = True
        Me.lblImportInfo.Text = Text
        Me.UltraProgressBar1.Maximum = Max
        Me.UltraProgressBar1.Value = Value
        System.Windows.Forms.Application.DoEvents()
    End Sub


    ''' <summary>
    ''' The Started check blocks a nested second run if a click arrives through DoEvents while an
    ''' import is still running.
    ''' </summary>
    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click

        If Started = False Then
            Start()
        End If

    End Sub

    ''' <summary>
    ''' Only raises the flag; the loop notices it before it reads the next row.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True

    End Sub

    ''' <summary>
    ''' Locks the data source, the mapping group and Start or Cancel while running, and enables only
    ''' Stop. It then shows each column combo only for option 1, because options 2 and 3 do not read
    ''' that column.
    ''' </summary>
    Private Sub SetTlacitka()

        If Started = True Then
            Me.BtnStart.Enabled = False
            Me.btnCancel.Enabled = False
            Me.CtlDataSource1.Enabled = False
            Me.gbImportedData.Enabled = False
            Me.btnStop.Enabled = True
        Else
            Me.BtnStart.Enabled = True
            Me.btnCancel.Enabled = True
            Me.CtlDataSource1.Enabled = True
            Me.gbImportedData.Enabled = True
            Me.btnStop.Enabled = False
        End If


        ' For option 3 the TecDoc number comes from the group number, so its column combo is
        ' hidden just as it is for option 2.
        If Me.cboOption_CisloTecDoc.SelectedItem.DataValue = 1 Then
            Me.cbo_CisloTecDoc.Visible = True
        Else
            Me.cbo_CisloTecDoc.Visible = False
        End If

        If Me.cboOption_IDVyrobce.SelectedItem.DataValue = 1 Then
            Me.cbo_IDVyrobce.Visible = True
        Else
            Me.cbo_IDVyrobce.Visible = False
        End If

        If Me.cboOption_Nazev.SelectedItem.DataValue = 1 Then
            Me.cbo_Nazev.Visible = True
            Me.cbo_Sortiment.Visible = True
            Me.cbo_ProduktovaPodskupina.Visible = True
            Me.cbo_ProduktovaSkupina.Visible = True
            Me.chkPrepisovatNazvy.Visible = True
        Else
            Me.cbo_Nazev.Visible = False
            Me.cbo_Sortiment.Visible = False
            Me.cbo_ProduktovaPodskupina.Visible = False
            Me.cbo_ProduktovaSkupina.Visible = False
            Me.chkPrepisovatNazvy.Visible = False
        End If

        If Me.cboOption_Nazev2.SelectedItem.DataValue = 1 Then
            Me.cbo_Nazev2.Visible = True
            Me.chkSloucit.Visible = True
        Else
            Me.cbo_Nazev2.Visible = False
            Me.chkSloucit.Visible = False
        End If

        If Me.cboOption_CarovyKod.SelectedItem.DataValue = 1 Then
            Me.cbo_CarovyKod.Visible = True
        Else
            Me.cbo_CarovyKod.Visible = False
        End If

        If Me.cboOption_Poznamka.SelectedItem.DataValue = 1 Then
            Me.cbo_Poznamka.Visible = True
        Else
            Me.cbo_Poznamka.Visible = False
        End If

        ' Unchecking the overwrite-names box also clears the dependent box, so Skupina.Update
        ' never receives True for it alone.
        If chkPrepisovatNazvy.Checked = True Then
            chkPrepsatSpravneNazvy.Enabled = True
        Else
            chkPrepsatSpravneNazvy.Enabled = False
            chkPrepsatSpravneNazvy.Checked = False
        End If

    End Sub


    ''' <summary>
    ''' Reachable only while idle, because SetTlacitka disables this button during a run.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub chkPrepisovatNazvy_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPrepisovatNazvy.CheckedChanged
        SetTlacitka()
    End Sub
End Class
