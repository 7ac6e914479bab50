' Prints the list of orders ready for fulfilment: the caller runs Nacist to fill the form and
' printer lists, and the print button sends the chosen form with a parameter to the chosen
' printer. The Parametr and Vytisteno methods are the hooks. Tisk_RealizaceZakaznik overrides them
' so it prints one customer's pick list, taking the customer ID from Tag, and marks that
' customer's items as picked once printing succeeds. The subclass sets its form group in its
' constructor, which runs before the caller's Nacist.
Imports Infragistics.Win.UltraWinEditors

''' <summary>
''' Tisk seznamu objednavek k realizaci (FrmVydejObjednavek, nastroj Print): tiskopis skupiny
''' Objednávky_Realizace, tiskarna a pocet kopii; tiskne za stredisko relace.
''' </summary>
Public Class Tisk_Realizace
    Inherits Form

    ''' <summary>
    ''' These fields are Protected so the subclass can reuse the whole layout.
    ''' </summary>
    Protected CboDokument As New UltraComboEditor With {.Left = 10, .Top = 10, .Width = 360}
    Protected CboTiskarna As New UltraComboEditor With {.Left = 10, .Top = 40, .Width = 360}
    Protected nmKopie As New NumericUpDown With {.Left = 10, .Top = 70, .Minimum = 1, .Maximum = 99, .Value = 1}
    Protected WithEvents BtnTisk As New Button With {.Left = 200, .Top = 110, .Text = "Tisk"}
    Protected WithEvents BtnStorno As New Button With {.Left = 290, .Top = 110, .Text = "Storno", .DialogResult = DialogResult.Cancel}
    ''' <summary>
    ''' Chooses the group whose printed forms Nacist offers; it must be set before Nacist runs.
    ''' </summary>
    Protected iSkupina As Integer = Core.Enums.FullSolutionName.Objednávky_Realizace

    Sub New()
        Me.Text = Ixleza.Controls.TSaver.TranslateObject("Tisk realizace objednávek")
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(380, 145)
        Me.Controls.AddRange({CboDokument, CboTiskarna, nmKopie, BtnTisk, BtnStorno})
        Me.CancelButton = BtnStorno
    End Sub

    ''' <summary>Naplni tiskopisy skupiny a tiskarny (vychozi tiskarna tiskopisu, ma-li ji).</summary>
    Public Sub Nacist()
        Core.Printing.UI.GetList_AvailableDocs(iSkupina, CboDokument, 0, False)
        Try
            ' The printer list preselects the chosen form's own printer. Any exception here,
            ' including an empty form list that leaves SelectedItem as Nothing, falls back to the
            ' plain printer list.
            Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CboDokument.SelectedItem.DataValue).Printer)
        Catch
            Core.Printing.UI.GetList_Printers(CboTiskarna)
        End Try
        ' Printing stays disabled when the group has no available form.
        BtnTisk.Enabled = CboDokument.SelectedItem IsNot Nothing
    End Sub

    ''' <summary>Parametr tisku: stredisko relace.</summary>
    Protected Overridable Function Parametr() As String
        ' The parameter is the session's cost-centre ID as text.
        Return CStr(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
    End Function

    ''' <summary>
    ''' An empty hook that runs only after a successful print.
    ''' </summary>
    Protected Overridable Sub Vytisteno()
    End Sub

    Private Sub BtnTisk_Click(sender As Object, e As EventArgs) Handles BtnTisk.Click
        If CboDokument.SelectedItem Is Nothing Then Exit Sub
        ' With no printer chosen an empty string is passed as Printer. Vytisteno runs only when
        ' Print returns True.
        If Core.Printing.Print.Print(CInt(CboDokument.SelectedItem.DataValue), Me.Text, Parametr(), Printer:=CStr(CboTiskarna.Value & ""), Copies:=CInt(nmKopie.Value)) Then
            Vytisteno()
        End If
        ' The dialog closes with OK whether or not printing succeeded, so callers have to check
        ' Tisknuto in the subclass to learn whether the list was printed.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class

''' <summary>
''' Vychystavaci list zakaznika (FrmVydejObjednavek, nastroj PrintZakaznik): vytiskne polozky
''' zakaznika v Tag pripravene k vychystani (Mnozstvi_Odecet) a po tisku je oznaci jako vychystane.
''' </summary>
Public Class Tisk_RealizaceZakaznik
    Inherits Tisk_Realizace

    ''' <summary>Vychystavaci list byl vytisten.</summary>
    Public Property Tisknuto As Boolean = False

    Sub New()
        MyBase.New()
        ' Overwrites the group set by the base constructor, so Nacist offers the customer
        ' pick-list forms.
        iSkupina = Core.Enums.FullSolutionName.Objednávky_Realizace_Zakaznik
        Me.Text = Ixleza.Controls.TSaver.TranslateObject("Tisk vychystávacího listu zákazníka")
    End Sub

    Protected Overrides Function Parametr() As String
        ' Tag must hold the customer's contact ID before printing; the same value selects the rows
        ' marked in Vytisteno.
        Return CStr(Me.Tag)
    End Function

    Protected Overrides Sub Vytisteno()
        ' Only items of this contact's orders with ID_Typ=1 are marked, and only those with a
        ' positive Mnozstvi_Odecet that are not yet marked; a NULL Vychystano counts as not
        ' marked.
        Dim cm As New SqlClient.SqlCommand("UPDATE OBJEDNAVKY_Polozky SET Vychystano=1 WHERE Mnozstvi_Odecet > 0 AND isnull(Vychystano,0)=0 AND ID_Objednavka IN (SELECT ID FROM OBJEDNAVKY WHERE ID_Kontakt=@ID AND ID_Typ=1)", Core.NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", CInt(Me.Tag))
            cm.ExecuteNonQuery()
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
        ' Tisknuto becomes True only after the update has run; if the update throws, it stays
        ' False.
        Tisknuto = True
    End Sub
End Class
