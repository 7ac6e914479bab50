''' <summary>
''' Lets the user view and edit one partner's special configuration: the constructor loads six
''' settings from Core.NETCore.Partneri.Partner keyed by the partner ID, and the base form's
''' OnSaveForm event writes them back. The two checkboxes control which inputs are enabled.
''' </summary>
Public Class frmSpecConfiguration
    Private iIDPartner As Integer = -1
    Public Sub New(ByVal IDPartner As Integer)

        MyBase.New()

        InitializeComponent()
        ' The ID must be stored before Nacist runs, because every read is keyed by it.
        iIDPartner = IDPartner

        Nacist()
        ' Loading fires CheckedChanged only when a value actually changes, so the layout is
        ' applied explicitly here as well.
        Me.SetButtonLayout()
    End Sub

    Private Sub Nacist()
        chkZapnuto.Checked = Core.NETCore.Partneri.Partner.SPECConfiguration(iIDPartner)
        chkVzdysDPH.Checked = Core.NETCore.Partneri.Partner.SPECVATEnabled(iIDPartner)
        ' Assigning a value outside the control's Minimum to Maximum range throws instead of
        ' clamping.
        nmSazbaZakladni.Value = Core.NETCore.Partneri.Partner.SPECVATBase(iIDPartner)
        nmSazbaSnizena.Value = Core.NETCore.Partneri.Partner.SPECVATReduced(iIDPartner)
        chkSpecRady.Checked = Core.NETCore.Partneri.Partner.SPECDOCLineEnabled(iIDPartner)
        nmCisloRezimu.Value = Core.NETCore.Partneri.Partner.SPECDOCLineNumber(iIDPartner)
    End Sub

    Private Sub frmSpecConfiguration_OnSaveForm() Handles MyBase.OnSaveForm
        Core.NETCore.Partneri.Partner.SPECConfiguration(iIDPartner) = chkZapnuto.Checked
        Core.NETCore.Partneri.Partner.SPECVATEnabled(iIDPartner) = chkVzdysDPH.Checked
        Core.NETCore.Partneri.Partner.SPECVATBase(iIDPartner) = CDbl(nmSazbaZakladni.Value)
        Core.NETCore.Partneri.Partner.SPECVATReduced(iIDPartner) = CDbl(nmSazbaSnizena.Value)
        Core.NETCore.Partneri.Partner.SPECDOCLineEnabled(iIDPartner) = chkSpecRady.Checked
        ' CInt rounds a fractional control value to an integer.
        Core.NETCore.Partneri.Partner.SPECDOCLineNumber(iIDPartner) = CInt(nmCisloRezimu.Value)
    End Sub

    Private Sub chkZapnuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZapnuto.CheckedChanged
        Me.SetButtonLayout()
    End Sub

    Private Sub SetButtonLayout()
        ' Disabling the panel also disables every control inside it.
        Me.Panel1.Enabled = chkZapnuto.Checked
        nmCisloRezimu.Enabled = chkSpecRady.Checked
    End Sub

    Private Sub chkSpecRady_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpecRady.CheckedChanged
        Me.SetButtonLayout()
    End Sub
End Class
