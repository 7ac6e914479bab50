' Masked editor preset for IPv4 addresses: four dot-separated three-digit groups, spin buttons on
' the right, and each group capped at 255.
Imports Infragistics.Win.UltraWinMaskedEdit

Public Class IIPv4Editor
    Inherits UltraMaskedEdit

    Public Sub New()
        Me.ClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiteralsWithPadding
        Me.DisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiteralsWithPadding
        Me.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.IPv4Address
        Me.InputMask = "nnn\.nnn\.nnn\.nnn"
        ' Location, Name, Size and TabIndex are defaults that the hosting form can overwrite.
        Me.Location = New System.Drawing.Point(92, 102)
        Me.MaxValue = "255.255.255.255"
        Me.Name = "UltraMaskedEdit1"
        Me.NullText = ""
        Me.Size = New System.Drawing.Size(112, 20)
        Me.SpinButtonDisplayStyle = Infragistics.Win.SpinButtonDisplayStyle.OnRight
        Me.SpinButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.TabIndex = 0
        Me.Text = "..."

        ' Runs after InputMask is set, because the sections walked here come from that mask; each
        ' number section gets a maximum of 255.
        For Each section As Infragistics.Win.UltraWinMaskedEdit.SectionBase In Me.Sections
            If TypeOf section Is Infragistics.Win.UltraWinMaskedEdit.NumberSection Then
                CType(section, Infragistics.Win.UltraWinMaskedEdit.NumberSection).MaxValue = 255
            End If
        Next section

    End Sub
End Class
