''' <summary>
''' Dialog for editing the simplified storage location of one stock card: the constructor loads the
''' card's current value into the text box, OK saves the trimmed text back through the same property
''' and closes with OK, and Cancel closes without saving.
''' </summary>
Public Class Z_Umisteni
    Inherits Ixleza.Controls.IForm

    ' EDITACE zjednodušeného umístění ve skladě

#Region "Deklarace a procedury"

    Private iIDSkladovaKarta As Integer = -1

    Public Sub New(ByVal IDSkladKarta As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDSkladovaKarta = IDSkladKarta
        ' Runs only after the card id is stored, so it reads this card rather than the initial -1.
        Nacist()

    End Sub
#End Region

    Private Sub Nacist()

        txtPozice.Text = Core.NETCore.Warehouse.SkladoveKarty.Karta.UmisteniZjednodusene(iIDSkladovaKarta)

    End Sub

    Private Sub Ulozit()
        ' Appending an empty string keeps a Nothing text from reaching Trim, and Trim drops outer
        ' spaces, so " A1 " is stored as "A1".
        Core.NETCore.Warehouse.SkladoveKarty.Karta.UmisteniZjednodusene(iIDSkladovaKarta) = Trim(txtPozice.Text & "")
    End Sub


    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Ulozit()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
