' Defines the XML data classes that requests to and responses from a remote web service are
' serialized to and from: contract creation, issuance, car quotes, vehicle brand lists and product
' lists. A caller fills a request object, and XmlSerializer writes it as XML in the namespace and
' element order set by the attributes. Responses are read back the same way. Every setter stores
' its value and then raises PropertyChanged, through a private copy of RaisePropertyChanged or one
' inherited from ApiRequest, ApiResponse or ProductCommercialInfo. Each response keeps a single
' Item whose runtime type tells an error apart from a result, so callers test that type before
' casting.
Namespace RSAvant2
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", AnonymousType:=true)>  _
    Partial Public Class issueResponse
        Inherits ApiResponse
        
        ''' <summary>
        ''' Holds exactly one child element, either an IssuanceError or an IssuanceResult, and is
        ''' Nothing when neither was present in the XML.
        ''' </summary>
        Private itemField As Object
        
        ''' <summary>
        ''' Works as an XML choice. On reading, the element name picks the type: "error" gives
        ''' IssuanceError and "result" gives IssuanceResult. On writing, the runtime type picks the
        ''' name. Assigning any other type makes XmlSerializer throw when it serializes. Both
        ''' mappings share Order 0 because they fill the same single slot.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(IssuanceError), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("result", GetType(IssuanceResult), Order:=0)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                ' Calls the base class's notifier. It fires on every assignment, even when the new
                ' value equals the old one, because there is no equality check.
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema", AnonymousType:=true)>  _
    Partial Public Class createContractRequest
        Inherits ApiRequest
        
        ''' <summary>
        ''' Identifies the user on whose behalf the contract is created. With Order 0 it is written
        ''' before the contract element.
        ''' </summary>
        Private aliasField As UserIdentification
        
        Private contractField As Contract
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property [alias]() As UserIdentification
            Get
                Return Me.aliasField
            End Get
            Set
                Me.aliasField = value
                Me.RaisePropertyChanged("alias")
            End Set
        End Property
        
        ''' <summary>
        ''' Once any member of a class uses Order, XmlSerializer requires every serialized member of
        ''' that class to use it too, so a new property needs the next number (2 here).
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property contract() As Contract
            Get
                Return Me.contractField
            End Get
            Set
                Me.contractField = value
                Me.RaisePropertyChanged("contract")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>  _
    Partial Public Class Contract
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A mixed list of contract details. Each entry's runtime type decides which element it
        ''' becomes, so the array can hold several details in any order.
        ''' </summary>
        Private itemsField() As Object
        
        Private contractSignatureTypeIdField As Integer
        
        Private contractPartiesField() As ContractParty
        
        Private contractNotificationsCallbackField As Callback
        
        ''' <summary>
        ''' Each type maps to one element name. For example, Items = {"Lease", someBytes, 7} writes
        ''' contractDescription, then contractDocument as base64 text, then contractTypeId, in array
        ''' order. Two String entries would both become contractDescription, and a type not listed
        ''' here makes serialization throw.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("contractDescription", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("contractDocument", GetType(Byte()), DataType:="base64Binary", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("contractFileType", GetType(ContractFileType), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("contractTypeId", GetType(Integer), Order:=0)>  _
        Public Property Items() As Object()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
                Me.RaisePropertyChanged("Items")
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer with no "specified" companion, so it is always written and sends 0 when never
        ''' set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property contractSignatureTypeId() As Integer
            Get
                Return Me.contractSignatureTypeIdField
            End Get
            Set
                Me.contractSignatureTypeIdField = value
                Me.RaisePropertyChanged("contractSignatureTypeId")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as a contractParties wrapper element holding one contractParty child per array
        ''' entry. Because IsNullable is false, no nil element is emitted for a Nothing entry. A
        ''' Nothing array omits the wrapper entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute("contractParty", IsNullable:=false)>  _
        Public Property contractParties() As ContractParty()
            Get
                Return Me.contractPartiesField
            End Get
            Set
                Me.contractPartiesField = value
                Me.RaisePropertyChanged("contractParties")
            End Set
        End Property
        
        ''' <summary>
        ''' The endpoint and credentials the service can use to send notifications about this
        ''' contract. It is written last, after the parties.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property contractNotificationsCallback() As Callback
            Get
                Return Me.contractNotificationsCallbackField
            End Get
            Set
                Me.contractNotificationsCallbackField = value
                Me.RaisePropertyChanged("contractNotificationsCallback")
            End Set
        End Property
        
        ''' <summary>
        ''' Hidden from property grids. Serialization ignores it because events are not fields or
        ''' properties.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called by every setter after the field is assigned, so handlers already see the new
        ''' value when they read the property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the hidden delegate field behind the event. Copying it into
            ' a local means a handler removed between the Nothing test and the call cannot cause a
            ' null invocation.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>  _
    Partial Public Class Callback
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' url, username and password are all written as plain element text in the order url,
        ''' username, password.
        ''' </summary>
        Private urlField As String
        
        Private usernameField As String
        
        Private passwordField As String
        
        ''' <summary>
        ''' The anyURI data type only sets the schema type; the String is written as given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="anyURI", Order:=0)>  _
        Public Property url() As String
            Get
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
                Me.RaisePropertyChanged("url")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
                Me.RaisePropertyChanged("username")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
                Me.RaisePropertyChanged("password")
            End Set
        End Property
        
        ''' <summary>
        ''' Same pattern as in Contract, so Callback can notify bindings on its own.
        ''' </summary>
        <System.ComponentModel.Browsable(false)>  _
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Reads the delegate once into a local before testing and invoking it, as Contract does.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>  _
    Partial Public Class createContractResponse
        Inherits ApiResponse
        
        ''' <summary>
        ''' Either an error or a result. Unlike issueResponse, the error here is a bare String, so a
        ''' caller checks TypeOf Item Is String before reading it as an error message.
        ''' </summary>
        Private itemField As Object
        
        ''' <summary>
        ''' "error" maps to String and "result" maps to CreateContractResult, both at Order 0. Any
        ''' other runtime type fails when serializing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("result", GetType(CreateContractResult), Order:=0)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>  _
    Partial Public Class CreateContractResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Value-type fields default to 0 or Date.MinValue when the matching element is absent from
        ''' the response, so a 0 here may simply mean no element was present.
        ''' </summary>
        Private contractIdField As Integer
        
        Private contractCreationDateField As Date
        
        Private contractSignUrlField As String
        
        Private creditsSpentField As Integer
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
        ''' The date data type writes and reads only the calendar date. A value such as 5 March
        ''' 14:30 is sent as the date alone and comes back at midnight, so the time part is lost.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)>  _
        Public Property contractCreationDate() As Date
            Get
                Return Me.contractCreationDateField
            End Get
            Set
                Me.contractCreationDateField = value
                Me.RaisePropertyChanged("contractCreationDate")
            End Set
        End Property
        
        ''' <summary>
        ''' The address returned for signing the created contract.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property contractSignUrl() As String
            Get
                Return Me.contractSignUrlField
            End Get
            Set
                Me.contractSignUrlField = value
                Me.RaisePropertyChanged("contractSignUrl")
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer read from the response that stays 0 when the element is absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property creditsSpent() As Integer
            Get
                Return Me.creditsSpentField
            End Get
            Set
                Me.creditsSpentField = value
                Me.RaisePropertyChanged("creditsSpent")
            End Set
        End Property
        
        <System.ComponentModel.Browsable(false)>  _
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same snapshot-then-invoke notifier as the other classes, so a handler list emptied
        ''' concurrently is never called.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
    Partial Public Class carQuoteResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This response derives from Object rather than ApiResponse, so its code element is
        ''' declared here at Order 0 and comes before the error or results choice.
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
        ''' "error" gives a String and "results" gives QuotationResults, so callers tell failure
        ''' from success by the runtime type of Item.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute("results", GetType(QuotationResults), Order:=1)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        <System.ComponentModel.Browsable(false)>  _
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Copies the delegate to a local before invoking it so that a concurrent unsubscribe
        ''' cannot leave a null call.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
    Partial Public Class getBrandsRequest
        Inherits ApiRequest
        
        ''' <summary>
        ''' An Integer that is always serialized, so an unset category is sent as 0.
        ''' </summary>
        Private categoryField As Integer
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property category() As Integer
            Get
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
                ' Uses the notifier inherited from ApiRequest.
                Me.RaisePropertyChanged("category")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
    Partial Public Class getBrandsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Declared here because this class derives from Object and has no shared response base.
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
        ''' "brands" gives VehicleBrandsList and "error" gives String, both at Order 1 so they
        ''' follow code.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("brands", GetType(VehicleBrandsList), Order:=1),  _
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
        
        <System.ComponentModel.Browsable(false)>  _
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Takes a local copy of the delegate before the Nothing test, the same pattern used
        ''' throughout these classes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Partial Public Class getProductsRequest
        Inherits ProductCommercialInfo
        
        ''' <summary>
        ''' Inherits ProductCommercialInfo, so XmlSerializer writes the base class's elements first
        ''' and this alias element after them.
        ''' </summary>
        Private aliasField As UserIdentification
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property [alias]() As UserIdentification
            Get
                Return Me.aliasField
            End Get
            Set
                Me.aliasField = value
                ' Raises through the notifier provided by ProductCommercialInfo.
                Me.RaisePropertyChanged("alias")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Partial Public Class getProductsResponse
        Inherits ApiResponse
        
        ''' <summary>
        ''' Holds either an error String or a ProductCompanyList. It is Nothing if the response
        ''' carried neither.
        ''' </summary>
        Private itemField As Object
        
        ''' <summary>
        ''' The element name decides the type on reading, and the runtime type decides the name on
        ''' writing. Order 0 places the choice first among this class's own elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("products", GetType(ProductCompanyList), Order:=0)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
    End Class
    
End Namespace
