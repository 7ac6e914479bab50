' Stores the last export choices and the known partner list as named items of the inherited
' configuration. Numbers are read with GetNumber. Booleans are written with SetItem and read back
' as True only when the stored text equals "True". The partner list is packed into one text item.
Namespace NETCore.Partneri.Config.Export

    ''' <summary>Poslední volby exportu ceníků (partner, typ, filtry) a seznam partnerů.</summary>
    Public Class GlobalExportSet
        Inherits Core.NETCore.Common.Export.Config.ConfigurationEDI

        Public Property SelectedDocType As Integer
            Get
                ' Defaults to 1 when nothing is stored, which matches DOC_TYPES.Cenik.
                Return GetNumber("SelectedDocType", 1)
            End Get
            Set(value As Integer)
                SetItem("SelectedDocType", value)
            End Set
        End Property

        Public Property SelectedPartnerID As Integer
            Get
                Return GetNumber("SelectedPartnerID")
            End Get
            Set(value As Integer)
                SetItem("SelectedPartnerID", value)
            End Set
        End Property

        Public Property SelectedEShopVisible As Boolean
            Get
                ' A missing item defaults to "False", and any text other than "True" reads as
                ' False.
                Return GetItem("SelectedEShopVisible", "False") = "True"
            End Get
            Set(value As Boolean)
                SetItem("SelectedEShopVisible", value)
            End Set
        End Property

        Public Property ArchivedIncluded As Boolean
            Get
                Return GetItem("ArchivedIncluded", "False") = "True"
            End Get
            Set(value As Boolean)
                SetItem("ArchivedIncluded", value)
            End Set
        End Property

        Public Property StorageItemsOnly As Boolean
            Get
                Return GetItem("StorageItemsOnly", "False") = "True"
            End Get
            Set(value As Boolean)
                SetItem("StorageItemsOnly", value)
            End Set
        End Property

        Public Property EANItemsOnly As Boolean
            Get
                Return GetItem("EANItemsOnly", "False") = "True"
            End Get
            Set(value As Boolean)
                SetItem("EANItemsOnly", value)
            End Set
        End Property

        ''' <summary>Uloženo jako "ID=Název" oddělené řádky.</summary>
        Public Property AllCustomers As Customers
            Get
                Dim c As New Customers
                ' Lines are split on vbLf only, and empty lines are dropped.
                For Each line As String In GetItem("AllCustomers", "").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                    Dim i As Integer = line.IndexOf("="c)
                    ' Text before the first = is the key and the rest is the name, so "12=X=Y"
                    ' gives key 12 and name "X=Y". A line with no = or starting with = is skipped,
                    ' and AddItem drops repeated keys.
                    If i > 0 Then c.AddItem(line.Substring(0, i), line.Substring(i + 1))
                Next
                Return c
            End Get
            Set(value As Customers)
                ' Written back as Key=Name lines joined by vbLf. A name containing a line break
                ' would come back split into separate lines.
                SetItem("AllCustomers", String.Join(vbLf, value.Items.Select(Function(x) x.Key & "=" & x.Name)))
            End Set
        End Property

    End Class

End Namespace
