' Sorts incoming order items into GenOrder buckets. AddItem builds a separation key for each item
' and appends the item to the existing order with that key, or else opens a new order seeded from
' the item. The four flags are set at construction and decide which customer fields may split
' orders. ListOfOrders returns the buckets in the order they were created.
Imports Core
Imports Core.NETCore.Doklady

Public Class OrderRequirement

    Public SeparationByGroup As Boolean = False

    Public SeparationByCI1 As Boolean = False

    Public SeparationByCI2 As Boolean = False

    Public SeparationByCI3 As Boolean = False


    Sub New(iSeparationByGroup As Boolean, iSeparationByCI1 As Boolean, iSeparationByCI2 As Boolean, iSeparationByCI3 As Boolean)

        SeparationByGroup = iSeparationByGroup

        SeparationByCI1 = iSeparationByCI1

        SeparationByCI2 = iSeparationByCI2

        SeparationByCI3 = iSeparationByCI3

    End Sub


    Private iListOfOrders As New List(Of OrderObjects.GenOrder)

    ReadOnly Property ListOfOrders() As List(Of OrderObjects.GenOrder)
        Get
            Return iListOfOrders
        End Get
    End Property


    ''' <summary>
    ''' Finding a match is a linear scan, and the first order with an equal key gets the item.
    ''' </summary>
    Public Sub AddItem(ByVal i As OrderObjects.GenOrderItem)

        Dim iOrderSeparationKey As String = GetItemSeparationKey(i)

        For Each iOrder As OrderObjects.GenOrder In iListOfOrders
            If iOrder.SeparationKey = iOrderSeparationKey Then
                'polozku pridam
                iOrder.Items.Add(i)
                Exit Sub
            End If
        Next


        'tuto polozku nemam, jeste neexistuje objednavka, kterou by bylo mozne spojit
        Dim iOrder2 As New OrderObjects.GenOrder(iOrderSeparationKey, i.OrderType, i.OrderSource, i.IDDodavatel, i.IDSklad)
        ' The new order copies its type, source, supplier and stock from this first item. Later
        ' items share these values because all four are part of the key.
        iOrder2.Items.Add(i)
        iListOfOrders.Add(iOrder2)

    End Sub


    Private Function GetItemSeparationKey(ByVal i As OrderObjects.GenOrderItem) As String

        Dim iResult As String = ""

        ' Supplier 5 and stock -1 start the key as "5IDSP_-1IDSK_".
        iResult = iResult & i.IDDodavatel & "IDSP_"
        iResult = iResult & i.IDSklad & "IDSK_"
        iResult = iResult & (IIf(i.IDPolozkaOdberatel = -1, OrderObjects.GenOrder.OrderTypes.Stock, OrderObjects.GenOrder.OrderTypes.Customer) & "_")
        iResult = iResult & i.OrderSource & "ORS_"

        ' A disabled field writes a fixed placeholder, so it never splits orders. With only group
        ' separation on and CustomerGroup "G1", the tail is "G1_NCI1_NCI2_NCI3_".
        iResult = iResult & IIf(SeparationByGroup, i.CustomerGroup & "_", "NG_")
        iResult = iResult & IIf(SeparationByCI1, i.CustomerInfo1 & "_", "NCI1_")
        iResult = iResult & IIf(SeparationByCI2, i.CustomerInfo2 & "_", "NCI2_")
        iResult = iResult & IIf(SeparationByCI3, i.CustomerInfo3 & "_", "NCI3_")

        Return iResult

    End Function


End Class
