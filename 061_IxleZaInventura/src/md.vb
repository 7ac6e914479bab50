''' <summary>
''' Holds one Core.CoreOld instance, shared through the public field df.
''' </summary>
Public Module md
    Public df As New Core.CoreOld
End Module
