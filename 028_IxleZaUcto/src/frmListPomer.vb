' A selection dialog that loads the rows of UCTO_CIS_Pomer into a grid, preselects the row whose
' ID was passed to the constructor, and returns the chosen ID through the public iIDSelected
' field. The OK button and a double-click on a row both set DialogResult to OK and close the form.
' The Closing handler then checks that exactly one row is selected: it stores that row's ID, or it
' sets iIDSelected to -1 and cancels the close. On Cancel, iIDSelected keeps its constructor
' value.
Option Explicit On

Imports Ixleza
Imports Ixleza.Controls
Imports Ixleza.NetLib
Imports Ixleza.NetLib.Threads
Imports Core

Imports Core.NETCore
Imports Core.NETCore.UI
Imports System.Reflection
Imports System.Data.SqlClient
Imports Ixleza.Controls.UI
Imports IxleZa.NetLib.Global
Imports Infragistics.Win.UltraWinGrid
Public Class frmListPomer
    Inherits IForm
#Region "Konstruktor, privátní proměnné, práva"

    ''' <summary>
    ''' Holds the incoming ID until the dialog closes with OK, then the chosen row's ID, or -1 after
    ''' a failed validation.
    ''' </summary>
    Public iIDSelected As Integer = -1
    
    Public Sub New(IDSelected As Integer)
        ' Votání designeru (původního kodu)
        InitializeComponent()
        ' Must be set before Nacist, which compares each loaded row's ID against it to pick the
        ' initial selection.
        iIDSelected = IDSelected
        Nacist()
    End Sub

    Public Sub Nacist()
        Try
            Dim iQuery As String = "SELECT ID, Kod, Typ FROM UCTO_CIS_Pomer  with (nolock) ORDER BY ID "
            Grd.LoadData(iQuery, True)
            ' Exit Sub stops at the first matching row; if no ID matches, such as with -1, no row
            ' is preselected.
            For i As Integer = 0 To Grd.Rows.Count - 1
                If Grd.Rows(i).Cells("ID").Value = iIDSelected Then
                    Grd.Rows(i).Selected = True
                    Grd.Rows(i).Activate()
                    Exit Sub
                End If
            Next
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    Private Sub frmListKodPredmetuPlneni_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                ' Cancelling the close keeps the dialog open for correction. Selected.Rows(0) is
                ' read only after validation has ensured exactly one selected row.
                If ValidateForm() = True Then
                    iIDSelected = CInt(Grd.Selected.Rows(0).Cells("ID").Value)
                Else
                    iIDSelected = -1
                    e.Cancel = True
                End If
        End Select
    End Sub

    Private Function ValidateForm() As Boolean
        If Grd.Selected.Rows.Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán kód !", Microsoft.VisualBasic.MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If
        If Grd.Selected.Rows.Count > 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Je možné vybrat pouze jeden kód !", Microsoft.VisualBasic.MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        Return True
    End Function
#End Region

    Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect 'Výběr celého řádku
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).ColHeadersVisible = False
        ' Hides the first column, the ID from the query, so only Kod and Typ are shown.
        e.Layout.Bands(0).Columns(0).Hidden = True
    End Sub


    Private Sub Grd_DoubleClick(sender As Object, e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As UltraGrid = CType(sender, UltraGrid)

        Dim elem As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        Dim row As RowUIElement
        ' Resolves the element under the pointer to its row, so double-clicks outside any row
        ' leave the dialog open.
        If TypeOf elem Is RowUIElement Then
            row = elem
        Else
            row = elem.GetAncestor(GetType(RowUIElement))
            If row Is Nothing Then Exit Sub
        End If

        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
