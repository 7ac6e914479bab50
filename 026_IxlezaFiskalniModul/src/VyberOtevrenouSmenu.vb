''' <summary>
''' Modal dialog for choosing one shift date, with the picker starting at the current time; the
''' caller reads AktualniSmena after an OK result.
''' </summary>
Public Class VyberOtevrenouSmenu

    Private iDatum As Date

    Public ReadOnly Property AktualniSmena() As Date
        Get
            Return iDatum
        End Get
    End Property

    Public Sub New()

        InitializeComponent()
        Me.dtmSmena.Value = Now
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' Only OK assigns this, so after Cancel AktualniSmena keeps its previous value, which is
        ' Date's default at first.
        iDatum = CDate(dtmSmena.Value)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
