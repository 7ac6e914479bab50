''' <summary>
''' Dialog that fills a combo box from a code list when constructed and lets the user pick one
''' entry; saving stores the entry's value as an integer ID and closes with OK, while cancelling
''' closes with Cancel.
''' </summary>
Public Class frmSetMerneJednotky
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Stays -1 unless a save with a selection occurs.
    ''' </summary>
    Private iIDMernaJednotka As Integer = -1
    Public ReadOnly Property IDMernaJednotka() As Integer
        Get
            Return iIDMernaJednotka
        End Get
    End Property

    Public Sub New()

        InitializeComponent()
        Nacist()
    End Sub
    Private Sub Nacist()
        Core.NETCore.Ciselniky.Ciselnik.FillList(20, Cbo_MJednotka_Zakladni, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.NoSort, Core.CoreOld.enums_CntrSortOrder.Ascending)

    End Sub
    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click

        ' With no selection, the dialog stays open and returns nothing.
        If Cbo_MJednotka_Zakladni.SelectedItem Is Nothing Then Exit Sub
        iIDMernaJednotka = CInt(Cbo_MJednotka_Zakladni.SelectedItem.DataValue)
        DialogResult = Windows.Forms.DialogResult.OK
        Close()

    End Sub
    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

End Class
