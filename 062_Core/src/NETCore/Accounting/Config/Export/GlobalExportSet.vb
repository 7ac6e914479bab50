' Remembers the last choices made in the document export form. Each option is a plain Integer
' stored under a key equal to its property name through the inherited GetNumber and SetItem.
' Converting the numbers back to the export enums is left to the caller.
Namespace NETCore.Accounting.Config.Export

    ''' <summary>Poslední volby formuláře exportu dokladů (účetní systém, typ dokladů, tuzemské/zahraniční, středisko).</summary>
    Public Class GlobalExportSet
        Inherits Core.NETCore.Common.Export.Config.ConfigurationEDI

        Public Property SelectedAccounting As Integer
            Get
                Return GetNumber("SelectedAccounting")
            End Get
            Set(value As Integer)
                SetItem("SelectedAccounting", value)
            End Set
        End Property

        Public Property DocType As Integer
            Get
                Return GetNumber("DocType")
            End Get
            Set(value As Integer)
                SetItem("DocType", value)
            End Set
        End Property

        Public Property ForeignType As Integer
            Get
                Return GetNumber("ForeignType")
            End Get
            Set(value As Integer)
                SetItem("ForeignType", value)
            End Set
        End Property

        Public Property SelectedCentre As Integer
            Get
                Return GetNumber("SelectedCentre")
            End Get
            Set(value As Integer)
                SetItem("SelectedCentre", value)
            End Set
        End Property

    End Class

End Namespace
