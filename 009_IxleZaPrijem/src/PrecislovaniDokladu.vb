' Dialog for renumbering received documents by year. The constructor sets each group's year editor
' to the current year and fills the date-type combo. On OK, each ticked document group can first
' have its number series reset for the chosen year, and then has its renumbering routine called.
' Cancel closes the dialog with a Cancel result.
Imports Core.CurrentConnection
Imports Core.NETCore.Common.ShowForm
Imports Core.NETCore.DocumentSeries
Imports Core.NETCore.DocumentSeries.Enums
Imports Core.NETCore
Imports Core.NETCore.Common
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports System.Windows.Forms
Imports UI = Core.NETCore.DocumentSeries.Series

''' <summary>
''' Modul přečíslování přijatých dokladů
''' </summary>
Public Class PrecislovaniDokladu
    Inherits Ixleza.Controls.IForm
    Public Sub New()

        MyBase.New()
        InitializeComponent()
        ' Any failure during this setup is swallowed, so the form still opens with whatever values
        ' were already set.
        Try
            nm_Zalohy.Value = Now.Year
            nm_Danove.Value = Now.Year
            nm_DodaciListy.Value = Now.Year
            ' Each item's value is a column name and its caption is a localized text; index 0
            ' makes Datum_ZdanPlneni the default choice.
            CboTypData.Items.Add("Datum_ZdanPlneni", Translator.LocalizedString(1408))
            CboTypData.Items.Add("Datum", Translator.LocalizedString(1409))
            CboTypData.SelectedIndex = 0
        Catch
        End Try
        Exit Sub
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        ' Groups are handled independently in a fixed order: delivery notes, advances, then tax
        ' documents. Within a group, the reset always runs before renumbering.
        If ChkDodaciListy.Checked Then
            If ChkReset.Checked Then
                ' The reset date is day 5 of month 5 of the chosen year; for example, a year of
                ' 2024 gives 5 May 2024.
                UI.CislenaRada_Reset(mdCurrent.GetCurrentSessionInfo, DocumentType.Delivery, DateSerial(nm_DodaciListy.Value, 5, 5))
            End If
            PrecislovatDodaciListy()
        End If
        If ChkZalohy.Checked Then
            If ChkReset.Checked Then
                UI.CislenaRada_Reset(mdCurrent.GetCurrentSessionInfo, DocumentType.Advance, DateSerial(nm_Zalohy.Value, 5, 5))
            End If
            PrecislovatZalohy()
        End If
        If ChkDanove.Checked Then
            If ChkReset.Checked Then
                ' The tax group resets six series types, all with the same date taken from
                ' nm_Danove.
                UI.CislenaRada_Reset(mdCurrent.GetCurrentSessionInfo, DocumentType.AdvanceInvoiceRec, DateSerial(nm_Danove.Value, 5, 5))
                UI.CislenaRada_Reset(mdCurrent.GetCurrentSessionInfo, DocumentType.AdvanceForm, DateSerial(nm_Danove.Value, 5, 5))
                UI.CislenaRada_Reset(mdCurrent.GetCurrentSessionInfo, DocumentType.AdvanceInvoice, DateSerial(nm_Danove.Value, 5, 5))
                UI.CislenaRada_Reset(mdCurrent.GetCurrentSessionInfo, DocumentType.AdvanceFormRec, DateSerial(nm_Danove.Value, 5, 5))
                UI.CislenaRada_Reset(mdCurrent.GetCurrentSessionInfo, DocumentType.TAInvoiceCorrection, DateSerial(nm_Danove.Value, 5, 5))
                UI.CislenaRada_Reset(mdCurrent.GetCurrentSessionInfo, DocumentType.TAFormCorrection, DateSerial(nm_Danove.Value, 5, 5))
            End If
            Precislovat_Faktury()
            Precislovat_Dobropisy()
            Precislovat_Paragony()
        End If

    End Sub
    Private Sub PrecislovatZalohy()

    End Sub
    Private Sub PrecislovatDodaciListy()
    End Sub

    Private Sub Precislovat_Faktury()

    End Sub
    Private Sub Precislovat_Paragony()

    End Sub
    Private Sub Precislovat_Dobropisy()

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Setting DialogResult before Close lets the caller tell Cancel apart from a completed
        ' run.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
