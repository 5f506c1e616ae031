' Defines the data shapes exchanged with a remote SOAP service: two unwrapped message contracts
' that carry a vehicle-accessories request and reply as the bare body part, plus the
' XML-serializable request, filter, response and result types for a quotation search. A caller
' fills a QuotationSearchFilter and assigns it to searchQuotationsRequest.filter. The reply
' arrives as searchQuotationsResponse, whose Item holds either an error string or a
' QuotationSearchResultsList of QuotationSummary entries. Value-type members paired with a
' Specified flag are written to XML only when that flag is True, so callers must set both. Every
' property setter in the serializable classes raises PropertyChanged with its own property name.
Option Strict On
Option Explicit On


Namespace RSAvant2
    
    ''' <summary>
    ''' Carries one body part for the accessories-by-version request. Because IsWrapped is false,
    ''' the member below is written as the body's direct child rather than nested inside an extra
    ''' wrapper element. The body element's name and namespace therefore come entirely from the
    ''' member's own attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getVehicleAccessoriesByVersionIdRequest1
        
        ''' <summary>
        ''' The single body part, placed first by Order 0. It is a public field rather than a
        ''' property, so assigning it raises no change notification. Its namespace differs from the
        ''' one used by the quotation-search types below, and the two must not be swapped when
        ''' editing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0)>  _
        Public getVehicleAccessoriesByVersionIdRequest As getVehicleAccessoriesByVersionIdRequest
        
        ''' <summary>
        ''' Parameterless constructor needed by the service-model runtime to create the message
        ''' before filling it; it leaves the body part Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Lets a caller build the whole message from one request object in a single call.
        ''' </summary>
        Public Sub New(ByVal getVehicleAccessoriesByVersionIdRequest As getVehicleAccessoriesByVersionIdRequest)
            MyBase.New
            ' Stores the reference as given, with no null check.
            Me.getVehicleAccessoriesByVersionIdRequest = getVehicleAccessoriesByVersionIdRequest
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getVehicleAccessoriesByVersionIdResponse1
        
        ''' <summary>
        ''' Filled when the reply is read. The element name and namespace in this attribute must
        ''' match what the service sends, or the part is not bound to this field.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", Order:=0)>  _
        Public getVehicleAccessoriesByVersionIdResponse As getVehicleAccessoriesByVersionIdResponse
        
        ''' <summary>
        ''' Parameterless constructor needed by the runtime to create the reply message before
        ''' reading the body into it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Lets a reply message be built directly around an existing response object.
        ''' </summary>
        Public Sub New(ByVal getVehicleAccessoriesByVersionIdResponse As getVehicleAccessoriesByVersionIdResponse)
            MyBase.New
            Me.getVehicleAccessoriesByVersionIdResponse = getVehicleAccessoriesByVersionIdResponse
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public Class searchQuotationsRequest
        Inherits ApiRequest
        
        ''' <summary>
        ''' Search criteria, sent as the first child element (Order 0). If this is left Nothing, no
        ''' filter element is written at all.
        ''' </summary>
        Private filterField As QuotationSearchFilter
        
        ''' <summary>
        ''' Second element (Order 1). Being a Boolean, it can never be Nothing, so whether it is
        ''' written depends on extendedFieldSpecified, not on its value.
        ''' </summary>
        Private extendedField As Boolean
        
        ''' <summary>
        ''' Companion flag read by XmlSerializer: when False, extended is left out of the XML, and
        ''' when an incoming document contains the element, the serializer sets it to True. Example:
        ''' extended = True with this flag still False sends no extended element at all.
        ''' </summary>
        Private extendedFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property filter() As QuotationSearchFilter
            Get
                Return Me.filterField
            End Get
            Set
                Me.filterField = value
                ' RaisePropertyChanged is not declared in this class, so this call goes to the
                ' ApiRequest base. The string must keep matching the property name for listeners
                ' that key on it.
                Me.RaisePropertyChanged("filter")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property extended() As Boolean
            Get
                Return Me.extendedField
            End Get
            Set
                Me.extendedField = value
                Me.RaisePropertyChanged("extended")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property extendedSpecified() As Boolean
            Get
                Return Me.extendedFieldSpecified
            End Get
            Set
                ' XmlIgnore on this property keeps the flag itself out of the payload; it only
                ' decides whether extended is emitted.
                Me.extendedFieldSpecified = value
                Me.RaisePropertyChanged("extendedSpecified")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public Class QuotationSearchFilter
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each value-type criterion in this class (the numbers, the dates and the sub-organization
        ''' switch) has a matching Specified flag, while the string criteria do not. Example:
        ''' quotationIdField = 42 with quotationIdFieldSpecified False sends no quotationId element.
        ''' No member here sets an Order, so element sequence is not pinned by attributes.
        ''' </summary>
        Private quotationIdField As Integer
        
        Private quotationIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Serialized with DataType date, so only the calendar day is written and any time-of-day
        ''' part is dropped. The same holds for toDate, fromIssueDate and toIssueDate.
        ''' </summary>
        Private fromDateField As Date
        
        Private fromDateFieldSpecified As Boolean
        
        Private toDateField As Date
        
        Private toDateFieldSpecified As Boolean
        
        Private productIdField As Integer
        
        Private productIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' String criteria have no Specified flag; a Nothing value is simply left out of the XML.
        ''' </summary>
        Private holderIdentificationField As String
        
        Private holderNameField As String
        
        Private holderFirstSurnameField As String
        
        Private holderSecondSurnameField As String
        
        Private organizationIdField As Integer
        
        Private organizationIdFieldSpecified As Boolean
        
        ''' <summary>
        ''' Because this is a Boolean, False cannot mean "not given". Whether the element is sent is
        ''' decided by includeSubOrganizationsFieldSpecified, which also lets a request send an
        ''' explicit False.
        ''' </summary>
        Private includeSubOrganizationsField As Boolean
        
        Private includeSubOrganizationsFieldSpecified As Boolean
        
        Private userAliasField As String
        
        Private stateIdField As Integer
        
        Private stateIdFieldSpecified As Boolean
        
        Private issuanceCompanyField As Integer
        
        Private issuanceCompanyFieldSpecified As Boolean
        
        Private policyNumberField As String
        
        Private plateField As String
        
        Private postalCodeField As String
        
        ''' <summary>
        ''' Issue-date range, handled like fromDate/toDate: it needs both its value and its own
        ''' Specified flag set before it is serialized.
        ''' </summary>
        Private fromIssueDateField As Date
        
        Private fromIssueDateFieldSpecified As Boolean
        
        Private toIssueDateField As Date
        
        Private toIssueDateFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property quotationId() As Integer
            Get
                Return Me.quotationIdField
            End Get
            Set
                ' Setting the value does not touch quotationIdSpecified. Callers must set that
                ' flag too, or the criterion is silently not sent.
                Me.quotationIdField = value
                Me.RaisePropertyChanged("quotationId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quotationIdSpecified() As Boolean
            Get
                Return Me.quotationIdFieldSpecified
            End Get
            Set
                ' Also set to True by the serializer when a quotationId element is read, so after
                ' deserialization it tells a real zero apart from an absent value.
                Me.quotationIdFieldSpecified = value
                Me.RaisePropertyChanged("quotationIdSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property fromDate() As Date
            Get
                Return Me.fromDateField
            End Get
            Set
                Me.fromDateField = value
                Me.RaisePropertyChanged("fromDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property fromDateSpecified() As Boolean
            Get
                Return Me.fromDateFieldSpecified
            End Get
            Set
                ' Example: a range from the 1st to the 31st needs fromDate, fromDateSpecified,
                ' toDate and toDateSpecified all set. With only the dates set, the request carries
                ' no range at all.
                Me.fromDateFieldSpecified = value
                Me.RaisePropertyChanged("fromDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property toDate() As Date
            Get
                Return Me.toDateField
            End Get
            Set
                Me.toDateField = value
                Me.RaisePropertyChanged("toDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property toDateSpecified() As Boolean
            Get
                Return Me.toDateFieldSpecified
            End Get
            Set
                Me.toDateFieldSpecified = value
                Me.RaisePropertyChanged("toDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property productId() As Integer
            Get
                Return Me.productIdField
            End Get
            Set
                Me.productIdField = value
                ' productId follows the same rule as quotationId: it is ignored on output until
                ' productIdSpecified is True.
                Me.RaisePropertyChanged("productId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property productIdSpecified() As Boolean
            Get
                Return Me.productIdFieldSpecified
            End Get
            Set
                Me.productIdFieldSpecified = value
                Me.RaisePropertyChanged("productIdSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property holderIdentification() As String
            Get
                Return Me.holderIdentificationField
            End Get
            Set
                Me.holderIdentificationField = value
                Me.RaisePropertyChanged("holderIdentification")
            End Set
        End Property
        
        '''<remarks/>
        Public Property holderName() As String
            Get
                Return Me.holderNameField
            End Get
            Set
                Me.holderNameField = value
                Me.RaisePropertyChanged("holderName")
            End Set
        End Property
        
        '''<remarks/>
        Public Property holderFirstSurname() As String
            Get
                Return Me.holderFirstSurnameField
            End Get
            Set
                Me.holderFirstSurnameField = value
                Me.RaisePropertyChanged("holderFirstSurname")
            End Set
        End Property
        
        '''<remarks/>
        Public Property holderSecondSurname() As String
            Get
                Return Me.holderSecondSurnameField
            End Get
            Set
                Me.holderSecondSurnameField = value
                Me.RaisePropertyChanged("holderSecondSurname")
            End Set
        End Property
        
        '''<remarks/>
        Public Property organizationId() As Integer
            Get
                Return Me.organizationIdField
            End Get
            Set
                ' With organizationIdSpecified still False, a value of 0 here and an unset value
                ' look the same in the outgoing XML, because neither is written.
                Me.organizationIdField = value
                Me.RaisePropertyChanged("organizationId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property organizationIdSpecified() As Boolean
            Get
                Return Me.organizationIdFieldSpecified
            End Get
            Set
                Me.organizationIdFieldSpecified = value
                Me.RaisePropertyChanged("organizationIdSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property includeSubOrganizations() As Boolean
            Get
                Return Me.includeSubOrganizationsField
            End Get
            Set
                Me.includeSubOrganizationsField = value
                Me.RaisePropertyChanged("includeSubOrganizations")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property includeSubOrganizationsSpecified() As Boolean
            Get
                Return Me.includeSubOrganizationsFieldSpecified
            End Get
            Set
                ' Needed even when includeSubOrganizations is left at False, if that False is
                ' meant to reach the service.
                Me.includeSubOrganizationsFieldSpecified = value
                Me.RaisePropertyChanged("includeSubOrganizationsSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property userAlias() As String
            Get
                Return Me.userAliasField
            End Get
            Set
                Me.userAliasField = value
                Me.RaisePropertyChanged("userAlias")
            End Set
        End Property
        
        '''<remarks/>
        Public Property stateId() As Integer
            Get
                Return Me.stateIdField
            End Get
            Set
                Me.stateIdField = value
                Me.RaisePropertyChanged("stateId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property stateIdSpecified() As Boolean
            Get
                Return Me.stateIdFieldSpecified
            End Get
            Set
                Me.stateIdFieldSpecified = value
                Me.RaisePropertyChanged("stateIdSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property issuanceCompany() As Integer
            Get
                Return Me.issuanceCompanyField
            End Get
            Set
                Me.issuanceCompanyField = value
                ' Kept separate from issuanceCompanySpecified; changing one raises notification
                ' only for that property's own name.
                Me.RaisePropertyChanged("issuanceCompany")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property issuanceCompanySpecified() As Boolean
            Get
                Return Me.issuanceCompanyFieldSpecified
            End Get
            Set
                Me.issuanceCompanyFieldSpecified = value
                Me.RaisePropertyChanged("issuanceCompanySpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property policyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set
                Me.policyNumberField = value
                Me.RaisePropertyChanged("policyNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property plate() As String
            Get
                Return Me.plateField
            End Get
            Set
                Me.plateField = value
                Me.RaisePropertyChanged("plate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property postalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("postalCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property fromIssueDate() As Date
            Get
                Return Me.fromIssueDateField
            End Get
            Set
                ' Stored with any time part intact in memory, but only the date reaches the XML
                ' because of the date DataType above.
                Me.fromIssueDateField = value
                Me.RaisePropertyChanged("fromIssueDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property fromIssueDateSpecified() As Boolean
            Get
                Return Me.fromIssueDateFieldSpecified
            End Get
            Set
                Me.fromIssueDateFieldSpecified = value
                Me.RaisePropertyChanged("fromIssueDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property toIssueDate() As Date
            Get
                Return Me.toIssueDateField
            End Get
            Set
                Me.toIssueDateField = value
                Me.RaisePropertyChanged("toIssueDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property toIssueDateSpecified() As Boolean
            Get
                Return Me.toIssueDateFieldSpecified
            End Get
            Set
                Me.toIssueDateFieldSpecified = value
                Me.RaisePropertyChanged("toIssueDateSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by every setter in this class after the backing field changes. It fires even when
        ''' the new value equals the old one, because no setter compares values.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Single raise point shared by all setters. RaiseEvent does nothing when no handler is
        ''' attached, so setters work the same with or without listeners.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public Class searchQuotationsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Result code, written first (Order 0) and followed by either an error element or a
        ''' quotations element.
        ''' </summary>
        Private codeField As String
        
        ''' <summary>
        ''' Holds one of two possible elements, mapped by runtime type through the attributes on
        ''' Item.
        ''' </summary>
        Private itemField As Object
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute("quotations", GetType(QuotationSearchResultsList), Order:=1)>  _
        Public Property Item() As Object
            Get
                ' After deserialization this is a String when the reply contained an error
                ' element, or a QuotationSearchResultsList when it contained quotations. It is
                ' Nothing when neither was present, so callers test the type (for example TypeOf
                ' Item Is String) before casting.
                Return Me.itemField
            End Get
            Set
                ' When serializing, the element name is chosen from the value's type: a String
                ' becomes error and a QuotationSearchResultsList becomes quotations. Any other
                ' type matches neither mapping and makes serialization fail.
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        ''' <summary>
        ''' Lets listeners observe changes to code and Item on a received response.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public Class QuotationSearchResultsList
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Flattened list: because XmlElement is used rather than XmlArray, each QuotationSummary
        ''' appears as a repeated quotation element directly under the parent, with no wrapper.
        ''' Example: three results produce three sibling quotation elements.
        ''' </summary>
        Private quotationField() As QuotationSummary
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("quotation", Order:=0)>  _
        Public Property quotation() As QuotationSummary()
            Get
                Return Me.quotationField
            End Get
            Set
                ' The array reference is stored as given. Changing its entries later raises no
                ' PropertyChanged; only replacing the whole array does.
                Me.quotationField = value
                Me.RaisePropertyChanged("quotation")
            End Set
        End Property
        
        ''' <summary>
        ''' Fires only when the whole quotation array is replaced.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public Class QuotationSummary
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every serialized member of this class carries an explicit Order from 0 to 15, so the
        ''' serializer expects elements in exactly that sequence. XmlSerializer rejects a class
        ''' where only some members set Order, so any new member needs one too. quotationId has no
        ''' Specified flag and is always written, as 0 if never set.
        ''' </summary>
        Private quotationIdField As Integer
        
        Private quotationURLField As String
        
        ''' <summary>
        ''' Has no Specified flag and no date DataType, so it is always written as a full date-time
        ''' value; when unset it holds Date.MinValue.
        ''' </summary>
        Private creationDateField As Date
        
        Private effectDateField As Date
        
        ''' <summary>
        ''' Companion to effectDate: it is set True when the reply contains an effectDate element,
        ''' so False means the date was absent and effectDate should not be trusted as a real value.
        ''' </summary>
        Private effectDateFieldSpecified As Boolean
        
        Private productField As String
        
        Private stateField As String
        
        Private issuedCompanyNameField As String
        
        Private organizationField As String
        
        Private userField As String
        
        Private realQuotationUserField As String
        
        Private realIssuanceUserField As String
        
        Private feeUserField As String
        
        ''' <summary>
        ''' Nested object; when Nothing, the holder element is left out rather than written empty.
        ''' </summary>
        Private holderField As PersonSummary
        
        Private riskSummaryField As String
        
        Private riskField As RiskSummary
        
        ''' <summary>
        ''' Unlike the flattened quotations list, this array is wrapped: an issuances element
        ''' containing one issuance child per entry. IsNullable False means Nothing entries are
        ''' skipped instead of being written as nil elements.
        ''' </summary>
        Private issuancesField() As IssuanceSummary
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property quotationId() As Integer
            Get
                Return Me.quotationIdField
            End Get
            Set
                Me.quotationIdField = value
                Me.RaisePropertyChanged("quotationId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property quotationURL() As String
            Get
                Return Me.quotationURLField
            End Get
            Set
                Me.quotationURLField = value
                Me.RaisePropertyChanged("quotationURL")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property creationDate() As Date
            Get
                Return Me.creationDateField
            End Get
            Set
                Me.creationDateField = value
                Me.RaisePropertyChanged("creationDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)>  _
        Public Property effectDate() As Date
            Get
                ' Written with the date DataType, so a time of day set here is dropped on output
                ' and comes back as midnight when read.
                Return Me.effectDateField
            End Get
            Set
                Me.effectDateField = value
                Me.RaisePropertyChanged("effectDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property effectDateSpecified() As Boolean
            Get
                Return Me.effectDateFieldSpecified
            End Get
            Set
                Me.effectDateFieldSpecified = value
                Me.RaisePropertyChanged("effectDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property product() As String
            Get
                Return Me.productField
            End Get
            Set
                Me.productField = value
                Me.RaisePropertyChanged("product")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property state() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("state")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property issuedCompanyName() As String
            Get
                Return Me.issuedCompanyNameField
            End Get
            Set
                Me.issuedCompanyNameField = value
                Me.RaisePropertyChanged("issuedCompanyName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property organization() As String
            Get
                Return Me.organizationField
            End Get
            Set
                Me.organizationField = value
                Me.RaisePropertyChanged("organization")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property user() As String
            Get
                Return Me.userField
            End Get
            Set
                Me.userField = value
                Me.RaisePropertyChanged("user")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property realQuotationUser() As String
            Get
                Return Me.realQuotationUserField
            End Get
            Set
                Me.realQuotationUserField = value
                Me.RaisePropertyChanged("realQuotationUser")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property realIssuanceUser() As String
            Get
                Return Me.realIssuanceUserField
            End Get
            Set
                Me.realIssuanceUserField = value
                Me.RaisePropertyChanged("realIssuanceUser")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property feeUser() As String
            Get
                Return Me.feeUserField
            End Get
            Set
                Me.feeUserField = value
                Me.RaisePropertyChanged("feeUser")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property holder() As PersonSummary
            Get
                ' May be Nothing after deserialization if the reply omitted the holder element, so
                ' callers check it before reading its members.
                Return Me.holderField
            End Get
            Set
                Me.holderField = value
                Me.RaisePropertyChanged("holder")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property riskSummary() As String
            Get
                Return Me.riskSummaryField
            End Get
            Set
                Me.riskSummaryField = value
                Me.RaisePropertyChanged("riskSummary")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property risk() As RiskSummary
            Get
                Return Me.riskField
            End Get
            Set
                Me.riskField = value
                Me.RaisePropertyChanged("risk")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=15),  _
         System.Xml.Serialization.XmlArrayItemAttribute("issuance", IsNullable:=false)>  _
        Public Property issuances() As IssuanceSummary()
            Get
                Return Me.issuancesField
            End Get
            Set
                ' Replacing the array raises notification, but editing entries of the current
                ' array does not.
                Me.issuancesField = value
                Me.RaisePropertyChanged("issuances")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by each of this class's setters, including those for nested objects and arrays,
        ''' after the field is replaced.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared raise point for all setters in QuotationSummary; the name passed in must equal
        ''' the property name for binding to pick it up.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
