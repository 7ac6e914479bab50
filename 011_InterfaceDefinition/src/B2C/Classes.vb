' Holds plain data objects for two areas: a customer order form in B2C and a vehicle parts
' catalogue in RALMETECLaximo. CustomerOrderInfo collects the buyer's addresses, company
' identifiers, contact details, chosen transport and login, and ToXml writes a subset of them as
' child elements of one new element in a caller-supplied XmlDocument. The catalogue classes nest
' into trees: LaximoGroup holds categories, a category holds units, and a unit holds details and
' image-map rectangles. Wizard conditions hold selectable options, and a search result holds
' items. Apart from ToXml, Valid and GetItemByCode, the classes only store what their constructors
' or setters receive.
Namespace B2C
    ''' <summary>
    ''' B2C, Nákupný košík, vystupuji zde, co je lokální!
    ''' </summary>
    <Serializable> _
    Public Class CustomerOrderInfo

#Region "Vlastnosti"

        ''' <summary>
        ''' Both address objects and the Transport pair are created with the instance, so ToXml can
        ''' call their ToXml without a null check unless a caller replaces them with Nothing.
        ''' </summary>
        Property InvoiceAddress As New Address
        Property IsCompany As Boolean = False
        ''' <summary>
        ''' When False, DeliveryAddress is still written by ToXml. The flag is emitted next to it so
        ''' the reader can decide which address applies.
        ''' </summary>
        Property DifferentDeliveryAddress As Boolean = False
        Property DeliveryAddress As New Address
        Property Email As String = String.Empty
        Property Phone As String = String.Empty
        Property IC As String = String.Empty
        Property DIC As String = String.Empty
        Property ICDPH As String = String.Empty
        Property Transport As New IDNamePair
        ''' <summary>
        ''' The list of offered transports, distinct from the single chosen Transport above. ToXml
        ''' writes both.
        ''' </summary>
        Property Transports As New RALMETECPartners.Dopravy
        Property Comment As String = String.Empty
        ''' <summary>
        ''' OrderKind, Payment, PaymentType and PwdConfirm are not written by ToXml, so they do not
        ''' appear in its output.
        ''' </summary>
        Property OrderKind As Enums.DruhObjednavky = Enums.DruhObjednavky.Bezna
        Property Payment As Enums.ObjednavkaPlatba = Enums.ObjednavkaPlatba.Faktura
        Property Login As String = String.Empty
        Property Pwd As String = String.Empty
        Property PwdConfirm As String = String.Empty
        Property PaymentType As RALMETECPartners.PartnerPaymentType = RALMETECPartners.PartnerPaymentType._NA

#End Region

#Region "Metody"


        ''' <summary>
        ''' Builds an element named elementName from doc and fills it with children in a fixed
        ''' order: InvoiceAddress, IsCompany, DifferentDeliveryAddress, DeliveryAddress, Email,
        ''' Phone, IC, DIC, ICDPH, Transport, Transports, Comment, Login, Pwd. The element is only
        ''' created, not attached, so the caller must append the returned node. The doc passed in
        ''' must be the one the result will live in, because nodes from another document cannot be
        ''' appended without importing.
        ''' </summary>
        Public Function ToXml(ByVal elementName As String, ByVal doc As Xml.XmlDocument) As Xml.XmlElement

            Dim el As Xml.XmlElement
            Dim el_comment As Xml.XmlElement
            Dim el_iscompany As Xml.XmlElement
            Dim el_differentdeliveryaddress As Xml.XmlElement
            Dim elN As Xml.XmlElement
            Dim el_ic As Xml.XmlElement
            Dim elTransport As Xml.XmlElement
            Dim el_transports
            Dim el_Email As Xml.XmlElement
            Dim el_Phone As Xml.XmlElement
            Dim el_Login As Xml.XmlElement
            Dim el_Pwd As Xml.XmlElement

            el = doc.CreateElement(elementName)
            ' The nested address serializes itself into the same doc under the given tag name, and
            ' the result becomes the first child.
            el.AppendChild(Me.InvoiceAddress.ToXml("InvoiceAddress", doc))

            el_iscompany = doc.CreateElement("IsCompany")
            ' Booleans are written as the digits 1 and 0, not True/False. A reader of this XML
            ' must parse that form.
            el_iscompany.InnerXml = IIf(Me.IsCompany = True, "1", "0")
            el.AppendChild(el_iscompany)

            el_differentdeliveryaddress = doc.CreateElement("DifferentDeliveryAddress")
            el_differentdeliveryaddress.InnerXml = IIf(Me.DifferentDeliveryAddress = True, "1", "0")
            el.AppendChild(el_differentdeliveryaddress)

            el.AppendChild(Me.DeliveryAddress.ToXml("DeliveryAddress", doc))

            el_Email = doc.CreateElement("Email")
            ' The text is wrapped in a CDATA section and assigned through InnerXml, so markup
            ' characters such as < or & pass through unescaped. Any "]]>" is removed first,
            ' because it would close the section early. For example, "a]]>b" is stored as "ab". An
            ' empty Email gives an empty CDATA section.
            el_Email.InnerXml = "<![CDATA[" + Me.Email.Replace("]]>", "") + "]]>"
            el.AppendChild(el_Email)


            el_Phone = doc.CreateElement("Phone")
            el_Phone.InnerXml = "<![CDATA[" + Me.Phone.Replace("]]>", "") + "]]>"
            el.AppendChild(el_Phone)

            el_ic = doc.CreateElement("IC")
            el_ic.InnerXml = "<![CDATA[" + Me.IC.Replace("]]>", "") + "]]>"
            el.AppendChild(el_ic)

            ' elN is reused for DIC and ICDPH and later for each transport's ID and Name. Each
            ' CreateElement gives a fresh node, so reuse of the variable does not share nodes.
            elN = doc.CreateElement("DIC")
            elN.InnerXml = "<![CDATA[" + Me.DIC.Replace("]]>", "") + "]]>"
            el.AppendChild(elN)
            elN = doc.CreateElement("ICDPH")
            elN.InnerXml = "<![CDATA[" + Me.ICDPH.Replace("]]>", "") + "]]>"
            el.AppendChild(elN)

            ' The chosen transport is written first as its own Transport element. The list that
            ' follows nests further Transport elements inside Transports, so the same tag name
            ' appears at two depths.
            el.AppendChild(Me.Transport.ToXml("Transport", doc))
            el_transports = doc.CreateElement("Transports")
            For i = 1 To Me.Transports.Count
                elTransport = doc.CreateElement("Transport")
                elN = doc.CreateElement("ID")
                elN.InnerXml = Me.Transports(i).ID
                elTransport.AppendChild(elN)
                elN = doc.CreateElement("Name")
                elN.InnerText = Me.Transports(i).Nazev
                elTransport.AppendChild(elN)
                el_transports.AppendChild(elTransport)

            Next
            el.AppendChild(el_transports)

            el_comment = doc.CreateElement("Comment")
            el_comment.InnerXml = "<![CDATA[" + Me.Comment.Replace("]]>", "") + "]]>"
            el.AppendChild(el_comment)

            el_Login = doc.CreateElement("Login")
            el_Login.InnerXml = "<![CDATA[" + Me.Login.Replace("]]>", "") + "]]>"
            el.AppendChild(el_Login)

            el_Pwd = doc.CreateElement("Pwd")
            el_Pwd.InnerXml = "<![CDATA[" + Me.Pwd.Replace("]]>", "") + "]]>"
            el.AppendChild(el_Pwd)

            ' Returns the filled element, still detached from doc's tree.
            Return el

        End Function

#End Region

    End Class

End Namespace

Namespace RALMETECLaximo

    ''' <summary>
    ''' Stores one label and link pair; the constructor is the only way to create one, so both
    ''' values are set together.
    ''' </summary>
    Public Class Breadcrumb

#Region "Vlastnosti"

        Property Name As String

        Property Url As String

#End Region

#Region "Konstruktory"

        Public Sub New(name As String, url As String)
            Me.Name = name
            Me.Url = url
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' A flat record of vehicle attributes with no constructor logic. All properties start as
    ''' Nothing or zero until set.
    ''' </summary>
    Public Class Vehicle

        Property VehicleId As Integer

        Property Brand As String

        Property Name As String

        Property Model As String

        Property Market As String

        Property DestinationRegion As String

        Property EngineCode As String

        Property ManufacturedYear As String

        Property InteriorColor As String

        Property Gearbox As String

        Property Color As String

        Property Catalog As String

        Property SSD As String

    End Class

    ''' <summary>
    ''' A node in a tree of groups. ChildNodes starts as an empty list, so children can be added
    ''' directly after construction.
    ''' </summary>
    Public Class ConstGroupNode

#Region "Vlastnosti"

        Property GroupId As Integer
        Property Name As String
        Property IsLink As Boolean
        Property ChildNodes As New List(Of ConstGroupNode)

#End Region

#Region "Konstruktory"

        Public Sub New(groupId As Integer, name As String, isLink As Boolean)
            Me.GroupId = groupId
            Me.Name = name
            Me.IsLink = isLink
        End Sub

#End Region

    End Class


    Public Class LaximoGroup

#Region "Vlastnosti"

        Property Categories As New List(Of LaximoCategory)

        ''' <summary>
        ''' Categories is created with an empty list, so this is True even when no categories exist.
        ''' It becomes False only if Categories is set to Nothing.
        ''' </summary>
        ReadOnly Property Valid
            Get
                Return Not IsNothing(Me.Categories)
            End Get
        End Property

#End Region

    End Class

    Public Class LaximoCategory

#Region "Vlastnosti"

        Property ID As Integer
        Property ParentID As Integer
        Property Name As String
        Property HasChildren As Boolean
        Public Property SSD As String
        Public Property Units As New List(Of LaximoUnit)

#End Region

#Region "Konstruktory"

        ''' <summary>
        ''' Sets only ID, Name and Units. ParentID stays 0, HasChildren stays False and SSD stays
        ''' Nothing. Passing Nothing for units replaces the default empty list with Nothing.
        ''' </summary>
        Public Sub New(id As Integer, name As String, units As List(Of LaximoUnit))
            Me.ID = id
            Me.Name = name
            Me.Units = units
        End Sub

        ''' <summary>
        ''' Leaves Units as the empty list created by the property initializer, so a category built
        ''' this way has no units until some are added.
        ''' </summary>
        Public Sub New(id As Integer, parentID As Integer, name As String, hasChildren As Boolean, ssd As String)
            Me.ID = id
            Me.ParentID = parentID
            Me.Name = name
            Me.SSD = ssd
            Me.HasChildren = hasChildren
        End Sub

        ''' <summary>
        ''' Like the first constructor but also sets SSD. ParentID and HasChildren keep their
        ''' defaults.
        ''' </summary>
        Public Sub New(id As Integer, name As String, ssd As String, units As List(Of LaximoUnit))
            Me.ID = id
            Me.Name = name
            Me.SSD = ssd
            Me.Units = units
        End Sub

#End Region

    End Class

    Public Class LaximoUnit

#Region "Vlastnosti"

        Property ID As Integer
        Property Code As String
        Property Name As String
        Property Note As String
        Property ImageUrl As String
        Public Property SSD As String
        Public Property Details As New List(Of LaximoDetail)
        Public Property ImageMap As New List(Of LaximoImageMap)

#End Region

#Region "Konstruktory"

        ''' <summary>
        ''' Leaves Details and ImageMap as the empty lists from their initializers.
        ''' </summary>
        Public Sub New(id As Integer, code As String, name As String, note As String, imageUrl As String, ssd As String)
            Me.ID = id
            Me.Code = code
            Me.Name = name
            Me.Note = note
            Me.ImageUrl = imageUrl
            Me.SSD = ssd
        End Sub

        ''' <summary>
        ''' Replaces both lists with the ones passed in. If either argument is Nothing, that
        ''' property becomes Nothing instead of an empty list.
        ''' </summary>
        Public Sub New(id As Integer, code As String, name As String, note As String, imageUrl As String, ssd As String, details As List(Of LaximoDetail), imageMap As List(Of LaximoImageMap))
            Me.ID = id
            Me.Code = code
            Me.Name = name
            Me.Note = note
            Me.ImageUrl = imageUrl
            Me.SSD = ssd
            Me.Details = details
            Me.ImageMap = imageMap
        End Sub

#End Region

    End Class

    Public Class LaximoDetail

#Region "Vlastnosti"

        Property ID As Integer
        Property Name As String
        Public Property Note As String
        Public Property OE As String
        ''' <summary>
        ''' The same CodeOnImage field appears on LaximoImageMap, so a detail and an image region
        ''' can be matched by equal values.
        ''' </summary>
        Public Property CodeOnImage As String
        Public Property SSD As String

#End Region

#Region "Konstruktory"

        Public Sub New(id As Integer, name As String, note As String, oe As String, codeOnImage As String, ssd As String)
            Me.ID = id
            Me.Name = name
            Me.Note = note
            Me.OE = oe
            Me.CodeOnImage = codeOnImage
            Me.SSD = ssd
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Describes one rectangle on an image by its X range FromX to ToX and Y range FromY to ToY.
    ''' The constructor stores the values as given, without checking that From is below To.
    ''' </summary>
    Public Class LaximoImageMap

#Region "Vlastnosti"

        Public Property CodeOnImage As String
        Public Property FromX As Integer
        Public Property ToX As Integer
        Public Property FromY As Integer
        Public Property ToY As Integer

#End Region

#Region "Konstruktory"

        Public Sub New(codeOnImage As String, fromX As Integer, toX As Integer, fromY As Integer, toY As Integer)
            Me.CodeOnImage = codeOnImage
            Me.FromX = fromX
            Me.ToX = toX
            Me.FromY = fromY
            Me.ToY = toY
        End Sub

#End Region

    End Class

    Public Class LaximoCatalog

#Region "Vlastnosti"

        Property ID As Integer
        Property Code As String
        Property Name As String
        Public Property Icon As String
        Public Property FrameSearchEnabled As Boolean
        Public Property QuickGroupEnabled As Boolean
        Public Property VINSearchEnabled As Boolean
        Public Property ParameterSearchEnabled As Boolean
        Public Property Version As String

#End Region

#Region "Konstruktory"

        Public Sub New(id As Integer, code As String, name As String, icon As String, frameSearchEnabled As Boolean, quickGroupEnabled As Boolean, vinSearchEnabled As Boolean, parameterSearchEnabled As Boolean, version As String)
            Me.ID = id
            Me.Code = code
            Me.Name = name
            Me.Icon = icon
            Me.FrameSearchEnabled = frameSearchEnabled
            Me.QuickGroupEnabled = quickGroupEnabled
            Me.VINSearchEnabled = vinSearchEnabled
            Me.ParameterSearchEnabled = parameterSearchEnabled
            Me.Version = version
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Serializable and given a parameterless constructor, so it can be created empty and filled
    ''' property by property.
    ''' </summary>
    <Serializable()> _
    Public Class LaximoItem

#Region "Vlastnosti"

        Public Property Code As String
        Public Property Brand As String
        Public Property BrandID As Integer
        Public Property Name As String
        ''' <summary>
        ''' Kvalita (1...5)
        ''' </summary>
        Public Property Quality As Double

#End Region

#Region "Konstruktory"

        ''' <summary>
        ''' Konstruktor 
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Konstruktor 
        ''' </summary>
        Public Sub New(code As String, brand As String, brandID As Integer, name As String, quality As Double)
            Me.Code = code
            Me.Brand = brand
            Me.BrandID = brandID
            Me.Name = name
            Me.Quality = quality
        End Sub

#End Region

    End Class

    Public Class LaximoManufacturers

#Region "Vlastnosti"

        Property ID As Integer
        Property Name As String

#End Region

#Region "Konstruktory"

        Public Sub New(id As Integer, name As String)
            Me.ID = id
            Me.Name = name
        End Sub

#End Region

    End Class

    Public Class LaximoResult

#Region "Vlastnosti"

        Property OE As String

        Property Manufacturer As String

        Property Items As New List(Of LaximoItem)

#End Region

#Region "Konstruktory"

        Public Sub New(oe As String, manufacturer As String)
            Me.OE = oe
            Me.Manufacturer = manufacturer
        End Sub

#End Region

#Region "Metody"

        ''' <summary>
        ''' List.Find returns the first item whose Code equals code, or Nothing if none matches,
        ''' including when Items is empty. With duplicate codes, later items are never returned.
        ''' </summary>
        Public Function GetItemByCode(code As String) As LaximoItem
            Return Me.Items.Find(Function(c) c.Code = code)
        End Function

#End Region

    End Class

    Public Class LaximoWizard

#Region "Vlastnosti"

        ''' <summary>
        ''' Has no initializer, so after the parameterless constructor Conditions is Nothing, not an
        ''' empty list.
        ''' </summary>
        Public Property Conditions As List(Of LaximoWizardCondition)

#End Region

#Region "Konstruktory"

        Public Sub New()

        End Sub

        Public Sub New(conditons As List(Of LaximoWizardCondition))
            Me.Conditions = conditons
        End Sub

#End Region

    End Class

    Public Class LaximoWizardCondition

#Region "Vlastnosti"

        ''' <summary>
        ''' Unikátní ID Condition
        ''' </summary>
        Property ID As Integer
        ''' <summary>
        ''' Název condition
        ''' </summary>
        Property Name As String
        ''' <summary>
        ''' Titulek 
        ''' </summary>
        Property SelectedText As String
        ''' <summary>
        ''' Nabízené položky 
        ''' </summary>
        Property Options As List(Of LaximoWizardConditionOption)

#End Region

#Region "Konstruktory"

        ''' <summary>
        ''' Konstruktor
        ''' </summary>
        Public Sub New(id As Integer, name As String, selectedText As String, options As List(Of LaximoWizardConditionOption))
            Me.ID = id
            Me.Name = name
            Me.SelectedText = selectedText
            Me.Options = options
        End Sub

#End Region

    End Class

    Public Class LaximoWizardConditionOption

#Region "Vlastnosti"

        ''' <summary>
        ''' Zašifrovaná hodnota, která musí být odeslána při výběru
        ''' </summary>
        Property Key As String

        ''' <summary>
        ''' Zobrazená hodnota
        ''' </summary>
        Property Value As String

#End Region

#Region "Konstruktory"

        ''' <summary>
        ''' Konruktor podmínky
        ''' </summary>
        Public Sub New(key As String, value As String)
            Me.Key = key
            Me.Value = value
        End Sub

#End Region

    End Class

    Public Class LaximoAlias

#Region "Vlastnosti"

        Public Property Aliases As New List(Of String)

#End Region

#Region "Konstruktory"

        Public Sub New()

        End Sub

        ''' <summary>
        ''' The given manufacturer name becomes the first entry of Aliases. The parameterless
        ''' constructor leaves the list empty.
        ''' </summary>
        Public Sub New(manuName As String)
            Me.Aliases.Add(manuName)
        End Sub

#End Region

    End Class

End Namespace
