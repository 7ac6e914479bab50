Public Class frmNastaveniPlanu


    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click

        ' Overrides the Cancel result the button sets before this handler runs.
        Me.DialogResult = Windows.Forms.DialogResult.None
        Me.Close()
    End Sub

    Private Sub frmNastaveniPlanu_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub


    ''' <summary>
    ''' All four tabs load their data here, before Load fires, even tabs never opened.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.CtlMonthPlan1.Nacist()
        Me.CtlYearPlan1.Nacist()
        Me.CtlMonthPlanSalesman1.Nacist()
        Me.CtlYearPlanSalesman1.Nacist()
    End Sub
End Class
