''' <summary>
''' Loads one row of UCTO_DPH, chosen by the ID given to the constructor, into the dialog's controls
''' and writes the edited values back to that same row. Changing the breakdown list rebuilds the
''' list of return lines. The Closing handler is the only place that saves or deletes, and it acts
''' on the DialogResult set by the buttons. No row is ever inserted here, so add-new mode works on a
''' row that must already exist under that ID.
''' </summary>
Public Class Add_PolozkaDPH
    ''' <summary>
    ''' Stays -1 until the constructor assigns the caller's ID; every query in the dialog filters on
    ''' it.
    ''' </summary>
    Dim iID As Integer = -1
    Dim AddNewMode As Boolean = False
    ''' <summary>
    ''' Holds the return line stored in the row; LoadRadkyPriznani preselects the matching item in
    ''' cboRadek and falls back to the first item.
    ''' </summary>
    Dim RadekPriznani As Integer = 0

    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        ' Toto volání vyžaduje Návrhář.
        InitializeComponent()

        ' Přidejte libovolný inicializační kód za volání InitializeComponent().
        iID = ID
        Me.AddNewMode = AddNewMode
        ' Loading runs after InitializeComponent because it fills controls that must already
        ' exist.
        Nacist()
    End Sub

    Private Sub Nacist()
        Try
            Dim rst As New ADODB.Recordset
            rst.Open("SELECT * FROM UCTO_DPH where ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            'ZAZNAM V SEZNAMU NEBO UPRAVA
            If rst.EOF = False Then

                Core.NETCore.Accounting.VAT.UI.Seznam_DPHSazby2(CboSazba, Val(rst.Fields("Sazba").Value & ""))
                ' Assigned before the breakdown list is filled. If filling that list raises
                ' ValueChanged, LoadRadkyPriznani then already sees the stored line.
                RadekPriznani = Val(rst.Fields("ID_Radek").Value & "")
                Core.NETCore.Accounting.VAT.UI.Seznam_CleneniDPH(cboCleneni, Val(rst.Fields("ID_Sazba").Value & ""))

                nmZaklad.Text = Core.NETCore.Database.cSysnum(rst.Fields("Zaklad").Value & "")
                nmDan.Text = Core.NETCore.Database.cSysnum(rst.Fields("Dan").Value & "")
                DT_Operace.Value = rst.Fields("Datum").Value
                AX_Doklad1.IDDoklad = Val(rst.Fields("ID_Doklad").Value & "")

                ' In add-new mode only the date is replaced with the current time; the other
                ' fields keep the values loaded from the row.
                If AddNewMode = True Then
                    DT_Operace.Value = Now
                End If

            End If

            ' If no row matches, the controls keep their designer defaults and no error is raised.
            rst.Close()
            rst = Nothing

            LBlMena.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.Setting.SettingForMenaKurz.HlavniObchodniMena, Core.Ciselniky.Ciselnik.KodPolozky.Kod)
        Catch ex As Exception
            ' A loading error is reported, and the dialog still opens with whatever controls were
            ' filled before it.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Errors are not caught here, so they reach the Closing handler. If no row matches, nothing is
    ''' written.
    ''' </summary>
    Private Sub Ulozit()
        Dim rst As New ADODB.Recordset
        rst.Open("SELECT * FROM UCTO_DPH where ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Try
        If rst.EOF = False Then
            rst.Fields("Sazba").Value = CboSazba.SelectedItem.DataValue
            rst.Fields("ID_Sazba").Value = cboCleneni.SelectedItem.DataValue
            rst.Fields("ID_Radek").Value = cboRadek.SelectedItem.DataValue
            rst.Fields("Zaklad").Value = Core.NETCore.Database.cSysnum(nmZaklad.Text)
            rst.Fields("Dan").Value = Core.NETCore.Database.cSysnum(nmDan.Text)
            rst.Fields("Datum").Value = DT_Operace.Value
            rst.Fields("ID_Doklad").Value = AX_Doklad1.IDDoklad
            ' Only rows in add-new mode get ID_Zadani set; edits leave the stored value unchanged.
            If AddNewMode = True Then rst.Fields("ID_Zadani").Value = 2
            rst.Update()
        End If
        Finally
            ' If Update fails and leaves the record in edit mode, the pending changes are
            ' cancelled so the recordset is not closed mid-edit.
            If rst.EOF = False AndAlso rst.EditMode <> ADODB.EditModeEnum.adEditNone Then rst.CancelUpdate()
            rst.Close()
            rst = Nothing
        End Try
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' Saving is not done here. Close triggers the Closing handler, which validates the form
        ' and may keep the dialog open.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs only for add-new rows closed without OK, so an unconfirmed entry does not remain.
    ''' Opening a DELETE statement returns no records, so nothing is closed afterwards.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim rst = New ADODB.Recordset
        rst.Open("DELETE FROM UCTO_DPH WHERE ID=" & iID, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rst = Nothing
    End Sub

    ''' <summary>
    ''' Checks stop at the first failure and show its message: the linked document ID must be at
    ''' least 1, the date must be valid and the tax base must be non-zero. A zero tax amount or a
    ''' negative base passes.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        'Jestlize neni vazba na Doklad, pak zobraz hlasku ze ji musi mit
        If AX_Doklad1.IDDoklad < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Vazba na doklad musí být vytvořena.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If
        'Jestlize neni zadany Datum Ucetni operace, pak na tom trvej, kontrola na duvod
        If Core.DateTime.mdDateTime.IsDateTime(DT_Operace.Value) = False Then
            Ixleza.Controls.UI.MsgboxTranslated("Datum účetní operace je povinné.", MsgBoxStyle.Exclamation, Nothing, "")
            DT_Operace.Focus()
            Return False
        End If
        'Jestlize neni castka v Zakladu dane, na tom trvej
        If Core.NETCore.Database.cSysnum(nmZaklad.Text) = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Částka 'základ daně' je povinná.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If
        Return True 'Vsechny podminky jsou vyhovujici
    End Function

    Private Sub AddUctoLikvidace_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                'jestlize je formular vyplnen tak jak ma, ulozime zaznam, ncci zrusime ulozeni a neukonci formular
                If ValidateForm() = True Then Ulozit() Else e.Cancel = True
            ' Any result other than OK, including closing the window directly, is treated as
            ' cancel.
            Case Else
                If AddNewMode = True Then
                    DeleteOnCancelNew()
                End If
        End Select

    End Sub

    Private Sub cboCleneni_ValueChanged(sender As Object, e As EventArgs) Handles cboCleneni.ValueChanged
        LoadRadkyPriznani()
    End Sub

    Private Sub LoadRadkyPriznani()
        'odstraníme vše
        Try
            cboRadek.Items.Clear()

            Dim i As Integer
            Dim rst As New ADODB.Recordset()
            rst.Open("SELECT * FROM UCTO_DPH_CIS_Sazby WHERE ID=" & cboCleneni.SelectedItem.DataValue, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)
            If rst.EOF = False Then
                ' With both flags set to 1, the input line is offered first, then the output line.
                ' With one flag set, only that line is offered. With neither flag set, or when no
                ' row is found, only "<není>" with value -1 is offered.
                If Val(rst.Fields("Vstup").Value & "") = 1 And Val(rst.Fields("Vystup").Value & "") = 1 Then
                    'musime se rozhodnout, zda to bude mit radek pro vystupy nebo pro vstupy DPH
                    cboRadek.Items.Add(rst.Fields("Vstup_Radek").Value, rst.Fields("Vstup_Radek").Value)
                    cboRadek.Items.Add(rst.Fields("Vystup_Radek").Value, rst.Fields("Vystup_Radek").Value)
                Else
                    If Val(rst.Fields("Vstup").Value & "") = 1 And Val(rst.Fields("Vystup").Value & "") = 0 Then
                        cboRadek.Items.Add(rst.Fields("Vstup_Radek").Value, rst.Fields("Vstup_Radek").Value)
                    Else
                        If Val(rst.Fields("Vstup").Value & "") = 0 And Val(rst.Fields("Vystup").Value & "") = 1 Then
                            cboRadek.Items.Add(rst.Fields("Vystup_Radek").Value, rst.Fields("Vystup_Radek").Value)
                        Else
                            cboRadek.Items.Add(-1, "<není>")
                        End If
                    End If
                End If
            Else
                cboRadek.Items.Add(-1, "<není>")
            End If
            rst.Close()
            rst = Nothing

            'vybereme znamy radek
            For i = 0 To cboRadek.Items.Count - 1
                If cboRadek.Items(i).DataValue = RadekPriznani Then
                    cboRadek.SelectedIndex = i
                    Return
                End If
            Next

            cboRadek.SelectedIndex = 0 'pokud se neco takoveho nenajde, vybereme prvni
        Catch
            ' On any error the list is reset to a single selected "<není>" item, so Ulozit still
            ' has an item to read.
            cboRadek.Items.Clear()
            cboRadek.Items.Add(-1, "<není>")
            cboRadek.SelectedIndex = 0
        End Try
    End Sub
End Class
