' Defines the XML message types for a vehicle-quote and contract-search web service: response
' envelopes, a quotation result holder, and a contract search request with its filter and result
' list. XmlSerializer maps each public property to an element. Attribute-declared order, element
' names and namespaces decide which CLR type is read or written for each element. Each response
' envelope carries a status code followed by exactly one of an error string or a typed payload.
' Each setter stores its field and then raises PropertyChanged, so bound views see the new value.
' Optional value-typed filter criteria pair with an ignored Specified flag that controls whether
' the element is sent at all.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace RSAvant2
    
    ''' <summary>
    ''' Reply to a version lookup; it is an anonymous type, so it maps only to the element of this
    ''' name and not to a reusable schema type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
    Public Class getVersionsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Status code, serialized first because of Order 0; the serializer treats it only as text
        ''' and does not interpret it.
        ''' </summary>
        Private codeField As String
        
        Private itemField As Object
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
                Me.RaisePropertyChanged("code")
            End Set
        End Property
        
        ''' <summary>
        ''' Both choices share Order 1, so exactly one element follows code: on read, an error
        ''' element becomes a String and a versions element becomes a VehicleVersionsList; on write,
        ''' the runtime type of the value picks the element name, and a value of any other type
        ''' makes XmlSerializer throw.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute("versions", GetType(VehicleVersionsList), Order:=1)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                ' The setter does no type check, so a wrong type is only caught when the object is
                ' serialized.
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Copies the event's delegate into a local before testing it, so a handler removed on
        ''' another thread between the test and the call cannot cause a null invocation; with no
        ''' subscribers, nothing happens. Property names are passed as string literals, so renaming
        ''' a property means updating its literal too.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the hidden backing field Visual Basic creates for the
            ' PropertyChanged event declared above.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Same envelope shape as getVersionsResponse but in the newer web-service schema namespace,
    ''' with a quotation result as its success payload.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class quoteResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codeField As String
        
        Private itemField As Object
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
                Me.RaisePropertyChanged("code")
            End Set
        End Property
        
        ''' <summary>
        ''' A results element is read into QuotationResults1, whose XML type name is
        ''' QuotationResults; an error element becomes a String. To tell success from failure, test
        ''' the type of Item, for example with TypeOf.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute("results", GetType(QuotationResults1), Order:=1)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' The XML type name is fixed to QuotationResults regardless of the class name, so renaming the
    ''' class does not change the wire format.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="QuotationResults", [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class QuotationResults1
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Plain Integer with no Specified companion, so it is always written, as 0 when never set.
        ''' </summary>
        Private quotationIdField As Integer
        
        Private quotationURLField As String
        
        Private mainProductsResultsField() As QuotationCompanyResults
        
        Private complementaryProductsResultsField() As QuotationCompanyResults
        
        ''' <summary>
        ''' These properties carry no element attributes, so each element takes its property's name
        ''' and has no explicit order.
        ''' </summary>
        Public Property quotationId() As Integer
            Get
                Return Me.quotationIdField
            End Get
            Set
                Me.quotationIdField = value
                Me.RaisePropertyChanged("quotationId")
            End Set
        End Property
        
        Public Property quotationURL() As String
            Get
                Return Me.quotationURLField
            End Get
            Set
                Me.quotationURLField = value
                Me.RaisePropertyChanged("quotationURL")
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as a wrapper element holding one resultsList child per array entry. The
        ''' children live in a different namespace from the wrapper and must match it exactly on
        ''' read. Without XmlArray nullability, a Nothing array omits the wrapper entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("resultsList", [Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema", IsNullable:=false)>  _
        Public Property mainProductsResults() As QuotationCompanyResults()
            Get
                Return Me.mainProductsResultsField
            End Get
            Set
                Me.mainProductsResultsField = value
                Me.RaisePropertyChanged("mainProductsResults")
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike mainProductsResults, IsNullable True makes a Nothing array serialize as a wrapper
        ''' marked xsi:nil rather than being left out. An empty array still writes an empty wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true),  _
         System.Xml.Serialization.XmlArrayItemAttribute("resultsList", [Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema", IsNullable:=false)>  _
        Public Property complementaryProductsResults() As QuotationCompanyResults()
            Get
                Return Me.complementaryProductsResultsField
            End Get
            Set
                Me.complementaryProductsResultsField = value
                Me.RaisePropertyChanged("complementaryProductsResults")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for a contract search. It adds only the filter; RaisePropertyChanged and any fields
    ''' common to requests come from ApiRequest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>  _
    Public Class searchContractsRequest
        Inherits ApiRequest
        
        Private filterField As ContractsSearchFilter
        
        ''' <summary>
        ''' When filter is Nothing, no filter element is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property filter() As ContractsSearchFilter
            Get
                Return Me.filterField
            End Get
            Set
                Me.filterField = value
                Me.RaisePropertyChanged("filter")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Every criterion is optional. A String criterion left Nothing produces no element, while each
    ''' value-typed criterion needs its Specified flag set to True to be sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>  _
    Public Class ContractsSearchFilter
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private organizationAliasField As String
        
        Private userAliasField As String
        
        ''' <summary>
        ''' Zero is the default here and cannot be told apart from "not set", which is why a
        ''' separate Specified flag exists.
        ''' </summary>
        Private contractIdField As Integer
        
        Private contractIdFieldSpecified As Boolean
        
        Private identificationField As String
        
        Private fromCreationDateField As Date
        
        Private fromCreationDateFieldSpecified As Boolean
        
        Private toCreationDateField As Date
        
        Private toCreationDateFieldSpecified As Boolean
        
        Private nameField As String
        
        Private firstSurnameField As String
        
        Private secondSurnameField As String
        
        Private contractStateIdField As Integer
        
        Private contractStateIdFieldSpecified As Boolean
        
        Private contractTypeIdField As Integer
        
        Private contractTypeIdFieldSpecified As Boolean
        
        Private contractSignatureTypeIdField As Integer
        
        Private contractSignatureTypeIdFieldSpecified As Boolean
        
        Private includeSubOrganizationsField As Boolean
        
        Private includeSubOrganizationsFieldSpecified As Boolean
        
        Public Property organizationAlias() As String
            Get
                Return Me.organizationAliasField
            End Get
            Set
                Me.organizationAliasField = value
                Me.RaisePropertyChanged("organizationAlias")
            End Set
        End Property
        
        Public Property userAlias() As String
            Get
                Return Me.userAliasField
            End Get
            Set
                Me.userAliasField = value
                Me.RaisePropertyChanged("userAlias")
            End Set
        End Property
        
        Public Property contractId() As Integer
            Get
                Return Me.contractIdField
            End Get
            Set
                Me.contractIdField = value
                Me.RaisePropertyChanged("contractId")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer recognizes the Specified suffix: when False, contractId is not written,
        ''' and on read it is set True only if the element was present. For example, setting
        ''' contractId to 42 but leaving this False sends no contractId, because the value setter
        ''' does not touch the flag.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property contractIdSpecified() As Boolean
            Get
                Return Me.contractIdFieldSpecified
            End Get
            Set
                Me.contractIdFieldSpecified = value
                Me.RaisePropertyChanged("contractIdSpecified")
            End Set
        End Property
        
        Public Property identification() As String
            Get
                Return Me.identificationField
            End Get
            Set
                Me.identificationField = value
                Me.RaisePropertyChanged("identification")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType date writes only the calendar date (yyyy-MM-dd), so any time of day on the
        ''' value is dropped. It is written only when fromCreationDateSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property fromCreationDate() As Date
            Get
                Return Me.fromCreationDateField
            End Get
            Set
                Me.fromCreationDateField = value
                Me.RaisePropertyChanged("fromCreationDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property fromCreationDateSpecified() As Boolean
            Get
                Return Me.fromCreationDateFieldSpecified
            End Get
            Set
                Me.fromCreationDateFieldSpecified = value
                Me.RaisePropertyChanged("fromCreationDateSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of fromCreationDate, so a range can be open on either side by setting only
        ''' one of the two Specified flags.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property toCreationDate() As Date
            Get
                Return Me.toCreationDateField
            End Get
            Set
                Me.toCreationDateField = value
                Me.RaisePropertyChanged("toCreationDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property toCreationDateSpecified() As Boolean
            Get
                Return Me.toCreationDateFieldSpecified
            End Get
            Set
                Me.toCreationDateFieldSpecified = value
                Me.RaisePropertyChanged("toCreationDateSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Name parts are plain strings and, like identification and the aliases, are omitted when
        ''' Nothing and sent as an empty element when set to an empty string.
        ''' </summary>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property
        
        Public Property firstSurname() As String
            Get
                Return Me.firstSurnameField
            End Get
            Set
                Me.firstSurnameField = value
                Me.RaisePropertyChanged("firstSurname")
            End Set
        End Property
        
        Public Property secondSurname() As String
            Get
                Return Me.secondSurnameField
            End Get
            Set
                Me.secondSurnameField = value
                Me.RaisePropertyChanged("secondSurname")
            End Set
        End Property
        
        ''' <summary>
        ''' Same pattern as contractId: an Integer criterion only reaches the wire when its
        ''' Specified flag is True.
        ''' </summary>
        Public Property contractStateId() As Integer
            Get
                Return Me.contractStateIdField
            End Get
            Set
                Me.contractStateIdField = value
                Me.RaisePropertyChanged("contractStateId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property contractStateIdSpecified() As Boolean
            Get
                Return Me.contractStateIdFieldSpecified
            End Get
            Set
                Me.contractStateIdFieldSpecified = value
                Me.RaisePropertyChanged("contractStateIdSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same pattern again, with its own independent Specified flag.
        ''' </summary>
        Public Property contractTypeId() As Integer
            Get
                Return Me.contractTypeIdField
            End Get
            Set
                Me.contractTypeIdField = value
                Me.RaisePropertyChanged("contractTypeId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property contractTypeIdSpecified() As Boolean
            Get
                Return Me.contractTypeIdFieldSpecified
            End Get
            Set
                Me.contractTypeIdFieldSpecified = value
                Me.RaisePropertyChanged("contractTypeIdSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same pattern again, with its own independent Specified flag.
        ''' </summary>
        Public Property contractSignatureTypeId() As Integer
            Get
                Return Me.contractSignatureTypeIdField
            End Get
            Set
                Me.contractSignatureTypeIdField = value
                Me.RaisePropertyChanged("contractSignatureTypeId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property contractSignatureTypeIdSpecified() As Boolean
            Get
                Return Me.contractSignatureTypeIdFieldSpecified
            End Get
            Set
                Me.contractSignatureTypeIdFieldSpecified = value
                Me.RaisePropertyChanged("contractSignatureTypeIdSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Leaving includeSubOrganizationsSpecified False omits the element. Setting the flag True
        ''' with this left False sends an explicit false, which is not the same as omitting it.
        ''' </summary>
        Public Property includeSubOrganizations() As Boolean
            Get
                Return Me.includeSubOrganizationsField
            End Get
            Set
                Me.includeSubOrganizationsField = value
                Me.RaisePropertyChanged("includeSubOrganizations")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property includeSubOrganizationsSpecified() As Boolean
            Get
                Return Me.includeSubOrganizationsFieldSpecified
            End Get
            Set
                Me.includeSubOrganizationsFieldSpecified = value
                Me.RaisePropertyChanged("includeSubOrganizationsSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Envelope for the contract search reply, in the same signing schema namespace as its request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>  _
    Public Class searchContractsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codeField As String
        
        Private itemField As Object
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
                Me.RaisePropertyChanged("code")
            End Set
        End Property
        
        ''' <summary>
        ''' contracts becomes a ContractSearchResultsList and error becomes a String; both have
        ''' Order 1, so only one of them can appear after code.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("contracts", GetType(ContractSearchResultsList), Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the contracts found by a search.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>  _
    Public Class ContractSearchResultsList
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private contractField() As ContractSummary
        
        ''' <summary>
        ''' Because the array uses XmlElement rather than XmlArray, each ContractSummary is written
        ''' as a sibling contract element directly inside this type's element, with no extra
        ''' wrapper. A Nothing array writes no contract elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("contract", Order:=0)>  _
        Public Property contract() As ContractSummary()
            Get
                Return Me.contractField
            End Get
            Set
                Me.contractField = value
                Me.RaisePropertyChanged("contract")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same null-safe raise as the other classes; only the contract property calls it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
