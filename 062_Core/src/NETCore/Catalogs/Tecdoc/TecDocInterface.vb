Namespace NETCore.Catalogs.Tecdoc
''' <summary>
''' Drzi rozhrani katalogu TecDoc, ktere pri startu preda MapClasses (SetNew), a vraci ho (GetInterface).
''' </summary>
Public Class TecDocInterface
    Public Enum TecDocDetailSection
        None
        Mounting
        Ekvivalence
        Interchange
        Replacing
        Application
        OriginalNumbers
        PartList
        Illustration
        Tail
        TailView
    End Enum

    Private Shared iInterface As IxlezaInterface_TecDoc = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_TecDoc)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetInterface As IxlezaInterface_TecDoc
        Get
            Return iInterface
        End Get
    End Property
End Class
End Namespace
