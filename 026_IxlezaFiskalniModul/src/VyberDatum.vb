''' <summary>
''' Modal dialog for choosing a date range: both pickers start at the current time, OK copies them
''' into DatumOd and DatumDo and closes with an OK result, and Cancel closes without touching either
''' property.
''' </summary>
Public Class VyberDatum

    Public Sub New()

        InitializeComponent()
        Nacist()
    End Sub

    Private Sub Nacist()
        dtmOd.Value = Now
        dtmDo.Value = Now

    End Sub

    ''' <summary>
    ''' These are filled only by OK, because the pickers never read them back, and the two dates are
    ''' copied with no ordering check between them.
    ''' </summary>
    Private iDatumOd, iDatumDo As Date

    Public Property DatumOd() As Date
        Get
            Return iDatumOd
        End Get
        Set(ByVal value As Date)
            iDatumOd = value
        End Set
    End Property

    Public Property DatumDo() As Date
        Get
            Return iDatumDo
        End Get
        Set(ByVal value As Date)
            iDatumDo = value
        End Set
    End Property

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        DatumOd = CDate(dtmOd.Value)
        DatumDo = CDate(dtmDo.Value)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
