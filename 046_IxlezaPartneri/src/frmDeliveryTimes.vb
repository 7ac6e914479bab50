''' <summary>
''' Declares the delivery-times form class, which adds no code here.
''' </summary>
Public Class frmDeliveryTimes

End Class
