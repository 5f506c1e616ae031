' Holds XML-serializable request and response messages for several web service operations: a
' policies data export, quote preparation, a cover offers lookup and a vehicle models filter. The
' request classes inherit ApiRequest and carry the operation's parameters. The response classes
' carry a status code and one Item that holds either an error text or the operation's payload.
' Every setter stores its value and then calls RaisePropertyChanged with the property's name.
' XmlSerializer writes elements in each class's Order values, and it writes an optional scalar
' element only when the paired Specified flag is True, so callers must set both the value and the
' flag.
Imports System.Xml.Serialization

Namespace RSAvant2
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")> _
    Public Class exportPoliciesDataGroupByRequest
        Inherits ApiRequest

        ''' <summary>
        ''' Backing field for organizationId. Its default of 0 looks the same as a real 0 unless
        ''' organizationIdSpecified is also checked, as with every value field here that has a
        ''' companion flag.
        ''' </summary>
        Private organizationIdField As Integer

        ''' <summary>
        ''' XmlSerializer checks this flag before writing organizationId. With the flag False the
        ''' element is left out, so setting organizationId = 5 alone sends nothing. On reading, the
        ''' serializer sets the flag to True when the element is present.
        ''' </summary>
        Private organizationIdFieldSpecified As Boolean

        ''' <summary>
        ''' fromDate and toDate are written with DataType "date", so only the calendar day goes into
        ''' the XML and any time-of-day part of the Date is dropped.
        ''' </summary>
        Private fromDateField As Date

        Private fromDateFieldSpecified As Boolean

        Private toDateField As Date

        Private toDateFieldSpecified As Boolean

        Private includeChildOrganizationsField As Boolean

        Private includeChildOrganizationsFieldSpecified As Boolean

        Private productIdField As Integer

        Private productIdFieldSpecified As Boolean

        ''' <summary>
        ''' companies has no Specified flag. A Nothing array leaves the companies wrapper out, while
        ''' a filled array is written as one company child per integer, in array order.
        ''' </summary>
        Private companiesField() As Integer

        Private quotationIdField As Integer

        Private quotationIdFieldSpecified As Boolean

        ''' <summary>
        ''' With exportBlockedSpecified False the server receives no exportBlocked element at all,
        ''' not a False value.
        ''' </summary>
        Private exportBlockedField As Boolean

        Private exportBlockedFieldSpecified As Boolean

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property organizationId() As Integer
            Get
                Return Me.organizationIdField
            End Get
            Set(ByVal value As Integer)
                ' Only the value is stored here. organizationIdSpecified keeps its current state,
                ' so it must be set as well for the element to be sent.
                Me.organizationIdField = value
                ' The notification passes the property name as a literal string, so renaming the
                ' property without changing this string keeps notifications under the old name.
                Me.RaisePropertyChanged("organizationId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property organizationIdSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML; its only effect is to decide whether
                ' the organizationId element is written.
                Return Me.organizationIdFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.organizationIdFieldSpecified = value
                Me.RaisePropertyChanged("organizationIdSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)> _
        Public Property fromDate() As Date
            Get
                ' Returns the stored Date with its time part intact; the time is dropped only when
                ' XmlSerializer writes the value.
                Return Me.fromDateField
            End Get
            Set(ByVal value As Date)
                Me.fromDateField = value
                Me.RaisePropertyChanged("fromDate")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property fromDateSpecified() As Boolean
            Get
                Return Me.fromDateFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.fromDateFieldSpecified = value
                Me.RaisePropertyChanged("fromDateSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)> _
        Public Property toDate() As Date
            Get
                Return Me.toDateField
            End Get
            Set(ByVal value As Date)
                ' toDate is stored independently of fromDate, and nothing here checks that it
                ' falls on or after fromDate.
                Me.toDateField = value
                Me.RaisePropertyChanged("toDate")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property toDateSpecified() As Boolean
            Get
                Return Me.toDateFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' The two dates are gated by separate flags, so one bound can be sent without the
                ' other.
                Me.toDateFieldSpecified = value
                Me.RaisePropertyChanged("toDateSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property includeChildOrganizations() As Boolean
            Get
                ' A False value reaches the XML only when includeChildOrganizationsSpecified is
                ' True; otherwise the element is omitted entirely.
                Return Me.includeChildOrganizationsField
            End Get
            Set(ByVal value As Boolean)
                Me.includeChildOrganizationsField = value
                Me.RaisePropertyChanged("includeChildOrganizations")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property includeChildOrganizationsSpecified() As Boolean
            Get
                Return Me.includeChildOrganizationsFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.includeChildOrganizationsFieldSpecified = value
                Me.RaisePropertyChanged("includeChildOrganizationsSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property productId() As Integer
            Get
                ' productId and quotationId are plain integers, each gated by its own flag, and
                ' are written at Order 4 and 6, on either side of the companies array.
                Return Me.productIdField
            End Get
            Set(ByVal value As Integer)
                Me.productIdField = value
                Me.RaisePropertyChanged("productId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property productIdSpecified() As Boolean
            Get
                Return Me.productIdFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.productIdFieldSpecified = value
                Me.RaisePropertyChanged("productIdSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5), _
         System.Xml.Serialization.XmlArrayItemAttribute("company", IsNullable:=False)> _
        Public Property companies() As Integer()
            Get
                ' Returns the same array reference that was assigned, so later changes to its
                ' elements alter what is serialized without raising any notification.
                Return Me.companiesField
            End Get
            Set(ByVal value() As Integer)
                Me.companiesField = value
                Me.RaisePropertyChanged("companies")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
        Public Property quotationId() As Integer
            Get
                Return Me.quotationIdField
            End Get
            Set(ByVal value As Integer)
                Me.quotationIdField = value
                Me.RaisePropertyChanged("quotationId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property quotationIdSpecified() As Boolean
            Get
                Return Me.quotationIdFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.quotationIdFieldSpecified = value
                Me.RaisePropertyChanged("quotationIdSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)> _
        Public Property exportBlocked() As Boolean
            Get
                Return Me.exportBlockedField
            End Get
            Set(ByVal value As Boolean)
                Me.exportBlockedField = value
                Me.RaisePropertyChanged("exportBlocked")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property exportBlockedSpecified() As Boolean
            Get
                Return Me.exportBlockedFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.exportBlockedFieldSpecified = value
                Me.RaisePropertyChanged("exportBlockedSpecified")
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")> _
    Public Class exportPoliciesDataGroupByResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' code is written first, at Order 0; its values are not interpreted anywhere in this
        ''' class.
        ''' </summary>
        Private codeField As String

        ''' <summary>
        ''' Holds whichever element arrived at Order 1: a DocumentList for documentsExportList, or a
        ''' String for error.
        ''' </summary>
        Private itemField As Object

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set(ByVal value As String)
                Me.codeField = value
                Me.RaisePropertyChanged("code")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("documentsExportList", GetType(DocumentList), Order:=1), _
         System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1)> _
        Public Property Item() As Object
            Get
                ' Callers tell success from failure by the runtime type; for example, TypeOf Item
                ' Is String means the error element was read.
                Return Me.itemField
            End Get
            Set(ByVal value As Object)
                ' When serializing, XmlSerializer chooses the element name from the runtime type
                ' of this value, so a value that is neither a DocumentList nor a String makes
                ' serialization fail.
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property

        ''' <summary>
        ''' Visual Basic backs this event with an implicit PropertyChangedEvent field, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
            Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so derived classes can raise notifications for their own properties through
        ''' the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local first means a handler removed on another thread
            ' between the check and the call cannot cause a null reference.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing, and the method returns without doing
            ' anything.
            If (Not (propertyChanged) Is Nothing) Then
                ' Invokes each subscribed handler in turn, passing this instance as sender and the
                ' given property name.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")> _
    Public Class prepareQuoteResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' prepareQuoteResponse returns a code and then a single string that is either a url or an
        ''' error text.
        ''' </summary>
        Private codeField As String

        ''' <summary>
        ''' Both choices are strings, so the value alone cannot show which element it came from;
        ''' ItemElementName records that.
        ''' </summary>
        Private itemField As String

        ''' <summary>
        ''' Enum value naming which element Item maps to; the XmlChoiceIdentifier on Item points the
        ''' serializer at ItemElementName to find it.
        ''' </summary>
        Private itemElementNameField As ItemChoiceType1

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set(ByVal value As String)
                Me.codeField = value
                Me.RaisePropertyChanged("code")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1), _
         System.Xml.Serialization.XmlElementAttribute("url", GetType(String), Order:=1), _
         System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")> _
        Public Property Item() As String
            Get
                ' On reading, XmlSerializer stores the text here and records in ItemElementName
                ' whether url or error supplied it. Check ItemElementName before treating the
                ' string as a URL.
                Return Me.itemField
            End Get
            Set(ByVal value As String)
                ' Before serializing, set ItemElementName to match this value, because the
                ' serializer takes the element name from ItemElementName, not from the string.
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2), _
         System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ItemElementName() As ItemChoiceType1
            Get
                ' Although it has an element Order, XmlIgnore keeps this property out of the XML;
                ' it only selects the element used for Item.
                Return Me.itemElementNameField
            End Get
            Set(ByVal value As ItemChoiceType1)
                Me.itemElementNameField = value
                Me.RaisePropertyChanged("ItemElementName")
            End Set
        End Property

        ''' <summary>
        ''' Raised through RaisePropertyChanged by every setter in this class, including the one for
        ''' ItemElementName.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")> _
    Public Class getCoversOffersRequest
        Inherits ApiRequest

        ''' <summary>
        ''' Each QuotationPriceId is written as a QuotationPriceIdList child inside a
        ''' quotationOfferIds wrapper. Both arrays use the same item name, so only the wrapper tells
        ''' them apart.
        ''' </summary>
        Private quotationOfferIdsField() As QuotationPriceId

        ''' <summary>
        ''' Written after quotationOfferIds, at Order 1. A Nothing array leaves its wrapper out of
        ''' the request.
        ''' </summary>
        Private complementaryProductIdsField() As QuotationPriceId

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0), _
         System.Xml.Serialization.XmlArrayItemAttribute("QuotationPriceIdList", IsNullable:=False)> _
        Public Property quotationOfferIds() As QuotationPriceId()
            Get
                ' Returns the stored array reference as it was assigned.
                Return Me.quotationOfferIdsField
            End Get
            Set(ByVal value() As QuotationPriceId)
                Me.quotationOfferIdsField = value
                Me.RaisePropertyChanged("quotationOfferIds")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1), _
         System.Xml.Serialization.XmlArrayItemAttribute("QuotationPriceIdList", IsNullable:=False)> _
        Public Property complementaryProductIds() As QuotationPriceId()
            Get
                Return Me.complementaryProductIdsField
            End Get
            Set(ByVal value() As QuotationPriceId)
                Me.complementaryProductIdsField = value
                Me.RaisePropertyChanged("complementaryProductIds")
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")> _
    Public Class getCoversOffersResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' getCoversOffersResponse carries a code, a message and then one choice Item.
        ''' </summary>
        Private codeField As String

        ''' <summary>
        ''' message sits between code and Item, at Order 1, and is read whichever choice Item ends
        ''' up holding.
        ''' </summary>
        Private messageField As String

        ''' <summary>
        ''' Holds an OffersCoversResults on success or a String from the error element. The two
        ''' choices differ in type, so no choice-identifier field is needed, unlike in
        ''' prepareQuoteResponse.
        ''' </summary>
        Private itemField As Object

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set(ByVal value As String)
                Me.codeField = value
                Me.RaisePropertyChanged("code")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set(ByVal value As String)
                Me.messageField = value
                Me.RaisePropertyChanged("message")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=2), _
         System.Xml.Serialization.XmlElementAttribute("offersCoversResults", GetType(OffersCoversResults), Order:=2)> _
        Public Property Item() As Object
            Get
                ' Cast only after a type check such as TypeOf Item Is OffersCoversResults, because
                ' a direct cast fails when the error element was returned.
                Return Me.itemField
            End Get
            Set(ByVal value As Object)
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same pattern as the other responses: the delegate is copied before the null check, and
        ''' every setter in this class calls this method.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class


    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")> _
    Public Class getModelsFilterRequest
        Inherits ApiRequest

        ''' <summary>
        ''' category and brand have no Specified flags, so they are always written, and an unset
        ''' value goes out as 0.
        ''' </summary>
        Private categoryField As Integer

        Private brandField As Integer

        ''' <summary>
        ''' Each engine power and displacement bound has its own Specified flag, so a caller can
        ''' send only a minimum, only a maximum, both or neither.
        ''' </summary>
        Private minEnginePowerField As Integer

        Private minEnginePowerFieldSpecified As Boolean

        ''' <summary>
        ''' maxEnginePower is not compared with minEnginePower here, so a reversed pair is sent
        ''' exactly as given.
        ''' </summary>
        Private maxEnginePowerField As Integer

        Private maxEnginePowerFieldSpecified As Boolean

        ''' <summary>
        ''' The displacement bounds follow the same rules as the engine power bounds, at Order 4 and
        ''' 5.
        ''' </summary>
        Private minDisplacementField As Integer

        Private minDisplacementFieldSpecified As Boolean

        Private maxDisplacementField As Integer

        Private maxDisplacementFieldSpecified As Boolean

        ''' <summary>
        ''' Written as a typeList wrapper holding one base7Type element per string; a Nothing array
        ''' sends no wrapper.
        ''' </summary>
        Private typeListField() As String

        ''' <summary>
        ''' Follows the same rule with base7Class items and is written last, at Order 7.
        ''' </summary>
        Private classListField() As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property category() As Integer
            Get
                Return Me.categoryField
            End Get
            Set(ByVal value As Integer)
                Me.categoryField = value
                Me.RaisePropertyChanged("category")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property brand() As Integer
            Get
                Return Me.brandField
            End Get
            Set(ByVal value As Integer)
                Me.brandField = value
                Me.RaisePropertyChanged("brand")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property minEnginePower() As Integer
            Get
                Return Me.minEnginePowerField
            End Get
            Set(ByVal value As Integer)
                ' Setting minEnginePower alone sends nothing; minEnginePowerSpecified must also be
                ' True.
                Me.minEnginePowerField = value
                Me.RaisePropertyChanged("minEnginePower")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property minEnginePowerSpecified() As Boolean
            Get
                Return Me.minEnginePowerFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.minEnginePowerFieldSpecified = value
                Me.RaisePropertyChanged("minEnginePowerSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property maxEnginePower() As Integer
            Get
                Return Me.maxEnginePowerField
            End Get
            Set(ByVal value As Integer)
                Me.maxEnginePowerField = value
                Me.RaisePropertyChanged("maxEnginePower")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property maxEnginePowerSpecified() As Boolean
            Get
                Return Me.maxEnginePowerFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.maxEnginePowerFieldSpecified = value
                Me.RaisePropertyChanged("maxEnginePowerSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property minDisplacement() As Integer
            Get
                Return Me.minDisplacementField
            End Get
            Set(ByVal value As Integer)
                Me.minDisplacementField = value
                Me.RaisePropertyChanged("minDisplacement")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property minDisplacementSpecified() As Boolean
            Get
                Return Me.minDisplacementFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.minDisplacementFieldSpecified = value
                Me.RaisePropertyChanged("minDisplacementSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
        Public Property maxDisplacement() As Integer
            Get
                Return Me.maxDisplacementField
            End Get
            Set(ByVal value As Integer)
                Me.maxDisplacementField = value
                Me.RaisePropertyChanged("maxDisplacement")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property maxDisplacementSpecified() As Boolean
            Get
                Return Me.maxDisplacementFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.maxDisplacementFieldSpecified = value
                Me.RaisePropertyChanged("maxDisplacementSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6), _
         System.Xml.Serialization.XmlArrayItemAttribute("base7Type", IsNullable:=False)> _
        Public Property typeList() As String()
            Get
                ' Returns the stored array reference, so its elements can be changed without
                ' raising a notification.
                Return Me.typeListField
            End Get
            Set(ByVal value() As String)
                Me.typeListField = value
                Me.RaisePropertyChanged("typeList")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=7), _
         System.Xml.Serialization.XmlArrayItemAttribute("base7Class", IsNullable:=False)> _
        Public Property classList() As String()
            Get
                Return Me.classListField
            End Get
            Set(ByVal value() As String)
                Me.classListField = value
                Me.RaisePropertyChanged("classList")
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")> _
    Public Class getModelsFilterResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' getModelsFilterResponse pairs a code with one Item.
        ''' </summary>
        Private codeField As String

        ''' <summary>
        ''' Holds a VehicleModelsList from the models element or a String from the error element.
        ''' </summary>
        Private itemField As Object

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set(ByVal value As String)
                Me.codeField = value
                Me.RaisePropertyChanged("code")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1), _
         System.Xml.Serialization.XmlElementAttribute("models", GetType(VehicleModelsList), Order:=1)> _
        Public Property Item() As Object
            Get
                ' Check TypeOf Item Is VehicleModelsList before using the models; otherwise Item
                ' holds the error text.
                Return Me.itemField
            End Get
            Set(ByVal value As Object)
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property

        ''' <summary>
        ''' Subscribers get one notification per setter call, even when the new value equals the old
        ''' one, because no setter compares the two.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
            Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The delegate is copied to a local before the null check, as in the other responses, so a
        ''' handler removed concurrently cannot cause a null reference.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
