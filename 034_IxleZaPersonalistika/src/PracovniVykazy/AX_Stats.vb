' Exposes the text of the tHod and tPresc controls as two string properties.
Namespace PracovniVykazy
Public Class AX_Stats

    Public Property Odpracovano() As String
        Get
            Return tHod.text
        End Get
        Set(ByVal value As String)
            ' The value "0:-1" blanks the box instead, so reading Odpracovano back afterwards
            ' returns "" rather than "0:-1".
            If (value = "0:-1") Then
                tHod.Text = ""
            Else
                tHod.Text = value
            End If
        End Set
    End Property

    Public Property Prescas() As String
        Get
            Return tPresc.Text
        End Get
        Set(ByVal value As String)
            ' Same blanking rule as Odpracovano, applied to the overtime box.
            If (value = "0:-1") Then
                tPresc.Text = ""
            Else
                tPresc.Text = value
            End If
        End Set
    End Property
End Class
End Namespace
