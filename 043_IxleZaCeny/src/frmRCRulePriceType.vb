' Edits one reference price rule in a modal dialog: the price calculation type, the percentage
' charge and the suppliers the rule excludes. The constructor stores the rule first, because the
' supplier loader reads its excluded supplier IDs to pre-check list items. Which controls can be
' edited depends on the rule ID. Changes are copied back into the rule object only in FormClosing,
' and only when the dialog closes with OK.
Imports System.Data.SqlClient
Imports Core.NETCore.Ceny.Nakupni.Skupinove
Imports Core.NETCore.UI
Imports Core.NETCore
Imports Ixleza.Controls

Public Class frmRCRulePriceType


    Public Property Rule() As Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule.RefferencePriceRuleItem

    Public Sub New(ByVal iRule As Core.NETCore.Ceny.Nakupni.Skupinove.RefferencePriceRule.RefferencePriceRuleItem)
        InitializeComponent()

        'priradit pravidlo
        Rule = iRule

        'nacist ciselnik poradi cen
        GetList_VariablePriceOptions(Me.cboZpusobVypoctu, Rule.PriceType)

        'dodavatele
        LoadSuppliers()
        'pokud neukladame nove pravidlo, tak nevolme pravidlo podle dodavatele ale to staci pouze u noveho pravidla
        If (Rule.RuleID > 0) Then lstDodavatele.Enabled = False
        'zpusobu vypoctu prizpusobit editaci
        Select Case Me.Rule.RuleID
            ' Only for these rule IDs can the calculation type be chosen; the percentage field is
            ' then locked. All other IDs get the reverse.
            Case -210, -211, -212, -25
                Me.cboZpusobVypoctu.Enabled = True
                Me.nmProcenta.Enabled = False
            Case Else
                Me.cboZpusobVypoctu.Enabled = False
                Me.nmProcenta.Enabled = True
        End Select
        'hodnota navyseni
        Me.nmProcenta.Value = Rule.PriceCharge


    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click

        ' FormClosing reads DialogResult, so it must be set before Close for the edits to be
        ' saved.
        Me.DialogResult = DialogResult.OK
        'zavrit okno
        Me.Close()

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click

        ' With Cancel, FormClosing leaves the rule unchanged.
        Me.DialogResult = DialogResult.Cancel
        'zavrit okno
        Me.Close()

    End Sub

    ''' <summary>
    ''' Fills the checkbox list with every contact flagged as a goods supplier, sorted by name. It
    ''' checks those whose ID appears in the rule's excluded suppliers.
    ''' </summary>
    Private Sub LoadSuppliers()
        Dim cmd As New SqlCommand
        Dim DataSQL As SqlDataReader = Nothing

        Try
            'vybrani defaultu
            Me.lstDodavatele.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
            Me.lstDodavatele.Items.Clear()
            ' BeginUpdate is paired with EndUpdate in Finally, so drawing resumes even if the
            ' query fails.
            Me.lstDodavatele.BeginUpdate()

            cmd.CommandText = "SELECT v_KONTAKTY_Nazev.ID,v_KONTAKTY_Nazev.Nazev , v_KONTAKTY_Nazev.Dodavatel_Zkratka" & _
                              " FROM v_KONTAKTY_Nazev with (nolock)" & _
                              " JOIN SYSTEM_Kontakty with (nolock) ON  SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID" & _
                              " WHERE SYSTEM_Kontakty.JeDodavatel_Zbozi=1" & _
                              " ORDER BY v_KONTAKTY_Nazev.Nazev"
            cmd.Connection = Database.Connection
            DataSQL = cmd.ExecuteReader()

            Dim obj As Infragistics.Win.UltraWinListView.UltraListViewItem
            Dim SupplierID As Integer

            While DataSQL.Read()
                ' The item key holds the contact ID as text. FormClosing turns it back into a
                ' number.
                obj = New Infragistics.Win.UltraWinListView.UltraListViewItem(CType(DataSQL("ID"), String))
                obj.Value = DataSQL("Nazev") & ""

                'pridani polozky do listu
                Me.lstDodavatele.Items.Add(obj)
                'subitem
                obj.SubItems(0).Value = DataSQL("Dodavatel_Zkratka") & ""

                'Jine Appearance
                obj.Appearance.Image = My.Resources.Business_Man_Blue

                'zjistit zda je zaskrtnuty
                For Each SupplierID In Rule.DisallowSuppliers
                    ' Val turns the key text into a number for the comparison; for example, key
                    ' "15" matches excluded ID 15.
                    If (Val(obj.Key & "") = SupplierID) Then
                        obj.CheckState = CheckState.Checked
                    End If
                Next

            End While

        Catch ex As Exception
            ' The error is passed to the handler and not rethrown, so the dialog still opens with
            ' whatever items loaded.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            'ukonceni
            Database.Close(DataSQL, cmd)

            'konec zavzprav vykresleni
            Me.lstDodavatele.EndUpdate()

        End Try
    End Sub


    Private Sub frmRCRulePriceType_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If (Me.DialogResult = Windows.Forms.DialogResult.OK) Then
            'pokud zmenim typ ceny tak vzdy vymazu zakazane dodavatele
            Rule.PriceType = CInt(Me.cboZpusobVypoctu.SelectedItem.DataValue)
            ' The list is cleared before the checked items are added, so it holds exactly the
            ' current checks and no duplicates.
            Rule.DisallowSuppliers.Clear()

            'nastaveni sazby navyseni
            Rule.PriceCharge = Me.nmProcenta.Value

            'Nacteni seznamu zakazaných dodavatelu
            Dim obj As Infragistics.Win.UltraWinListView.UltraListViewItem
            For Each obj In Me.lstDodavatele.CheckedItems
                Rule.DisallowSuppliers.Add(Val(obj.Key))
            Next

        End If

    End Sub
End Class
