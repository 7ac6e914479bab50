' Defines the data-contract types for grouped contact data. wsContactInfo2 holds three lists: one
' of wsContactInfo2_addressList entries, one of wsContactInfo2_telList entries and one of
' wsContactInfo2_mailList entries. wsContactInfo2Response returns a list of such groups together
' with a wsResponse status. The tel and mail entry types share the same eight members and
' constructor signature but are separate contracts, so editing one does not change the other.
' Every constructor copies its arguments into properties by position without validation, and lists
' are held by reference.
Imports Microsoft.VisualBasic
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClassesWS

    <DataContract()> _
    Public Class wsContactInfo2_addressList

        ''' <summary>
        ''' Takes ten arguments by position, eight of them Strings. Transposing two of those, for
        ''' example ulice and mesto, compiles and silently swaps the stored fields.
        ''' </summary>
        Sub New(ByVal id As Integer, ByVal nazev_firmy As String, ByVal je_provozovna As Integer, ByVal ulice As String, ByVal psc As String, ByVal mesto As String, ByVal kraj As String, ByVal val_1 As String, ByVal gps_lat As String, ByVal gps_lon As String)
            ' Me. is needed here and on every line below. VB is case-insensitive, so id is the
            ' parameter and hides the ID property. Without Me, the line would assign the parameter
            ' to itself and the property would keep its initial value.
            Me.ID = id
            Me.NazevFirmy = nazev_firmy
            Me.Je_Provozovna = je_provozovna
            Me.Ulice = ulice
            Me.PSC = psc
            Me.Mesto = mesto
            Me.Kraj = kraj
            Me.Val_1 = val_1
            ' GPSLat and GPSLon are Strings stored exactly as supplied. No parsing or range check
            ' happens here, so their format is whatever the producer wrote.
            Me.GPSLat = gps_lat
            Me.GPSLon = gps_lon
        End Sub

        <DataMember()> _
        Public Property ID() As Integer
            Get
                Return _ID
            End Get
            Set(ByVal Value As Integer)
                _ID = Value
            End Set
        End Property
        ''' <summary>
        ''' A deserialized instance skips this initializer, so an ID missing from the message reads
        ''' 0, not -1. Code that tests for -1 will not catch that case.
        ''' </summary>
        Private _ID As Integer = -1

        <DataMember()> _
        Public Property NazevFirmy() As String
            Get
                Return _NazevFirmy
            End Get
            Set(ByVal Value As String)
                _NazevFirmy = Value
            End Set
        End Property
        Private _NazevFirmy As String = ""

        ''' <summary>
        ''' Je_Provozovna is an Integer, not a Boolean, so any value passes through unchanged.
        ''' Nothing here limits it to a fixed set of values.
        ''' </summary>
        <DataMember()> _
        Public Property Je_Provozovna() As Integer
            Get
                Return _Je_Provozovna
            End Get
            Set(ByVal Value As Integer)
                _Je_Provozovna = Value
            End Set
        End Property
        Private _Je_Provozovna As Integer = -1

        <DataMember()> _
        Public Property Ulice() As String
            Get
                Return _Ulice
            End Get
            Set(ByVal Value As String)
                _Ulice = Value
            End Set
        End Property
        Private _Ulice As String = ""

        <DataMember()> _
        Public Property PSC() As String
            Get
                Return _PSC
            End Get
            Set(ByVal Value As String)
                _PSC = Value
            End Set
        End Property
        Private _PSC As String = ""

        <DataMember()> _
        Public Property Mesto() As String
            Get
                Return _Mesto
            End Get
            Set(ByVal Value As String)
                _Mesto = Value
            End Set
        End Property
        Private _Mesto As String = ""
        <DataMember()> _
        Public Property Kraj() As String
            Get
                Return _Kraj
            End Get
            Set(ByVal Value As String)
                _Kraj = Value
            End Set
        End Property
        Private _Kraj As String = ""

        <DataMember()> _
        Public Property Val_1() As String
            Get
                Return _Val_1
            End Get
            Set(ByVal Value As String)
                _Val_1 = Value
            End Set
        End Property
        Private _Val_1 As String = ""

        <DataMember()> _
        Public Property GPSLat() As String
            Get
                Return _GPSLat
            End Get
            Set(ByVal Value As String)
                _GPSLat = Value
            End Set
        End Property
        Private _GPSLat As String = ""

        <DataMember()> _
        Public Property GPSLon() As String
            Get
                Return _GPSLon
            End Get
            Set(ByVal Value As String)
                _GPSLon = Value
            End Set
        End Property
        Private _GPSLon As String = ""

    End Class

    <DataContract()> _
    Public Class wsContactInfo2_telList

        ''' <summary>
        ''' Has the same parameter list as the mail entry constructor. TypA, TypO and TypT are three
        ''' independent Integers, and nothing here checks how they relate to one another or to
        ''' JeHlavni.
        ''' </summary>
        Sub New(ByVal id As Integer, ByVal obsah_kontaktu As String, ByVal popis As String, ByVal je_hlavni As Integer, ByVal typ_a As Integer, ByVal typ_o As Integer, ByVal typ_t As Integer, ByVal val_1 As String)
            ' As in the address entry, Me. keeps the case-insensitive parameter names from hiding
            ' the properties.
            Me.ID = id
            Me.ObsahKontaktu = obsah_kontaktu
            Me.Popis = popis
            Me.JeHlavni = je_hlavni
            Me.TypA = typ_a
            Me.TypO = typ_o
            Me.TypT = typ_t
            Me.Val_1 = val_1
        End Sub

        <DataMember()> _
        Public Property ID() As Integer
            Get
                Return _ID
            End Get
            Set(ByVal Value As Integer)
                _ID = Value
            End Set
        End Property
        Private _ID As Integer = -1

        <DataMember()> _
        Public Property ObsahKontaktu() As String
            Get
                Return _ObsahKontaktu
            End Get
            Set(ByVal Value As String)
                _ObsahKontaktu = Value
            End Set
        End Property
        Private _ObsahKontaktu As String = ""

        <DataMember()> _
        Public Property Popis() As String
            Get
                Return _Popis
            End Get
            Set(ByVal Value As String)
                _Popis = Value
            End Set
        End Property
        Private _Popis As String = ""

        <DataMember()> _
        Public Property JeHlavni() As Integer
            Get
                Return _JeHlavni
            End Get
            Set(ByVal Value As Integer)
                _JeHlavni = Value
            End Set
        End Property
        Private _JeHlavni As Integer = -1

        <DataMember()> _
        Public Property TypA() As Integer
            Get
                Return _TypA
            End Get
            Set(ByVal Value As Integer)
                _TypA = Value
            End Set
        End Property
        Private _TypA As Integer = -1

        <DataMember()> _
        Public Property TypO() As Integer
            Get
                Return _TypO
            End Get
            Set(ByVal Value As Integer)
                _TypO = Value
            End Set
        End Property
        Private _TypO As Integer = -1

        <DataMember()> _
        Public Property TypT() As Integer
            Get
                Return _TypT
            End Get
            Set(ByVal Value As Integer)
                _TypT = Value
            End Set
        End Property
        Private _TypT As Integer = -1

        <DataMember()> _
        Public Property Val_1() As String
            Get
                Return _Val_1
            End Get
            Set(ByVal Value As String)
                _Val_1 = Value
            End Set
        End Property
        Private _Val_1 As String = ""

    End Class

    ''' <summary>
    ''' Matches wsContactInfo2_telList member for member but is a distinct type. A tel entry cannot
    ''' be placed in mailList, and each type is serialized under its own contract name, so the two
    ''' must be kept in step by hand.
    ''' </summary>
    <DataContract()> _
    Public Class wsContactInfo2_mailList

        Sub New(ByVal id As Integer, ByVal obsah_kontaktu As String, ByVal popis As String, ByVal je_hlavni As Integer, ByVal typ_a As Integer, ByVal typ_o As Integer, ByVal typ_t As Integer, ByVal val_1 As String)
            Me.ID = id
            Me.ObsahKontaktu = obsah_kontaktu
            Me.Popis = popis
            Me.JeHlavni = je_hlavni
            Me.TypA = typ_a
            Me.TypO = typ_o
            Me.TypT = typ_t
            Me.Val_1 = val_1
        End Sub

        <DataMember()> _
        Public Property ID() As Integer
            Get
                Return _ID
            End Get
            Set(ByVal Value As Integer)
                _ID = Value
            End Set
        End Property
        Private _ID As Integer = -1

        <DataMember()> _
        Public Property ObsahKontaktu() As String
            Get
                Return _ObsahKontaktu
            End Get
            Set(ByVal Value As String)
                _ObsahKontaktu = Value
            End Set
        End Property
        Private _ObsahKontaktu As String = ""

        <DataMember()> _
        Public Property Popis() As String
            Get
                Return _Popis
            End Get
            Set(ByVal Value As String)
                _Popis = Value
            End Set
        End Property
        Private _Popis As String = ""

        <DataMember()> _
        Public Property JeHlavni() As Integer
            Get
                Return _JeHlavni
            End Get
            Set(ByVal Value As Integer)
                _JeHlavni = Value
            End Set
        End Property
        Private _JeHlavni As Integer = -1

        <DataMember()> _
        Public Property TypA() As Integer
            Get
                Return _TypA
            End Get
            Set(ByVal Value As Integer)
                _TypA = Value
            End Set
        End Property
        Private _TypA As Integer = -1

        <DataMember()> _
        Public Property TypO() As Integer
            Get
                Return _TypO
            End Get
            Set(ByVal Value As Integer)
                _TypO = Value
            End Set
        End Property
        Private _TypO As Integer = -1

        <DataMember()> _
        Public Property TypT() As Integer
            Get
                Return _TypT
            End Get
            Set(ByVal Value As Integer)
                _TypT = Value
            End Set
        End Property
        Private _TypT As Integer = -1

        <DataMember()> _
        Public Property Val_1() As String
            Get
                Return _Val_1
            End Get
            Set(ByVal Value As String)
                _Val_1 = Value
            End Set
        End Property
        Private _Val_1 As String = ""

    End Class

    ''' <summary>
    ''' Nothing here links entries across the three lists, whether by position or by ID. Each list
    ''' can have its own length, including zero.
    ''' </summary>
    <DataContract()> _
    Public Class wsContactInfo2

        ''' <summary>
        ''' The three lists are stored by reference with no null check. Nothing passed for any of
        ''' them is kept and serialized as a nil element, which clients see as different from an
        ''' empty list.
        ''' </summary>
        Sub New(ByVal address_list As List(Of wsContactInfo2_addressList), _
                ByVal tel_list As List(Of wsContactInfo2_telList), _
                ByVal mail_list As List(Of wsContactInfo2_mailList))
            Me.addressList = address_list
            Me.telList = tel_list
            Me.mailList = mail_list
        End Sub

        ''' <summary>
        ''' These member names start in lower case and go on the wire exactly as written. Changing
        ''' only their capitalization still breaks clients, because element names in the message are
        ''' case-sensitive.
        ''' </summary>
        <DataMember()> _
        Public Property addressList() As List(Of wsContactInfo2_addressList)
            Get
                Return _addressList
            End Get
            Set(ByVal value As List(Of wsContactInfo2_addressList))
                _addressList = value
            End Set
        End Property
        Private _addressList As List(Of wsContactInfo2_addressList)

        <DataMember()> _
        Public Property telList() As List(Of wsContactInfo2_telList)
            Get
                Return _telList
            End Get
            Set(ByVal value As List(Of wsContactInfo2_telList))
                _telList = value
            End Set
        End Property
        Private _telList As List(Of wsContactInfo2_telList)

        <DataMember()> _
        Public Property mailList() As List(Of wsContactInfo2_mailList)
            Get
                Return _mailList
            End Get
            Set(ByVal value As List(Of wsContactInfo2_mailList))
                _mailList = value
            End Set
        End Property
        Private _mailList As List(Of wsContactInfo2_mailList)

    End Class

    <DataContract()> _
    Public Class wsContactInfo2Response

        ''' <summary>
        ''' Value is a list of wsContactInfo2, so one response can carry several contact groups. v
        ''' and s are stored as passed.
        ''' </summary>
        Sub New(ByVal v As List(Of wsContactInfo2), ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub

        ''' <summary>
        ''' Public fields serialize through DataMember just as properties do. Without an Order,
        ''' Status is written before Value.
        ''' </summary>
        <DataMember()> _
        Public Value As List(Of wsContactInfo2)
        <DataMember()> _
        Public Status As wsResponse

    End Class


End Namespace
