' Maps the request and reply bodies exchanged with the remote service to classes that the
' XmlSerializer reads and writes, with one class for each operation's element, placed in its
' schema namespace by XmlTypeAttribute. A request is built by setting properties and handed to the
' serializer, which writes the inherited members first and then the ones declared here, in their
' Order. A reply goes the other way: the serializer fills code, error or a typed Item choice, and
' the reader tells an error string from the expected payload by testing Item's runtime type. Every
' setter stores its value and then raises PropertyChanged, so bound views follow each change.
Namespace RSAvant2

    ' Request and reply bodies of the AvantIntegration2_72 operations. A request that names a request
    ' structure extends it; the others carry the authentication of ApiRequest and the key that the
    ' operation name gives. A reply carries either an error or the list it names.

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class carQuoteRequest
        Inherits PrepareCarQuoteRequestType
    End Class

    ''' <summary>
    ''' Has exactly the members of PrepareCarQuoteRequestType, the same as carQuoteRequest above, so
    ''' the two are told apart only by their type and the element it maps to; filling one does not
    ''' fill the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class prepareCarQuoteRequest
        Inherits PrepareCarQuoteRequestType
    End Class

    ''' <summary>
    ''' All content comes from Issuance, and the empty body only gives the operation a type of its
    ''' own; new issuance fields belong in Issuance so that every body built on it picks them up.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class issueRequest
        Inherits Issuance
    End Class

    ''' <summary>
    ''' Builds on Preissuance, not on Issuance, so a preissue body and an issue body are separate
    ''' object graphs and values set on one must be copied into the other by hand.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class preissueRequest
        Inherits Preissuance
    End Class

    ''' <summary>
    ''' Sits in the 2016 web-service namespace, while the two car quote requests above use the car
    ''' namespace, so the serializer qualifies its inherited elements differently from theirs even
    ''' where member names match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class quoteRequest
        Inherits Quotation
    End Class

    ''' <summary>
    ''' Takes every member from PrepareQuoteStructure, whose name differs from the Request-type
    ''' bases above, so the structure and the request element it is sent as keep separate names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class prepareQuoteRequest
        Inherits PrepareQuoteStructure
    End Class

    ''' <summary>
    ''' Its reply, projectReportResponse below, maps only an error string beyond what ApiResponse
    ''' carries, so a successful report leaves nothing in the members declared in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class projectReportRequest
        Inherits ProjectReport
    End Class

    ''' <summary>
    ''' Inherits PersonDescriptorsApiRequest, a request base of its own, rather than ApiRequest
    ''' directly, so whatever key that base adds is written after the authentication members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getPersonDescriptorsRequest
        Inherits PersonDescriptorsApiRequest
    End Class

    ''' <summary>
    ''' Shares ProductCompanyApiRequest with the next class, so both operations are keyed by the
    ''' same inherited members and the same filled-in object could be copied across to the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getInstallmentsRequest
        Inherits ProductCompanyApiRequest
    End Class

    ''' <summary>
    ''' Has the same content as getInstallmentsRequest; only the type, and so the operation element,
    ''' tells the two apart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getProductCompanyTuningsValuesRequest
        Inherits ProductCompanyApiRequest
    End Class

    ''' <summary>
    ''' Carries nothing beyond ApiRequest, so the serialized body holds only the inherited members;
    ''' the reply is getAvantListsResponse, whose Items may hold several lists.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getAvantListsRequest
        Inherits ApiRequest
    End Class

    ''' <summary>
    ''' Also adds nothing to ApiRequest; its reply, getAvantListsParamsResponse, maps only an error
    ''' member here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getAvantListsParamsRequest
        Inherits ApiRequest
    End Class

    ''' <summary>
    ''' Sits in the car namespace like its reply getEngineTypesResponse; both must keep the same
    ''' namespace as the exchanged XML for the serializer to match their elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class getEngineTypesRequest
        Inherits ApiRequest
    End Class

    ''' <summary>
    ''' An ApiRequest with no members of its own; the reply getJobsResponse exposes only an error
    ''' string in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getJobsRequest
        Inherits ApiRequest
    End Class

    ''' <summary>
    ''' Uses the 2011 web-service namespace, like getQuotationResultsRequest and both their replies,
    ''' unlike the 2016 requests around it; the body declares no member that picks a document.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
    Public Class getPolicyDocumentRequest
        Inherits ApiRequest
    End Class

    ''' <summary>
    ''' Adds nothing to ApiRequest; getPriceCompanyDataResponse is the matching reply and maps only
    ''' error here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getPriceCompanyDataRequest
        Inherits ApiRequest
    End Class

    ''' <summary>
    ''' Adds nothing to ApiRequest; the reply returns either an error string or a ProductCompanyList
    ''' through getProductAndCompanyListResponse.Item.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getProductAndCompanyListRequest
        Inherits ApiRequest
    End Class

    ''' <summary>
    ''' Adds nothing to ApiRequest; getProductListResponse, the reply, maps only error here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getProductListRequest
        Inherits ApiRequest
    End Class

    ''' <summary>
    ''' Adds nothing to ApiRequest; the reply getQuotationResultsResponse carries either an error or
    ''' a QuotationResults object in Item.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
    Public Class getQuotationResultsRequest
        Inherits ApiRequest
    End Class

    ''' <summary>
    ''' Adds a category and a brand, both as integers, after the inherited ApiRequest members; the
    ''' reply getModelsResponse holds either an error or a VehicleModelsList.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class getModelsRequest
        Inherits ApiRequest

        ''' <summary>
        ''' Integer backing fields start at 0, and since a value type with no matching Specified
        ''' member is always written, an unset category or brand still goes out as 0.
        ''' </summary>
        Private categoryField As Integer
        Private brandField As Integer

        ''' <summary>
        ''' Once any member of a class sets Order, the XmlSerializer requires Order on all of that
        ''' class's serialized members and throws when the type is first used if one lacks it, so a
        ''' new property here needs Order too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property category() As Integer
            Get
                Return Me.categoryField
            End Get
            Set
                ' The field is stored before the event is raised, so a handler that reads category
                ' inside PropertyChanged already sees the new value.
                Me.categoryField = value
                ' RaisePropertyChanged is not declared in this class, so it comes from ApiRequest
                ' or one of its bases; the property name is passed as a literal and must be
                ' changed along with any rename.
                Me.RaisePropertyChanged("category")
            End Set
        End Property

        ''' <summary>
        ''' With Order 0 and 1, category=1 and brand=5 serialize as a category element holding 1
        ''' followed by a brand element holding 5; leaving brand unset sends a brand element holding
        ''' 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property brand() As Integer
            Get
                Return Me.brandField
            End Get
            Set
                Me.brandField = value
                ' The setter does not compare the old and new values, so assigning the same brand
                ' twice raises PropertyChanged twice.
                Me.RaisePropertyChanged("brand")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Looks accessories up by the numeric version id; its reply,
    ''' getVehicleAccessoriesByVersionIdResponse, shares VehicleAccessoriesResponse with the reply
    ''' keyed by the Base7 code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class getVehicleAccessoriesByVersionIdRequest
        Inherits ApiRequest

        ''' <summary>
        ''' Defaults to 0, which is written as a versionId element holding 0 when the caller never
        ''' sets it.
        ''' </summary>
        Private versionIdField As Integer

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property versionId() As Integer
            Get
                Return Me.versionIdField
            End Get
            Set
                Me.versionIdField = value
                ' As elsewhere here, the event is raised after every assignment, including one
                ' that sets the same value again.
                Me.RaisePropertyChanged("versionId")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Sends one integer id after the ApiRequest members; the reply getIssuanceResultResponse
    ''' returns either an IssuanceError object or an IssuanceResult, not a plain string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getIssuanceResultRequest
        Inherits ApiRequest

        ''' <summary>
        ''' An issuanceId left unset is still sent, as 0, because the field is a value type.
        ''' </summary>
        Private issuanceIdField As Integer

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property issuanceId() As Integer
            Get
                Return Me.issuanceIdField
            End Get
            Set
                Me.issuanceIdField = value
                Me.RaisePropertyChanged("issuanceId")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds the postal code as text, unlike the integer keys above, so a code with a leading zero
    ''' keeps that digit when serialized.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getTownsFromPostalCodeRequest
        Inherits ApiRequest

        ''' <summary>
        ''' A reference field that starts as Nothing; left unset, it produces no postalCode element,
        ''' since this member is not marked nullable.
        ''' </summary>
        Private postalCodeField As String

        ''' <summary>
        ''' Only one element is declared here, yet Order is still given to keep the class consistent
        ''' with the ordered members it inherits.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property postalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("postalCode")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Derives from no ApiRequest or ApiResponse base, so it declares the change event itself, and
    ''' it sits in a namespace that no other class in this file uses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/XMLSchema")>
    Public Class echoDummyResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        Private responseField As String

        ''' <summary>
        ''' With IsNullable set, a Nothing response is written as an empty element flagged xsi:nil
        ''' rather than being left out, and such an element reads back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property response() As String
            Get
                Return Me.responseField
            End Get
            Set
                Me.responseField = value
                Me.RaisePropertyChanged("response")
            End Set
        End Property

        ''' <summary>
        ''' Declared here because this reply has no base class that supplies PropertyChanged; the
        ''' classes below that inherit ApiResponse rely on the base instead.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so serializing or filling this
            ' object without any subscriber raises no error.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Inherits no response base, so the code string and the change event are declared in this
    ''' class rather than taken from ApiResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class getEngineTypesResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The payload is held as Object because the element that arrives, engineTypes or error,
        ''' decides the runtime type the serializer stores there.
        ''' </summary>
        Private codeField As String
        Private itemField As Object

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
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
        ''' Both choice attributes share Order 1 because they form one position after code; an
        ''' engineTypes element arrives as an EngineTypesList and an error element as a String, so
        ''' test TypeOf Item Is String before casting.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("engineTypes", GetType(EngineTypesList), Order:=1),
         System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1)>
        Public Property Item() As Object
            Get
                ' Returns whatever the serializer stored, or Nothing when the reply held neither
                ' choice element.
                Return Me.itemField
            End Get
            Set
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
    ''' Same shape as getEngineTypesResponse, with code followed by a single choice, but the
    ''' successful choice here is a models element of type VehicleModelsList.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class getModelsResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codeField As String
        Private itemField As Object

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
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
        ''' The order in which the two attributes are listed does not matter; the element name maps
        ''' to the type, so an error element yields a String and a models element a
        ''' VehicleModelsList.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1),
         System.Xml.Serialization.XmlElementAttribute("models", GetType(VehicleModelsList), Order:=1)>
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Same code-then-choice shape as the two car replies above, but in the 2011 web-service
    ''' namespace, matching getQuotationResultsRequest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
    Public Class getQuotationResultsResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codeField As String
        Private itemField As Object

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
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
        ''' A results element becomes a QuotationResults object and an error element a String;
        ''' assigning any other type to Item makes serialization fail, since only these two are
        ''' mapped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1),
         System.Xml.Serialization.XmlElementAttribute("results", GetType(QuotationResults), Order:=1)>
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Maps only code and error, and declares both together with the change event itself, as it has
    ''' no response base.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
    Public Class getPolicyDocumentResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codeField As String
        Private errorField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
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
        ''' The brackets escape the Visual Basic keyword Error, so the property keeps the element
        ''' name error that the serializer reads and writes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
                Me.RaisePropertyChanged("error")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Empty body: its content comes from VehicleAccessoriesResponse, shared with the version id
    ''' reply below, so code that reads one also reads the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class getVehicleAccessoriesByVersionBase7CodeResponse
        Inherits VehicleAccessoriesResponse
    End Class

    ''' <summary>
    ''' Reply to getVehicleAccessoriesByVersionIdRequest; a member added to
    ''' VehicleAccessoriesResponse appears in both accessory replies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class getVehicleAccessoriesByVersionIdResponse
        Inherits VehicleAccessoriesResponse
    End Class

    ''' <summary>
    ''' Its declared element comes after the inherited ApiResponse members, and unlike most choices
    ''' here its error is a structured IssuanceError rather than a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getIssuanceResultResponse
        Inherits ApiResponse

        Private itemField As Object

        ''' <summary>
        ''' A result element fills Item with an IssuanceResult and an error element with an
        ''' IssuanceError; both share Order 0 because they hold one position.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(IssuanceError), Order:=0),
         System.Xml.Serialization.XmlElementAttribute("result", GetType(IssuanceResult), Order:=0)>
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

    ''' <summary>
    ''' Keeps code and the change event in ApiResponse and adds only the error-or-products choice,
    ''' unlike the older replies above that declare their own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getProductAndCompanyListResponse
        Inherits ApiResponse

        Private itemField As Object

        ''' <summary>
        ''' A products element becomes a ProductCompanyList and an error element a String, so the
        ''' reader checks the runtime type before casting.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=0),
         System.Xml.Serialization.XmlElementAttribute("products", GetType(ProductCompanyList), Order:=0)>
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

    ''' <summary>
    ''' Reply to getProductCompanyTuningsValuesRequest; its one declared member is the choice
    ''' between an error string and a TuningList.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getProductCompanyTuningsValuesResponse
        Inherits ApiResponse

        Private itemField As Object

        ''' <summary>
        ''' A tunings element yields a TuningList in Item and an error element a String.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=0),
         System.Xml.Serialization.XmlElementAttribute("tunings", GetType(TuningList), Order:=0)>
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

    ''' <summary>
    ''' Unlike the other choice replies, this one takes several elements, so the payload is an array
    ''' rather than a single Item.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getAvantListsResponse
        Inherits ApiResponse

        ''' <summary>
        ''' Each array entry holds one element of the reply in document order, with error and list
        ''' elements possibly mixed in the same array.
        ''' </summary>
        Private itemsField As Object()

        ''' <summary>
        ''' For example, a reply with two list elements fills Items with two AvantListsValues, while
        ''' a reply with one error element fills it with one String, so each entry's type must be
        ''' tested separately.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=0),
         System.Xml.Serialization.XmlElementAttribute("list", GetType(AvantListsValues), Order:=0)>
        Public Property Items() As Object()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
                Me.RaisePropertyChanged("Items")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Beyond ApiResponse, maps only an error string, so any other child element of this reply has
    ''' no member declared here to land in.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getAvantListsParamsResponse
        Inherits ApiResponse

        Private errorField As String

        ''' <summary>
        ''' The lone element still carries Order 0 to stay consistent with any ordered members of
        ''' ApiResponse, whose members are written first.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
                Me.RaisePropertyChanged("error")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply to getJobsRequest; apart from what ApiResponse carries, only the error text is mapped.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getJobsResponse
        Inherits ApiResponse

        Private errorField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
                Me.RaisePropertyChanged("error")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply to getPersonDescriptorsRequest; only error is declared on top of the ApiResponse
    ''' members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getPersonDescriptorsResponse
        Inherits ApiResponse

        Private errorField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
                Me.RaisePropertyChanged("error")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply to getPriceCompanyDataRequest, mapping nothing beyond ApiResponse except error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getPriceCompanyDataResponse
        Inherits ApiResponse

        Private errorField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
                Me.RaisePropertyChanged("error")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply to getProductListRequest; only the error element is declared here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getProductListResponse
        Inherits ApiResponse

        Private errorField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
                Me.RaisePropertyChanged("error")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply to getTownsFromPostalCodeRequest; in this file only an error string is read back from
    ''' it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class getTownsFromPostalCodeResponse
        Inherits ApiResponse

        Private errorField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
                Me.RaisePropertyChanged("error")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply to projectReportRequest; error is the only member declared on top of ApiResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class projectReportResponse
        Inherits ApiResponse

        Private errorField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
                Me.RaisePropertyChanged("error")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The only class here in the 2018 signing namespace; no request body in this file pairs with
    ''' it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>
    Public Class getSignedContractResponse
        Inherits ApiResponse

        Private errorField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
                ' Like every setter in this file, it stores the field and then raises
                ' PropertyChanged through the RaisePropertyChanged inherited from ApiResponse or
                ' one of its bases.
                Me.RaisePropertyChanged("error")
            End Set
        End Property
    End Class

End Namespace
