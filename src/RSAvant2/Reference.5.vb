' Defines the XML message shapes for several operations: a request carrying brand, model, version
' and description text filters plus paired numeric, date and price bounds; a plate request and a
' date response; an accessories request keyed by a code with an optional date; two responses whose
' payload is either an error string or a typed list; and an echo request. XmlSerializer maps each
' object to or from an element in the namespace on its class, writing child elements in the
' sequence set by their Order values. Each optional value-type element is paired with a Boolean
' XxxSpecified switch that the serializer reads before writing and sets after reading, so callers
' must set both halves. Every property setter stores the value and then calls RaisePropertyChanged
' with that property's own name.
Imports System.Xml.Serialization

Namespace RSAvant2

    ''' <summary>
    ''' AnonymousType makes XmlSerializer treat this class as the unnamed content of an element
    ''' rather than a named schema type, and the Namespace places its child elements in the car
    ''' schema namespace; elements read in any other namespace are not matched to these properties.
    ''' DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
    Public Class getMatchingVersionsRequest
        Inherits ApiRequest
        
        ''' <summary>
        ''' The text filters have no Specified switch: a Nothing value is left out of the XML, while
        ''' an empty string is written as an empty element, so the two are sent differently.
        ''' </summary>
        Private brandField As String
        
        Private modelField As String
        
        Private modelSearchModeField As String
        
        Private versionField As String
        
        Private versionSearchModeField As String
        
        Private descriptionField As String
        
        Private descriptionSearchModeField As String
        
        ''' <summary>
        ''' Integer defaults to 0, so on its own a fresh request cannot tell an unset engine type
        ''' from a real zero; the paired flag below carries that difference.
        ''' </summary>
        Private engineTypeField As Integer
        
        ''' <summary>
        ''' Starts False, so a new request sends no engineType element until a caller sets
        ''' engineTypeSpecified.
        ''' </summary>
        Private engineTypeFieldSpecified As Boolean
        
        Private displacementMinField As Integer
        
        Private displacementMinFieldSpecified As Boolean
        
        Private displacementMaxField As Integer
        
        Private displacementMaxFieldSpecified As Boolean
        
        Private powerMinField As Integer
        
        Private powerMinFieldSpecified As Boolean
        
        Private powerMaxField As Integer
        
        Private powerMaxFieldSpecified As Boolean
        
        Private doorsNumberMinField As Integer
        
        Private doorsNumberMinFieldSpecified As Boolean
        
        Private doorsNumberMaxField As Integer
        
        Private doorsNumberMaxFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Date field defaults to Date.MinValue; while the paired flag stays False that default
        ''' is never written.
        ''' </summary>
        Private releaseMarketDateMinField As Date
        
        Private releaseMarketDateMinFieldSpecified As Boolean
        
        Private releaseMarketDateMaxField As Date
        
        Private releaseMarketDateMaxFieldSpecified As Boolean
        
        ''' <summary>
        ''' The price bounds are Double and, like the other bounds, each has its own flag, so any
        ''' one bound can be sent without the others.
        ''' </summary>
        Private exWorksPriceMinField As Double
        
        Private exWorksPriceMinFieldSpecified As Boolean
        
        Private exWorksPriceMaxField As Double
        
        Private exWorksPriceMaxFieldSpecified As Boolean
        
        Private pricingMinField As Double
        
        Private pricingMinFieldSpecified As Boolean
        
        Private pricingMaxField As Double
        
        Private pricingMaxFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order values 0 through 19 fix the element sequence. Once one member of a class carries
        ''' an Order, XmlSerializer requires it on every serialized member, so a property added here
        ''' needs its own Order value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property brand() As String
            Get
                Return Me.brandField
            End Get
            Set
                ' The field is stored before the change call, so any handler that reads brand back
                ' sees the new value; RaisePropertyChanged here comes from ApiRequest.
                Me.brandField = value
                Me.RaisePropertyChanged("brand")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
                Me.RaisePropertyChanged("model")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property modelSearchMode() As String
            Get
                Return Me.modelSearchModeField
            End Get
            Set
                Me.modelSearchModeField = value
                Me.RaisePropertyChanged("modelSearchMode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
                Me.RaisePropertyChanged("version")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property versionSearchMode() As String
            Get
                Return Me.versionSearchModeField
            End Get
            Set
                Me.versionSearchModeField = value
                Me.RaisePropertyChanged("versionSearchMode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("description")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property descriptionSearchMode() As String
            Get
                Return Me.descriptionSearchModeField
            End Get
            Set
                Me.descriptionSearchModeField = value
                Me.RaisePropertyChanged("descriptionSearchMode")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only while engineTypeSpecified is True; assigning this property does not flip
        ''' that flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property engineType() As Integer
            Get
                Return Me.engineTypeField
            End Get
            Set
                Me.engineTypeField = value
                Me.RaisePropertyChanged("engineType")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer recognizes the
        ''' XxxSpecified name pattern, checks this flag before writing engineType, and sets it to
        ''' True when an engineType element is read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property engineTypeSpecified() As Boolean
            Get
                Return Me.engineTypeFieldSpecified
            End Get
            Set
                Me.engineTypeFieldSpecified = value
                Me.RaisePropertyChanged("engineTypeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' For example, displacementMin = 1600 with displacementMinSpecified left False produces no
        ''' displacementMin element at all, while setting both writes the element with 1600.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property displacementMin() As Integer
            Get
                Return Me.displacementMinField
            End Get
            Set
                Me.displacementMinField = value
                Me.RaisePropertyChanged("displacementMin")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property displacementMinSpecified() As Boolean
            Get
                Return Me.displacementMinFieldSpecified
            End Get
            Set
                Me.displacementMinFieldSpecified = value
                Me.RaisePropertyChanged("displacementMinSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Min and Max are separate elements with separate flags, so either bound may be sent
        ''' alone; no check here relates one bound to the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property displacementMax() As Integer
            Get
                Return Me.displacementMaxField
            End Get
            Set
                Me.displacementMaxField = value
                Me.RaisePropertyChanged("displacementMax")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property displacementMaxSpecified() As Boolean
            Get
                Return Me.displacementMaxFieldSpecified
            End Get
            Set
                Me.displacementMaxFieldSpecified = value
                Me.RaisePropertyChanged("displacementMaxSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same pattern as the displacement bounds: the value is sent only while powerMinSpecified
        ''' is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property powerMin() As Integer
            Get
                Return Me.powerMinField
            End Get
            Set
                Me.powerMinField = value
                Me.RaisePropertyChanged("powerMin")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property powerMinSpecified() As Boolean
            Get
                Return Me.powerMinFieldSpecified
            End Get
            Set
                Me.powerMinFieldSpecified = value
                Me.RaisePropertyChanged("powerMinSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property powerMax() As Integer
            Get
                Return Me.powerMaxField
            End Get
            Set
                Me.powerMaxField = value
                Me.RaisePropertyChanged("powerMax")
            End Set
        End Property
        
        ''' <summary>
        ''' Renaming this property would break the pairing, because the serializer finds the flag
        ''' only by the exact name powerMax plus Specified.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property powerMaxSpecified() As Boolean
            Get
                Return Me.powerMaxFieldSpecified
            End Get
            Set
                Me.powerMaxFieldSpecified = value
                Me.RaisePropertyChanged("powerMaxSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' A door count of 0 is a valid Integer here, so only doorsNumberMinSpecified decides
        ''' whether it is sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property doorsNumberMin() As Integer
            Get
                Return Me.doorsNumberMinField
            End Get
            Set
                Me.doorsNumberMinField = value
                Me.RaisePropertyChanged("doorsNumberMin")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property doorsNumberMinSpecified() As Boolean
            Get
                Return Me.doorsNumberMinFieldSpecified
            End Get
            Set
                Me.doorsNumberMinFieldSpecified = value
                Me.RaisePropertyChanged("doorsNumberMinSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property doorsNumberMax() As Integer
            Get
                Return Me.doorsNumberMaxField
            End Get
            Set
                Me.doorsNumberMaxField = value
                Me.RaisePropertyChanged("doorsNumberMax")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property doorsNumberMaxSpecified() As Boolean
            Get
                Return Me.doorsNumberMaxFieldSpecified
            End Get
            Set
                Me.doorsNumberMaxFieldSpecified = value
                Me.RaisePropertyChanged("doorsNumberMaxSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType "date" writes only the calendar part as xs:date, so a value holding 14:30 on
        ''' some day goes out as just that day, and reading it back gives midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=14)>  _
        Public Property releaseMarketDateMin() As Date
            Get
                Return Me.releaseMarketDateMinField
            End Get
            Set
                Me.releaseMarketDateMinField = value
                Me.RaisePropertyChanged("releaseMarketDateMin")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set True alongside releaseMarketDateMin, or the date is silently left out of the
        ''' request.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property releaseMarketDateMinSpecified() As Boolean
            Get
                Return Me.releaseMarketDateMinFieldSpecified
            End Get
            Set
                Me.releaseMarketDateMinFieldSpecified = value
                Me.RaisePropertyChanged("releaseMarketDateMinSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=15)>  _
        Public Property releaseMarketDateMax() As Date
            Get
                Return Me.releaseMarketDateMaxField
            End Get
            Set
                Me.releaseMarketDateMaxField = value
                Me.RaisePropertyChanged("releaseMarketDateMax")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property releaseMarketDateMaxSpecified() As Boolean
            Get
                Return Me.releaseMarketDateMaxFieldSpecified
            End Get
            Set
                Me.releaseMarketDateMaxFieldSpecified = value
                Me.RaisePropertyChanged("releaseMarketDateMaxSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer formats Double with XmlConvert, so the written number uses a dot as the
        ''' decimal separator whatever the current culture is.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property exWorksPriceMin() As Double
            Get
                Return Me.exWorksPriceMinField
            End Get
            Set
                Me.exWorksPriceMinField = value
                Me.RaisePropertyChanged("exWorksPriceMin")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property exWorksPriceMinSpecified() As Boolean
            Get
                Return Me.exWorksPriceMinFieldSpecified
            End Get
            Set
                Me.exWorksPriceMinFieldSpecified = value
                Me.RaisePropertyChanged("exWorksPriceMinSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property exWorksPriceMax() As Double
            Get
                Return Me.exWorksPriceMaxField
            End Get
            Set
                Me.exWorksPriceMaxField = value
                Me.RaisePropertyChanged("exWorksPriceMax")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property exWorksPriceMaxSpecified() As Boolean
            Get
                Return Me.exWorksPriceMaxFieldSpecified
            End Get
            Set
                Me.exWorksPriceMaxFieldSpecified = value
                Me.RaisePropertyChanged("exWorksPriceMaxSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The pricing bounds follow the ex-works bounds in the sequence (Order 18 and 19) and use
        ''' the same Double and flag pattern.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property pricingMin() As Double
            Get
                Return Me.pricingMinField
            End Get
            Set
                Me.pricingMinField = value
                Me.RaisePropertyChanged("pricingMin")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property pricingMinSpecified() As Boolean
            Get
                Return Me.pricingMinFieldSpecified
            End Get
            Set
                Me.pricingMinFieldSpecified = value
                Me.RaisePropertyChanged("pricingMinSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property pricingMax() As Double
            Get
                Return Me.pricingMaxField
            End Get
            Set
                Me.pricingMaxField = value
                Me.RaisePropertyChanged("pricingMax")
            End Set
        End Property
        
        ''' <summary>
        ''' The last flag of the class; like the others, it is set to True by deserialization when
        ''' the matching pricingMax element is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property pricingMaxSpecified() As Boolean
            Get
                Return Me.pricingMaxFieldSpecified
            End Get
            Set
                Me.pricingMaxFieldSpecified = value
                Me.RaisePropertyChanged("pricingMaxSpecified")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Unlike the request classes, this class inherits Object directly and supplies its own
    ''' PropertyChanged event and RaisePropertyChanged helper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
    Public Class getMatchingVersionsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A plain string element with no Specified switch; when the code element is missing from
        ''' the XML, this stays Nothing after reading.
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
        ''' The two XmlElement attributes share Order 1, making Item a choice. Reading an error
        ''' element stores a String and reading a versions element stores a VehicleVersionsList, so
        ''' callers test the runtime type with TypeOf before use. When writing, the element name is
        ''' chosen from Item's runtime type, and a value of any other type cannot be serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute("versions", GetType(VehicleVersionsList), Order:=1)>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers attached here are notified by every setter of this class, with the property
        ''' name as the event argument.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, and no equality check comes first,
        ''' so each assignment raises the event even when the new value equals the old one.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' This request carries a single element, so Order 0 is its only position; RaisePropertyChanged
    ''' is again the one inherited from ApiRequest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
    Public Class getRegistrationDateByPlateRequest
        Inherits ApiRequest
        
        ''' <summary>
        ''' Nothing leaves the plate element out of the request; an empty string sends an empty
        ''' plate element.
        ''' </summary>
        Private plateField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property plate() As String
            Get
                Return Me.plateField
            End Get
            Set
                Me.plateField = value
                Me.RaisePropertyChanged("plate")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A standalone class like the matching-versions response, with its own change event rather
    ''' than a shared base.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
    Public Class getRegistrationDateByPlateResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private registrationDateField As Date
        
        ''' <summary>
        ''' No Order here, which is allowed only because no other member of this class uses Order.
        ''' With no Specified flag, a missing element leaves the value at Date.MinValue after
        ''' reading, indistinguishable from an unset object.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property registrationDate() As Date
            Get
                Return Me.registrationDateField
            End Get
            Set
                Me.registrationDateField = value
                Me.RaisePropertyChanged("registrationDate")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by the registrationDate setter, including when deserialization assigns the value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Unlike the other optional fields, the date here is a Nullable wrapped in a Specified flag,
    ''' giving it more states than a plain value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
    Public Class getVehicleAccessoriesByVersionBase7CodeRequest
        Inherits ApiRequest
        
        Private base7codeField As String
        
        ''' <summary>
        ''' Holds Nothing until set, separate from the flag below.
        ''' </summary>
        Private matriculationDateField As System.Nullable(Of Date)
        
        Private matriculationDateFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property base7code() As String
            Get
                Return Me.base7codeField
            End Get
            Set
                Me.base7codeField = value
                Me.RaisePropertyChanged("base7code")
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable with a Nullable(Of Date) allows three outcomes: flag False omits the element,
        ''' flag True with Nothing writes an element marked xsi:nil, and flag True with a value
        ''' writes the date as xs:date, dropping any time of day.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true, Order:=1)>  _
        Public Property matriculationDate() As System.Nullable(Of Date)
            Get
                Return Me.matriculationDateField
            End Get
            Set
                Me.matriculationDateField = value
                Me.RaisePropertyChanged("matriculationDate")
            End Set
        End Property
        
        ''' <summary>
        ''' Reading an element marked xsi:nil sets this flag to True while leaving the date Nothing,
        ''' so both must be checked to tell a nil date from an absent one.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property matriculationDateSpecified() As Boolean
            Get
                Return Me.matriculationDateFieldSpecified
            End Get
            Set
                Me.matriculationDateFieldSpecified = value
                Me.RaisePropertyChanged("matriculationDateSpecified")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This class sits in a different schema namespace from the car types and inherits ApiResponse,
    ''' which supplies the RaisePropertyChanged called by its setter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class getInstallmentsResponse
        Inherits ApiResponse
        
        Private itemField As Object
        
        ''' <summary>
        ''' A choice at Order 0: an error element yields a String and a types element yields an
        ''' InstallmentsApiList, so callers check which type Item holds. Assigning any other type
        ''' leaves an object that cannot be serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute("types", GetType(InstallmentsApiList), Order:=0)>  _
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
    ''' This echo request uses the general schema namespace and, having no ApiRequest base, carries
    ''' only the request element and its own change notification.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/XMLSchema")>  _
    Public Class echoDummyRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private requestField As String
        
        ''' <summary>
        ''' IsNullable makes Nothing write an element marked xsi:nil instead of leaving it out, so
        ''' Nothing, an empty string and a non-empty string each produce different XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property request() As String
            Get
                Return Me.requestField
            End Get
            Set
                Me.requestField = value
                Me.RaisePropertyChanged("request")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by the request setter for every assignment, including the one made while the
        ''' object is deserialized.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same helper as in the response classes: it builds a new PropertyChangedEventArgs for
        ''' each call and passes this object as the sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
