''' <summary>
''' Shows a dialog that edits a NastaveniSkladovyStitek object passed in by the caller. The
''' constructor fills cboTiskopis through Core.Printing.UI.GetList_AvailableDocs with 202 and the
''' object's current IDLabel, and sets the check box from Tisknout1ksStitku. Save writes the
''' selected item's value and the check state back into that same object. Cancel sets IDLabel to -1.
''' The caller reads the result through NastaveniStitek or through its own reference to the object.
''' </summary>
Public Class Nastaveni_Tiskopisu

    Private iNastaveni As Core.NETCore.Produkty.Print.NastaveniSkladovyStitek

    Public Sub New(ByVal Stitek As Core.NETCore.Produkty.Print.NastaveniSkladovyStitek)
        InitializeComponent()
        iNastaveni = Stitek
        Call Core.Printing.UI.GetList_AvailableDocs(202, Me.cboTiskopis, Stitek.IDLabel, False, True)

        If Stitek.Tisknout1ksStitku = True Then
            Me.chkTisk1ksStitku.Checked = True
        Else
            Me.chkTisk1ksStitku.Checked = False
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' Cancel still changes the shared object, so the caller sees IDLabel as -1 after closing.
        iNastaveni.IDLabel = -1
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' This reads DataValue from the selected combo item, so it requires an item to be
        ' selected.
        iNastaveni.IDLabel = CInt(Me.cboTiskopis.SelectedItem.DataValue)

        If Me.chkTisk1ksStitku.Checked = True Then
            iNastaveni.Tisknout1ksStitku = True
        Else
            iNastaveni.Tisknout1ksStitku = False
        End If
        Me.Close()
    End Sub

    Public ReadOnly Property NastaveniStitek() As Core.NETCore.Produkty.Print.NastaveniSkladovyStitek
        Get
            Return iNastaveni
        End Get
    End Property

End Class
