Imports System.Reflection
Imports Ixleza.Controls
Imports Core.NETCore.UI

Public Class frmGeneratorCenVyber

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            ' A load failure is only reported, not rethrown, so the dialog still opens even when
            ' the price list could not be filled.
            Core.NETCore.PriceAreas.UI.FillListOfPriceAreas(Me.cboRegionalniCenik, -1)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        'V případě, že není vybráno žádné nastavení, tak se zobrazí MSGBox s nápovědou!
        If Me.chkNavrhnoutMOC.Checked = False Then
            Call UI.MsgboxTranslated("Není vybrána akce k provedení.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        ' Only the retail price option counts as an action; the other two checkboxes alone keep
        ' the dialog open.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
