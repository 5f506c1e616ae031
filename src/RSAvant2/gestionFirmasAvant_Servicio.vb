' Message and payload classes for a WCF client. For each operation there is a request and a
' response payload mapped by XmlSerializer, plus a matching class ending in 1 that marks it as a
' message contract and places that payload unwrapped as the SOAP body. The operations are a
' contract search, a reply to an issuance price change, and a vehicle brand lookup filtered by
' category, power and displacement ranges. Payload setters store the value and raise
' PropertyChanged by name. Response payloads carry an Object Item whose XML element name decides
' its runtime type.
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace RSAvant2

    ''' <summary>
    ''' IsWrapped False puts the searchContractsRequest element directly in the SOAP body, with no
    ''' extra element named after the operation. The namespace on the member sets that element's
    ''' namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class searchContractsRequest1

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema", Order:=0)>
        Public searchContractsRequest As searchContractsRequest

        ''' <summary>
        ''' Leaves the body member Nothing until it is assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Stores the given payload by reference; it does not copy it.
        ''' </summary>
        Public Sub New(ByVal searchContractsRequest As searchContractsRequest)
            MyBase.New
            Me.searchContractsRequest = searchContractsRequest
        End Sub
    End Class

    ''' <summary>
    ''' The incoming counterpart: the service's reply body is read straight into the
    ''' searchContractsResponse member.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class searchContractsResponse1

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema", Order:=0)>
        Public searchContractsResponse As searchContractsResponse

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal searchContractsResponse As searchContractsResponse)
            MyBase.New
            Me.searchContractsResponse = searchContractsResponse
        End Sub
    End Class

    ''' <summary>
    ''' AnonymousType True maps this class to an element's inline type, so the element takes its
    ''' name from the member that holds it. Any members of the ApiRequest base are written before
    ''' alias, issuanceId and acceptPriceChange, which are numbered 0 to 2.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", AnonymousType:=True)>
    Public Class replyToIssuancePriceChangeRequest
        Inherits ApiRequest

        Private aliasField As UserIdentification

        Private issuanceIdField As Integer

        Private acceptPriceChangeField As Boolean

        ''' <summary>
        ''' Brackets are needed because Alias is a Visual Basic keyword. The serialized element name
        ''' is plain alias.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property [alias]() As UserIdentification
            Get
                Return Me.aliasField
            End Get
            Set(ByVal value As UserIdentification)
                Me.aliasField = value
                Me.RaisePropertyChanged("alias")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property issuanceId() As Integer
            Get
                Return Me.issuanceIdField
            End Get
            Set(ByVal value As Integer)
                Me.issuanceIdField = value
                Me.RaisePropertyChanged("issuanceId")
            End Set
        End Property

        ''' <summary>
        ''' Always written, because it has no Specified flag. It is false when never assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property acceptPriceChange() As Boolean
            Get
                Return Me.acceptPriceChangeField
            End Get
            Set(ByVal value As Boolean)
                Me.acceptPriceChangeField = value
                Me.RaisePropertyChanged("acceptPriceChange")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Also an inline schema type. The reply's content sits in a single Item, whose element name
    ''' shows whether it is a result or an error.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", AnonymousType:=True)>
    Public Class replyToIssuancePriceChangeResponse
        Inherits ApiResponse

        Private itemField As Object

        ''' <summary>
        ''' Two XmlElement attributes with the same Order make a choice. An IssuanceError in Item is
        ''' written as error and an IssuanceResult as result. On reading, the element name picks the
        ''' type. Callers test the type with TypeOf before casting. Any other object type cannot be
        ''' serialized here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(IssuanceError), Order:=0),
         System.Xml.Serialization.XmlElementAttribute("result", GetType(IssuanceResult), Order:=0)>
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set(ByVal value As Object)
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Places the price-change request unwrapped in the body, in the same namespace as its payload
    ''' type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class replyToIssuancePriceChangeRequest1

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0)>
        Public replyToIssuancePriceChangeRequest As replyToIssuancePriceChangeRequest

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal replyToIssuancePriceChangeRequest As replyToIssuancePriceChangeRequest)
            MyBase.New
            Me.replyToIssuancePriceChangeRequest = replyToIssuancePriceChangeRequest
        End Sub
    End Class

    ''' <summary>
    ''' Receives the price-change reply; the body element is read into the member below.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Public Class replyToIssuancePriceChangeResponse1

        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=0)>
        Public replyToIssuancePriceChangeResponse As replyToIssuancePriceChangeResponse

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal replyToIssuancePriceChangeResponse As replyToIssuancePriceChangeResponse)
            MyBase.New
            Me.replyToIssuancePriceChangeResponse = replyToIssuancePriceChangeResponse
        End Sub
    End Class

    ''' <summary>
    ''' Filter for a brand lookup. category is always sent, while each range bound is sent only when
    ''' its Specified flag is True. For example, minEnginePower = 100 with minEnginePowerSpecified =
    ''' True and the other flags False sends only a lower power bound.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", AnonymousType:=True)>
    Public Class getBrandsFilterRequest
        Inherits ApiRequest

        Private categoryField As Integer

        Private minEnginePowerField As Integer

        ''' <summary>
        ''' Each Specified flag must be set together with its value. Setting only the value leaves
        ''' the bound out of the request.
        ''' </summary>
        Private minEnginePowerFieldSpecified As Boolean

        Private maxEnginePowerField As Integer

        Private maxEnginePowerFieldSpecified As Boolean

        Private minDisplacementField As Integer

        Private minDisplacementFieldSpecified As Boolean

        Private maxDisplacementField As Integer

        Private maxDisplacementFieldSpecified As Boolean

        Private typeListField() As String

        Private classListField() As String

        ''' <summary>
        ''' No Specified flag, so category goes out as 0 when unset.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property category() As Integer
            Get
                Return Me.categoryField
            End Get
            Set(ByVal value As Integer)
                Me.categoryField = value
                Me.RaisePropertyChanged("category")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property minEnginePower() As Integer
            Get
                Return Me.minEnginePowerField
            End Get
            Set(ByVal value As Integer)
                Me.minEnginePowerField = value
                Me.RaisePropertyChanged("minEnginePower")
            End Set
        End Property

        ''' <summary>
        ''' Kept out of the XML by XmlIgnore. XmlSerializer reads it when writing and sets it when
        ''' the matching element is read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property minEnginePowerSpecified() As Boolean
            Get
                Return Me.minEnginePowerFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.minEnginePowerFieldSpecified = value
                Me.RaisePropertyChanged("minEnginePowerSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property maxEnginePower() As Integer
            Get
                Return Me.maxEnginePowerField
            End Get
            Set(ByVal value As Integer)
                Me.maxEnginePowerField = value
                Me.RaisePropertyChanged("maxEnginePower")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property maxEnginePowerSpecified() As Boolean
            Get
                Return Me.maxEnginePowerFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.maxEnginePowerFieldSpecified = value
                Me.RaisePropertyChanged("maxEnginePowerSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property minDisplacement() As Integer
            Get
                Return Me.minDisplacementField
            End Get
            Set(ByVal value As Integer)
                Me.minDisplacementField = value
                Me.RaisePropertyChanged("minDisplacement")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property minDisplacementSpecified() As Boolean
            Get
                Return Me.minDisplacementFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.minDisplacementFieldSpecified = value
                Me.RaisePropertyChanged("minDisplacementSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property maxDisplacement() As Integer
            Get
                Return Me.maxDisplacementField
            End Get
            Set(ByVal value As Integer)
                Me.maxDisplacementField = value
                Me.RaisePropertyChanged("maxDisplacement")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property maxDisplacementSpecified() As Boolean
            Get
                Return Me.maxDisplacementFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.maxDisplacementFieldSpecified = value
                Me.RaisePropertyChanged("maxDisplacementSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Each string becomes a base7Type child inside one typeList element. Nothing entries are
        ''' skipped, and a Nothing array leaves out typeList entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5), System.Xml.Serialization.XmlArrayItemAttribute("base7Type", IsNullable:=False)>
        Public Property typeList() As String()
            Get
                Return Me.typeListField
            End Get
            Set(ByVal value As String())
                Me.typeListField = value
                Me.RaisePropertyChanged("typeList")
            End Set
        End Property

        ''' <summary>
        ''' Works like typeList, with base7Class items inside classList.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6), System.Xml.Serialization.XmlArrayItemAttribute("base7Class", IsNullable:=False)>
        Public Property classList() As String()
            Get
                Return Me.classListField
            End Get
            Set(ByVal value As String())
                Me.classListField = value
                Me.RaisePropertyChanged("classList")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Implements change notification itself instead of inheriting it. It writes code first and
    ''' then one choice element.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", AnonymousType:=True)>
    Public Class getBrandsFilterResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codeField As String

        Private itemField As Object

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set(ByVal value As String)
                Me.codeField = value
                Me.RaisePropertyChanged("code")
            End Set
        End Property

        ''' <summary>
        ''' A VehicleBrandsList in Item is written as brands, and a String as error. When reading,
        ''' test for VehicleBrandsList or String before casting. Both attributes share Order 1
        ''' because only one of them appears.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("brands", GetType(VehicleBrandsList), Order:=1),
         System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1)>
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set(ByVal value As Object)
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Plain holder for the brands element's content.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class VehicleBrandsList
        Implements System.ComponentModel.INotifyPropertyChanged

        Private brandField() As VehicleBrand

        ''' <summary>
        ''' XmlElement on an array writes brand elements one after another, directly inside their
        ''' parent, with no extra wrapper element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("brand", Order:=0)>
        Public Property brand() As VehicleBrand()
            Get
                Return Me.brandField
            End Get
            Set(ByVal value As VehicleBrand())
                Me.brandField = value
                Me.RaisePropertyChanged("brand")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class VehicleBrand
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codeField As Integer

        Private nameField As String

        ''' <summary>
        ''' No attribute, so the element is named code. With no Order anywhere in this class,
        ''' declaration order decides the element order.
        ''' </summary>
        Public Property code() As Integer
            Get
                Return Me.codeField
            End Get
            Set(ByVal value As Integer)
                Me.codeField = value
                Me.RaisePropertyChanged("code")
            End Set
        End Property

        ''' <summary>
        ''' IsNullable True writes Nothing as an empty name element marked xsi:nil, instead of
        ''' leaving it out, and reads such an element back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised on every assignment, including during deserialization, and does nothing when
            ' no handler is attached.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
