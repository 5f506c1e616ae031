' Defines the request and fault payloads that an XML web-service client sends and receives, as
' classes that XmlSerializer maps to and from elements through their attributes. Every request
' class derives from ApiRequest, and each of its setters stores the value in a private backing
' field and then calls RaisePropertyChanged with the property's own name. The Order values fix the
' element sequence on the wire. Boolean ...Specified companions decide whether optional value-type
' elements are written at all. XmlType namespaces place each type in one of the service schemas.
' The two fault classes stand alone and implement INotifyPropertyChanged themselves.
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace RSAvant2

    ''' <summary>
    ''' Request whose own elements XmlSerializer writes in the order 0 to 17 given on its
    ''' properties, after any elements inherited from ApiRequest, because the serializer writes
    ''' base-class members first. Once one member of a class carries Order, every serialized member
    ''' of that class must carry one, so a new element added here without Order makes the serializer
    ''' reject the type.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class ProjectReport
        Inherits ApiRequest

        ''' <summary>
        ''' The setters store the reference they are given and never validate or copy it, so arrays
        ''' and objects assigned here stay shared with the caller that assigned them.
        ''' </summary>
        Private aliasField As UserIdentification

        ''' <summary>
        ''' Integer members with no Specified companion are always written, so an id that was never
        ''' set goes out as 0.
        ''' </summary>
        Private quotationIdField As Integer

        Private productIdField As Integer

        ''' <summary>
        ''' A Nothing array omits its wrapper element entirely, while an empty array produces an
        ''' empty wrapper element.
        ''' </summary>
        Private quotationOfferIdListField() As Integer

        Private includeAllPricesField As Boolean

        ''' <summary>
        ''' Pairs with includeAllPricesField: the value reaches the XML only when this flag is True,
        ''' so setting includeAllPrices alone puts nothing on the wire.
        ''' </summary>
        Private includeAllPricesFieldSpecified As Boolean

        Private complementaryProductIdsField() As Integer

        Private complementaryProductOfferIdsField() As Integer

        Private allComplementaryOfferIdsField() As Integer

        Private sendMailField As Boolean

        Private sendMailFieldSpecified As Boolean

        ''' <summary>
        ''' String members left as Nothing produce no element, because they keep the default
        ''' IsNullable of False.
        ''' </summary>
        Private emailField As String

        Private holderNameField As String

        Private holderSurnameField As String

        Private holderSurname2Field As String

        Private holderPhoneField As String


        Private includeIPIDField As Boolean

        Private includeIPIDFieldSpecified As Boolean

        Private includeComparativeField As Boolean

        Private includeComparativeFieldSpecified As Boolean

        Private showHonorariesBreakdownField As Boolean

        Private showHonorariesBreakdownFieldSpecified As Boolean

        Private includeHonorariesField As Boolean

        Private includeHonorariesFieldSpecified As Boolean

        ''' <summary>
        ''' Bracketed because Alias is a Visual Basic keyword; the XML element is still named alias,
        ''' and the setter reports the change under that same name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property [alias]() As UserIdentification
            Get
                Return Me.aliasField
            End Get
            Set(value As UserIdentification)
                Me.aliasField = value
                ' The name passed must match the property name exactly, since listeners compare it
                ' to learn which property changed; the notification is raised even when the new
                ' value equals the old one.
                Me.RaisePropertyChanged("alias")
            End Set
        End Property

        ''' <summary>
        ''' Order 1 places this right after alias; it is always written, as 0 when unset.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property quotationId() As Integer
            Get
                Return Me.quotationIdField
            End Get
            Set(value As Integer)
                Me.quotationIdField = value
                Me.RaisePropertyChanged("quotationId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property productId() As Integer
            Get
                Return Me.productIdField
            End Get
            Set(value As Integer)
                Me.productIdField = value
                Me.RaisePropertyChanged("productId")
            End Set
        End Property

        ''' <summary>
        ''' XmlArray wraps the items, so {5, 9} becomes a quotationOfferIdList element holding two
        ''' idList children with 5 and 9. IsNullable False on the item means entries are never
        ''' written as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=3),
            System.Xml.Serialization.XmlArrayItemAttribute("idList", IsNullable:=False)>
        Public Property quotationOfferIdList() As Integer()
            Get
                Return Me.quotationOfferIdListField
            End Get
            Set(value As Integer())
                Me.quotationOfferIdListField = value
                Me.RaisePropertyChanged("quotationOfferIdList")
            End Set
        End Property

        ''' <summary>
        ''' Written only when includeAllPricesSpecified is True. When reading, the serializer sets
        ''' that flag if the element is present, so a missing element and an explicit False can be
        ''' told apart.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property includeAllPrices() As Boolean
            Get
                Return Me.includeAllPricesField
            End Get
            Set(value As Boolean)
                Me.includeAllPricesField = value
                Me.RaisePropertyChanged("includeAllPrices")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; the serializer finds it through the
        ''' Specified name suffix. For example, includeAllPrices = True with this flag False sends
        ''' no includeAllPrices element at all.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property includeAllPricesSpecified() As Boolean
            Get
                Return Me.includeAllPricesFieldSpecified
            End Get
            Set(value As Boolean)
                Me.includeAllPricesFieldSpecified = value
                Me.RaisePropertyChanged("includeAllPricesSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Orders 5 to 7 all reuse the idList item name, so only the wrapper element name tells the
        ''' three id lists apart.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),
            System.Xml.Serialization.XmlArrayItemAttribute("idList", IsNullable:=False)>
        Public Property complementaryProductIds() As Integer()
            Get
                Return Me.complementaryProductIdsField
            End Get
            Set(value As Integer())
                Me.complementaryProductIdsField = value
                Me.RaisePropertyChanged("complementaryProductIds")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Order:=6),
            System.Xml.Serialization.XmlArrayItemAttribute("idList", IsNullable:=False)>
        Public Property complementaryProductOfferIds() As Integer()
            Get
                Return Me.complementaryProductOfferIdsField
            End Get
            Set(value As Integer())
                Me.complementaryProductOfferIdsField = value
                Me.RaisePropertyChanged("complementaryProductOfferIds")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayAttribute(Order:=7),
            System.Xml.Serialization.XmlArrayItemAttribute("idList", IsNullable:=False)>
        Public Property allComplementaryOfferIds() As Integer()
            Get
                Return Me.allComplementaryOfferIdsField
            End Get
            Set(value As Integer())
                Me.allComplementaryOfferIdsField = value
                Me.RaisePropertyChanged("allComplementaryOfferIds")
            End Set
        End Property

        ''' <summary>
        ''' Same value-plus-Specified pattern as includeAllPrices: set sendMailSpecified to True as
        ''' well, in either order, or the choice is dropped when the request is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>
        Public Property sendMail() As Boolean
            Get
                Return Me.sendMailField
            End Get
            Set(value As Boolean)
                Me.sendMailField = value
                Me.RaisePropertyChanged("sendMail")
            End Set
        End Property

        ''' <summary>
        ''' The serializer reads this flag only at write time, so it may be set before or after
        ''' sendMail.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property sendMailSpecified() As Boolean
            Get
                Return Me.sendMailFieldSpecified
            End Get
            Set(value As Boolean)
                Me.sendMailFieldSpecified = value
                Me.RaisePropertyChanged("sendMailSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Orders 9 to 13 are plain strings with no Specified companion; each is written whenever
        ''' it is not Nothing, and an empty string still produces an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set(value As String)
                Me.emailField = value
                Me.RaisePropertyChanged("email")
            End Set
        End Property

        ''' <summary>
        ''' Holder name parts are separate elements in a fixed sequence: name, surname,
        ''' holderSurname2, then phone.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>
        Public Property holderName() As String
            Get
                Return Me.holderNameField
            End Get
            Set(value As String)
                Me.holderNameField = value
                Me.RaisePropertyChanged("holderName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>
        Public Property holderSurname() As String
            Get
                Return Me.holderSurnameField
            End Get
            Set(value As String)
                Me.holderSurnameField = value
                Me.RaisePropertyChanged("holderSurname")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>
        Public Property holderSurname2() As String
            Get
                Return Me.holderSurname2Field
            End Get
            Set(value As String)
                Me.holderSurname2Field = value
                Me.RaisePropertyChanged("holderSurname2")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>
        Public Property holderPhone() As String
            Get
                Return Me.holderPhoneField
            End Get
            Set(value As String)
                Me.holderPhoneField = value
                Me.RaisePropertyChanged("holderPhone")
            End Set
        End Property

        ''' <summary>
        ''' Orders 14 to 17 repeat the Boolean pattern. When adding an option, keep the value and
        ''' its Specified flag together, and give the value an Order that places it where the schema
        ''' expects it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>
        Public Property includeIPID() As Boolean
            Get
                Return Me.includeIPIDField
            End Get
            Set(value As Boolean)
                Me.includeIPIDField = value
                Me.RaisePropertyChanged("includeIPID")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property includeIPIDSpecified() As Boolean
            Get
                Return Me.includeIPIDFieldSpecified
            End Get
            Set(value As Boolean)
                Me.includeIPIDFieldSpecified = value
                Me.RaisePropertyChanged("includeIPIDSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Sent only when includeComparativeSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>
        Public Property includeComparative() As Boolean
            Get
                Return Me.includeComparativeField
            End Get
            Set(value As Boolean)
                Me.includeComparativeField = value
                Me.RaisePropertyChanged("includeComparative")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property includeComparativeSpecified() As Boolean
            Get
                Return Me.includeComparativeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.includeComparativeFieldSpecified = value
                Me.RaisePropertyChanged("includeComparativeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Sent only when showHonorariesBreakdownSpecified is True; it is independent of
        ''' includeHonoraries below, and neither setter changes the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>
        Public Property showHonorariesBreakdown() As Boolean
            Get
                Return Me.showHonorariesBreakdownField
            End Get
            Set(value As Boolean)
                Me.showHonorariesBreakdownField = value
                Me.RaisePropertyChanged("showHonorariesBreakdown")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property showHonorariesBreakdownSpecified() As Boolean
            Get
                Return Me.showHonorariesBreakdownFieldSpecified
            End Get
            Set(value As Boolean)
                Me.showHonorariesBreakdownFieldSpecified = value
                Me.RaisePropertyChanged("showHonorariesBreakdownSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Last element of this request; sent only when includeHonorariesSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>
        Public Property includeHonoraries() As Boolean
            Get
                Return Me.includeHonorariesField
            End Get
            Set(value As Boolean)
                Me.includeHonorariesField = value
                Me.RaisePropertyChanged("includeHonoraries")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property includeHonorariesSpecified() As Boolean
            Get
                Return Me.includeHonorariesFieldSpecified
            End Get
            Set(value As Boolean)
                Me.includeHonorariesFieldSpecified = value
                Me.RaisePropertyChanged("includeHonorariesSpecified")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request carrying one integer under either of two element names, followed by a stage element.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class PersonDescriptorsApiRequest
        Inherits ApiRequest

        Private itemField As Integer

        ''' <summary>
        ''' Selects which of the two element names Item is written under; set it to the matching
        ''' ItemChoiceType member before serializing.
        ''' </summary>
        Private itemElementNameField As ItemChoiceType

        ''' <summary>
        ''' Stage is a single element written after the chosen Item element and omitted when it is
        ''' Nothing.
        ''' </summary>
        Private stageField As Stage

        ''' <summary>
        ''' Both XmlElement entries share Order 0 because they are alternatives for one slot.
        ''' XmlChoiceIdentifier points at ItemElementName: when writing, its value picks
        ''' insuranceTypeId or productId, and when reading, the serializer sets it from the element
        ''' it found. For example, Item = 12 with ItemElementName naming productId yields a
        ''' productId element holding 12.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("insuranceTypeId", GetType(Integer), Order:=0),
            System.Xml.Serialization.XmlElementAttribute("productId", GetType(Integer), Order:=0),
            System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>
        Public Property Item() As Integer
            Get
                Return Me.itemField
            End Get
            Set(value As Integer)
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this selector out of the XML output; its value matters only through the
        ''' choice identifier on Item.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1),
            System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ItemElementName() As ItemChoiceType
            Get
                Return Me.itemElementNameField
            End Get
            Set(value As ItemChoiceType)
                Me.itemElementNameField = value
                Me.RaisePropertyChanged("ItemElementName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property stage() As Stage
            Get
                Return Me.stageField
            End Get
            Set(value As Stage)
                Me.stageField = value
                Me.RaisePropertyChanged("stage")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request carrying only a product id, which is always written, as 0 when unset.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class ProductCompanyApiRequest
        Inherits ApiRequest

        Private productIdField As Integer

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property productId() As Integer
            Get
                Return Me.productIdField
            End Get
            Set(value As Integer)
                Me.productIdField = value
                Me.RaisePropertyChanged("productId")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request carrying only a commercial product id, which is always written, as 0 when unset.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class ProductCommercialInfo
        Inherits ApiRequest

        Private productCommercialIdField As Integer

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property productCommercialId() As Integer
            Get
                Return Me.productCommercialIdField
            End Get
            Set(value As Integer)
                Me.productCommercialIdField = value
                Me.RaisePropertyChanged("productCommercialId")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request with seven elements in a fixed order: alias, preissuanceId, holder, representative,
    ''' risk, bankAccount, creditCard. Object members left as Nothing are omitted, while
    ''' preissuanceId is always written.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class Issuance
        Inherits ApiRequest

        Private aliasField As UserIdentification

        Private preissuanceIdField As Integer

        Private holderField As Person

        Private representativeField As Person

        Private riskField As IssuanceRisk

        ''' <summary>
        ''' bankAccount and creditCard are independent members; this class neither requires one of
        ''' them nor prevents both from being set.
        ''' </summary>
        Private bankAccountField As BankAccount

        Private creditCardField As CreditCard

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property [alias]() As UserIdentification
            Get
                Return Me.aliasField
            End Get
            Set(value As UserIdentification)
                Me.aliasField = value
                Me.RaisePropertyChanged("alias")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property preissuanceId() As Integer
            Get
                Return Me.preissuanceIdField
            End Get
            Set(value As Integer)
                Me.preissuanceIdField = value
                Me.RaisePropertyChanged("preissuanceId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property holder() As Person
            Get
                Return Me.holderField
            End Get
            Set(value As Person)
                Me.holderField = value
                Me.RaisePropertyChanged("holder")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property representative() As Person
            Get
                Return Me.representativeField
            End Get
            Set(value As Person)
                Me.representativeField = value
                Me.RaisePropertyChanged("representative")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property risk() As IssuanceRisk
            Get
                Return Me.riskField
            End Get
            Set(value As IssuanceRisk)
                Me.riskField = value
                Me.RaisePropertyChanged("risk")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property bankAccount() As BankAccount
            Get
                Return Me.bankAccountField
            End Get
            Set(value As BankAccount)
                Me.bankAccountField = value
                Me.RaisePropertyChanged("bankAccount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
        Public Property creditCard() As CreditCard
            Get
                Return Me.creditCardField
            End Get
            Set(value As CreditCard)
                Me.creditCardField = value
                Me.RaisePropertyChanged("creditCard")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request built from a main product, an optional list of complementary products, a name, a
    ''' quotation id, an effect date and the same holder and representative members as Issuance,
    ''' with PreissuanceRisk as its risk type.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class Preissuance
        Inherits ApiRequest

        Private aliasField As UserIdentification

        Private mainProductField As PreissuanceProduct

        ''' <summary>
        ''' Holds the complementary products as an array, in the order they should appear in the
        ''' XML.
        ''' </summary>
        Private complementaryProductsField() As PreissuanceProduct

        Private preissuanceNameField As String

        Private quotationIdField As Integer

        Private effectDateField As Date

        Private holderField As Person

        Private representativeField As Person

        Private riskField As PreissuanceRisk

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property [alias]() As UserIdentification
            Get
                Return Me.aliasField
            End Get
            Set(value As UserIdentification)
                Me.aliasField = value
                Me.RaisePropertyChanged("alias")
            End Set
        End Property


        ''' <summary>
        ''' Order 1 places the main product before the complementary list; it is omitted when
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property mainProduct() As PreissuanceProduct
            Get
                Return Me.mainProductField
            End Get
            Set(value As PreissuanceProduct)
                Me.mainProductField = value
                Me.RaisePropertyChanged("mainProduct")
            End Set
        End Property

        ''' <summary>
        ''' Written as a complementaryProducts wrapper with one complementaryProduct element per
        ''' entry. A Nothing array omits the wrapper, and because IsNullable is False on the item,
        ''' Nothing entries are not written as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),
            System.Xml.Serialization.XmlArrayItemAttribute("complementaryProduct", IsNullable:=False)>
        Public Property complementaryProducts() As PreissuanceProduct()
            Get
                Return Me.complementaryProductsField
            End Get
            Set(value As PreissuanceProduct())
                Me.complementaryProductsField = value
                Me.RaisePropertyChanged("complementaryProducts")
            End Set
        End Property


        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property preissuanceName() As String
            Get
                Return Me.preissuanceNameField
            End Get
            Set(value As String)
                Me.preissuanceNameField = value
                Me.RaisePropertyChanged("preissuanceName")
            End Set
        End Property

        ''' <summary>
        ''' Always written, as 0 when unset, because it has no Specified companion.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property quotationId() As Integer
            Get
                Return Me.quotationIdField
            End Get
            Set(value As Integer)
                Me.quotationIdField = value
                Me.RaisePropertyChanged("quotationId")
            End Set
        End Property

        ''' <summary>
        ''' DataType date writes only the calendar day in yyyy-MM-dd form, so any time part of the
        ''' Date is dropped. Date is a value type with no Specified companion, so an unset value
        ''' goes out as 0001-01-01.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=5)>
        Public Property effectDate() As Date
            Get
                Return Me.effectDateField
            End Get
            Set(value As Date)
                Me.effectDateField = value
                Me.RaisePropertyChanged("effectDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
        Public Property holder() As Person
            Get
                Return Me.holderField
            End Get
            Set(value As Person)
                Me.holderField = value
                Me.RaisePropertyChanged("holder")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>
        Public Property representative() As Person
            Get
                Return Me.representativeField
            End Get
            Set(value As Person)
                Me.representativeField = value
                Me.RaisePropertyChanged("representative")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>
        Public Property risk() As PreissuanceRisk
            Get
                Return Me.riskField
            End Get
            Set(value As PreissuanceRisk)
                Me.riskField = value
                Me.RaisePropertyChanged("risk")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Quote request whose only optional value-type member is referencePrice, guarded by its
    ''' Specified flag; the effect date and object members follow the same rules as in Preissuance.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class Quotation
        Inherits ApiRequest

        Private aliasField As UserIdentification

        Private effectDateField As Date

        Private riskField As Risk1

        Private holderField As Person

        Private bankAccountField As BankAccount

        ''' <summary>
        ''' Paired with referencePriceFieldSpecified, so a price of 0 can still be sent deliberately
        ''' by setting the flag, and leaving the flag False sends no price at all.
        ''' </summary>
        Private referencePriceField As Double

        Private referencePriceFieldSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property [alias]() As UserIdentification
            Get
                Return Me.aliasField
            End Get
            Set(value As UserIdentification)
                Me.aliasField = value
                Me.RaisePropertyChanged("alias")
            End Set
        End Property

        ''' <summary>
        ''' Written as a date only; for example, a value at 15:30 on some day is sent as just that
        ''' day.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)>
        Public Property effectDate() As Date
            Get
                Return Me.effectDateField
            End Get
            Set(value As Date)
                Me.effectDateField = value
                Me.RaisePropertyChanged("effectDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property risk() As Risk1
            Get
                Return Me.riskField
            End Get
            Set(value As Risk1)
                Me.riskField = value
                Me.RaisePropertyChanged("risk")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property holder() As Person
            Get
                Return Me.holderField
            End Get
            Set(value As Person)
                Me.holderField = value
                Me.RaisePropertyChanged("holder")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property bankAccount() As BankAccount
            Get
                Return Me.bankAccountField
            End Get
            Set(value As BankAccount)
                Me.bankAccountField = value
                Me.RaisePropertyChanged("bankAccount")
            End Set
        End Property

        ''' <summary>
        ''' Written only when referencePriceSpecified is True; a Double has no Nothing state, so the
        ''' flag is the only way to leave this element out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property referencePrice() As Double
            Get
                Return Me.referencePriceField
            End Get
            Set(value As Double)
                Me.referencePriceField = value
                Me.RaisePropertyChanged("referencePrice")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML; the serializer sets it to True when it reads a
        ''' referencePrice element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property referencePriceSpecified() As Boolean
            Get
                Return Me.referencePriceFieldSpecified
            End Get
            Set(value As Boolean)
                Me.referencePriceFieldSpecified = value
                Me.RaisePropertyChanged("referencePriceSpecified")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Belongs to a different schema namespace from the request types above. XmlInclude registers
    ''' PrepareCarQuoteRequestType so the serializer accepts it wherever a PrepareQuoteStructure is
    ''' declared, adding an xsi:type attribute to name the derived type.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema"),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PrepareCarQuoteRequestType))>
    Public Class PrepareQuoteStructure
        Inherits ApiRequest

        Private riskField As Risk

        Private holderField As Person

        Private aliasField As UserIdentification

        ''' <summary>
        ''' Here risk comes first and alias last, unlike the request classes above; changing these
        ''' Order values changes the XML sequence the service receives.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property risk() As Risk
            Get
                Return Me.riskField
            End Get
            Set(value As Risk)
                Me.riskField = value
                Me.RaisePropertyChanged("risk")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property holder() As Person
            Get
                Return Me.holderField
            End Get
            Set(value As Person)
                Me.holderField = value
                Me.RaisePropertyChanged("holder")
            End Set
        End Property

        ''' <summary>
        ''' Order 2 places alias after holder in this structure only.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property [alias]() As UserIdentification
            Get
                Return Me.aliasField
            End Get
            Set(value As UserIdentification)
                Me.aliasField = value
                Me.RaisePropertyChanged("alias")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Derived request whose own elements restart at Order 0. The serializer writes the inherited
    ''' risk, holder and alias first and then these five, so the two Order sequences do not collide.
    ''' Its own members are qualified with this type's namespace, while the inherited ones keep the
    ''' base type's namespace.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class PrepareCarQuoteRequestType
        Inherits PrepareQuoteStructure

        Private complementaryDataField As ComplementaryData

        ''' <summary>
        ''' Accessory and NonBase7Accessory are separate element types kept in two arrays.
        ''' </summary>
        Private accessoriesField() As Accessory

        Private nonBase7accessoriesField() As NonBase7Accessory

        Private tuningsField() As ProductCompanyTuning

        Private bankDataField As BankData

        ''' <summary>
        ''' First of this type's own elements; omitted when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property complementaryData() As ComplementaryData
            Get
                Return Me.complementaryDataField
            End Get
            Set(value As ComplementaryData)
                Me.complementaryDataField = value
                Me.RaisePropertyChanged("complementaryData")
            End Set
        End Property

        ''' <summary>
        ''' IsNullable True on the array means a Nothing array is still written, as an accessories
        ''' element marked xsi:nil, instead of being omitted as the tunings list would be.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True, Order:=1),
            System.Xml.Serialization.XmlArrayItemAttribute("accessory", IsNullable:=False)>
        Public Property accessories() As Accessory()
            Get
                Return Me.accessoriesField
            End Get
            Set(value As Accessory())
                Me.accessoriesField = value
                Me.RaisePropertyChanged("accessories")
            End Set
        End Property

        ''' <summary>
        ''' Shares the accessory item name with accessories; only the nonBase7accessories wrapper
        ''' distinguishes the two lists, and a Nothing array is written as nil in the same way.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=True, Order:=2),
            System.Xml.Serialization.XmlArrayItemAttribute("accessory", IsNullable:=False)>
        Public Property nonBase7accessories() As NonBase7Accessory()
            Get
                Return Me.nonBase7accessoriesField
            End Get
            Set(value As NonBase7Accessory())
                Me.nonBase7accessoriesField = value
                Me.RaisePropertyChanged("nonBase7accessories")
            End Set
        End Property

        ''' <summary>
        ''' The item namespace is set explicitly to the base type's schema namespace, so each
        ''' productCompanyTuning element is qualified differently from its tunings wrapper, which
        ''' stays in this type's namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=3),
            System.Xml.Serialization.XmlArrayItemAttribute("productCompanyTuning",
                               Namespace:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema",
                               IsNullable:=False)>
        Public Property tunings() As ProductCompanyTuning()
            Get
                Return Me.tuningsField
            End Get
            Set(value As ProductCompanyTuning())
                Me.tuningsField = value
                Me.RaisePropertyChanged("tunings")
            End Set
        End Property

        ''' <summary>
        ''' Last element overall, after the inherited members and the three lists; omitted when
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property bankData() As BankData
            Get
                Return Me.bankDataField
            End Get
            Set(value As BankData)
                Me.bankDataField = value
                Me.RaisePropertyChanged("bankData")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Fault detail holding error and value strings. AnonymousType means it has no named schema
    ''' type and is described inline by its containing element. Because it implements
    ''' INotifyPropertyChanged directly instead of deriving from ApiRequest, it declares its own
    ''' event and raiser.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
                                               Namespace:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class quoteFault
        Implements System.ComponentModel.INotifyPropertyChanged

        Private errorField As String

        Private valueField As String

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so the setters may call this before
        ''' any listener subscribes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)

            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

        ''' <summary>
        ''' Bracketed because Error is a Visual Basic keyword. This class has no Order attributes,
        ''' so members added to it need none either; a Nothing error omits the element.
        ''' </summary>
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set(value As String)
                Me.errorField = value

                Me.RaisePropertyChanged("error")
            End Set
        End Property

        ''' <summary>
        ''' IsNullable True makes a Nothing value go out as a value element with xsi:nil set to
        ''' true, whereas a Nothing error simply omits its element; when reading, a nil element
        ''' yields Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value

                Me.RaisePropertyChanged("value")
            End Set
        End Property

        ''' <summary>
        ''' The single change event that both setters raise through RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
            Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    End Class

    ''' <summary>
    ''' Same shape as quoteFault but in the car schema namespace, so the serializer treats the two
    ''' as distinct types, and a change to one class is not reflected in the other.
    ''' </summary>
    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True,
                                               Namespace:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class carQuoteFault
        Implements System.ComponentModel.INotifyPropertyChanged

        Private errorField As String

        Private valueField As String

        ''' <summary>
        ''' Raises PropertyChanged for this instance only, and does nothing when no handler is
        ''' attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)

            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

        ''' <summary>
        ''' Plain string element, omitted when Nothing.
        ''' </summary>
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set(value As String)
                Me.errorField = value

                Me.RaisePropertyChanged("error")
            End Set
        End Property

        ''' <summary>
        ''' IsNullable True: a Nothing value is written as a nil value element rather than omitted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set(value As String)
                Me.valueField = value

                Me.RaisePropertyChanged("value")
            End Set
        End Property

        ''' <summary>
        ''' Raised by both setters with the names error and value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
            Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    End Class

End Namespace
