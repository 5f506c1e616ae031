' Defines XML-serializable data classes, spread over three XML namespaces, for a quotation price
' id, exported documents, credit card details and home risk data with its jewels, special value
' objects and dangerous dogs. Every property keeps its value in a private field, and its setter
' stores the value and then raises PropertyChanged with the property's name. The abstract bases
' BreakdownItem and IssuanceRisk list their subclasses with XmlInclude, so derived objects can be
' written and read through base-typed references. Setters neither validate nor compare values, so
' assigning an equal value still raises the event.
Option Strict On
Option Explicit On


Namespace RSAvant2
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class QuotationPriceId
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' An Integer with no matching Specified flag, so XmlSerializer always writes priceId. When
        ''' it was never set it is written as 0, and a reader cannot tell an unset id from an id of
        ''' 0.
        ''' </summary>
        Private priceIdField As Integer
        
        '''<remarks/>
        Public Property priceId() As Integer
            Get
                Return Me.priceIdField
            End Get
            Set
                Me.priceIdField = value
                ' The event fires after the field is written, so a handler that reads priceId back
                ' sees the new value.
                Me.RaisePropertyChanged("priceId")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event makes VB generate the hidden PropertyChangedEvent field that
        ''' RaisePropertyChanged reads. That field holds all subscribed handlers combined into one
        ''' delegate, or Nothing when there are none.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied into a local first. If a handler is removed on another thread
            ' between the test and the call, the method cannot end up invoking Nothing, because
            ' the local still holds the handlers present at the time of the copy.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the field is Nothing and the method returns without doing
            ' anything. Setting properties on an unobserved object therefore costs no event work.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers receive this instance as sender and the name string exactly as passed.
                ' Binding frameworks match that string against property names, so it must spell
                ' the property's name to refresh that property.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Document list.<br/>
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public Class DocumentList
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Because the property uses XmlElement rather than XmlArray, each entry is written as a
        ''' sibling documentExport element directly inside DocumentList, with no wrapper element
        ''' around them.
        ''' </summary>
        Private documentExportField() As DocumentGroupBy
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("documentExport", Order:=0)>  _
        Public Property documentExport() As DocumentGroupBy()
            Get
                ' The getter hands out the stored array itself. Callers that change its elements
                ' alter this object's state without raising any PropertyChanged event on
                ' DocumentList.
                Return Me.documentExportField
            End Get
            Set
                ' Assigning Nothing clears the list and still raises the event. Serialization then
                ' writes no documentExport elements at all.
                Me.documentExportField = value
                Me.RaisePropertyChanged("documentExport")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Document export.<br/>
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public Class DocumentGroupBy
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' No member of DocumentGroupBy sets an Order. XmlSerializer accepts this because it
        ''' forbids mixing ordered and unordered members only within one class.
        ''' </summary>
        Private errorField As String
        
        Private discriminatorDescriptionField As String
        
        Private discriminatorValueField As String
        
        ''' <summary>
        ''' With DataType base64Binary, the bytes are written as Base64 text and decoded into a new
        ''' array on read. For example, the three bytes 1, 2, 3 become the text AQID.
        ''' </summary>
        Private dataField() As Byte
        
        '''<remarks/>
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
                ' Error is a VB keyword, so the property is declared as [error] in brackets. The
                ' name raised here and the XML element name are both the plain word error.
                Me.RaisePropertyChanged("error")
            End Set
        End Property
        
        '''<remarks/>
        Public Property discriminatorDescription() As String
            Get
                Return Me.discriminatorDescriptionField
            End Get
            Set
                Me.discriminatorDescriptionField = value
                Me.RaisePropertyChanged("discriminatorDescription")
            End Set
        End Property
        
        '''<remarks/>
        Public Property discriminatorValue() As String
            Get
                Return Me.discriminatorValueField
            End Get
            Set
                Me.discriminatorValueField = value
                Me.RaisePropertyChanged("discriminatorValue")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property data() As Byte()
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class CreditCard
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The card number is kept as a String, so whatever text is assigned, including leading
        ''' zeros or spaces, is serialized unchanged. No format or length check is made.
        ''' </summary>
        Private numberField As String
        
        Private holderField As String
        
        ''' <summary>
        ''' Month and year are plain Integers with no range check and no Specified flag. A card
        ''' whose dates were never set serializes as expirationMonth 0 and expirationYear 0.
        ''' </summary>
        Private expirationMonthField As Integer
        
        Private expirationYearField As Integer
        
        ''' <summary>
        ''' Because cvv is a String, leading zeros survive a round trip: a value of 042 stays three
        ''' characters rather than becoming the number 42.
        ''' </summary>
        Private cvvField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property number() As String
            Get
                ' Order values 0 to 4 fix the element sequence as number, holder, expirationMonth,
                ' expirationYear, cvv. XmlSerializer requires that once one member of a class has
                ' an Order, every serialized member of that class has one too.
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
                Me.RaisePropertyChanged("number")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property holder() As String
            Get
                Return Me.holderField
            End Get
            Set
                Me.holderField = value
                Me.RaisePropertyChanged("holder")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property expirationMonth() As Integer
            Get
                Return Me.expirationMonthField
            End Get
            Set
                Me.expirationMonthField = value
                Me.RaisePropertyChanged("expirationMonth")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property expirationYear() As Integer
            Get
                Return Me.expirationYearField
            End Get
            Set
                Me.expirationYearField = value
                Me.RaisePropertyChanged("expirationYear")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property cvv() As String
            Get
                Return Me.cvvField
            End Get
            Set
                Me.cvvField = value
                Me.RaisePropertyChanged("cvv")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Breakdown item.<br/>
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/home/XMLSchema"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DangerousDog)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SpecialValueObject)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Jewel))>  _
    Public MustInherit Class BreakdownItem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This abstract base holds no data and owns the only PropertyChanged event for
        ''' DangerousDog, SpecialValueObject and Jewel. Its XmlInclude list names those three, so a
        ''' BreakdownItem-typed reference is written with an xsi:type naming the actual subclass.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' VB lets only the declaring class raise its own event. Each subclass setter therefore
        ''' calls this Protected method to notify through the base event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Dangerous dog.<br/>
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/home/XMLSchema")>  _
    Public Class DangerousDog
        Inherits BreakdownItem
        
        Private breedField As String
        
        Private nameField As String
        
        ''' <summary>
        ''' gender is an enum value type, so it holds the underlying value 0 until assigned. Whether
        ''' it is written to XML depends on genderSpecified, not on its value.
        ''' </summary>
        Private genderField As DogGender
        
        ''' <summary>
        ''' XmlSerializer pairs this flag with gender through the Specified suffix. When it is
        ''' False, no gender element is written; on read, it becomes True only if a gender element
        ''' was present.
        ''' </summary>
        Private genderFieldSpecified As Boolean
        
        Private chipNumberField As String
        
        ''' <summary>
        ''' With DataType date, only the calendar date is written, as yyyy-MM-dd, and any time part
        ''' is dropped. An unset birthDate has no Specified flag and is written as 0001-01-01, the
        ''' Date default.
        ''' </summary>
        Private birthDateField As Date
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property breed() As String
            Get
                Return Me.breedField
            End Get
            Set
                Me.breedField = value
                Me.RaisePropertyChanged("breed")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property gender() As DogGender
            Get
                Return Me.genderField
            End Get
            Set
                ' Setting gender does not set genderSpecified. A caller who assigns gender alone
                ' still gets XML without a gender element, so both must be set.
                Me.genderField = value
                Me.RaisePropertyChanged("gender")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property genderSpecified() As Boolean
            Get
                Return Me.genderFieldSpecified
            End Get
            Set
                ' The flag is XmlIgnore, so it never appears in the XML itself, yet its setter
                ' still raises PropertyChanged like the data properties do.
                Me.genderFieldSpecified = value
                Me.RaisePropertyChanged("genderSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property chipNumber() As String
            Get
                Return Me.chipNumberField
            End Get
            Set
                Me.chipNumberField = value
                Me.RaisePropertyChanged("chipNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
        Public Property birthDate() As Date
            Get
                Return Me.birthDateField
            End Get
            Set
                Me.birthDateField = value
                Me.RaisePropertyChanged("birthDate")
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Special value object.<br/>
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/home/XMLSchema")>  _
    Public Class SpecialValueObject
        Inherits BreakdownItem
        
        ''' <summary>
        ''' SpecialValueObject has the same three members as Jewel but is a separate type.
        ''' XmlInclude and the array item element names keep the two apart during serialization.
        ''' </summary>
        Private descriptionField As String
        
        Private typeField As String
        
        ''' <summary>
        ''' A Decimal with no Specified flag, so it is always written, as 0 when unset. Decimal
        ''' keeps an amount such as 1250.50 exact rather than approximating it in binary as Double
        ''' would.
        ''' </summary>
        Private valueField As Decimal
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("description")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property value() As Decimal
            Get
                Return Me.valueField
            End Get
            Set
                ' Inside this setter, the bare name value refers to the implicit Set parameter,
                ' which hides the property of the same name. Writing Me.value here would call this
                ' property's setter again and recurse.
                Me.valueField = value
                Me.RaisePropertyChanged("value")
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Jewel.<br/>
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/home/XMLSchema")>  _
    Public Class Jewel
        Inherits BreakdownItem
        
        ''' <summary>
        ''' IssuanceHomeRisk places Jewel instances in two arrays, jewelsInSafeBox and
        ''' jewelsOutSafeBox. The same class describes both kinds, and only the containing array
        ''' distinguishes them.
        ''' </summary>
        Private descriptionField As String
        
        Private typeField As String
        
        Private valueField As Decimal
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("description")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property value() As Decimal
            Get
                Return Me.valueField
            End Get
            Set
                ' As in SpecialValueObject, value here is the setter parameter rather than the
                ' property itself.
                Me.valueField = value
                Me.RaisePropertyChanged("value")
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Risk data part of the price.<br/>
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssuanceHomeRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssuanceVehicleRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssuanceMotorRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssuanceAgriculturalMachineryRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssuanceMotorbikeRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssuanceAutosRisk))>  _
    Public MustInherit Class IssuanceRisk
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every risk subclass inherits issuanceTuning. The XmlInclude list above lets an
        ''' IssuanceRisk-typed reference hold any of the six listed subclasses, each written with an
        ''' xsi:type naming it.
        ''' </summary>
        Private issuanceTuningField As ProductTuning
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property issuanceTuning() As ProductTuning
            Get
                Return Me.issuanceTuningField
            End Get
            Set
                Me.issuanceTuningField = value
                Me.RaisePropertyChanged("issuanceTuning")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Tuning related to a price.<br/>
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class ProductTuning
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' productId is an Integer with no Specified flag, so it is always serialized, as 0 when
        ''' unset.
        ''' </summary>
        Private productIdField As Integer
        
        ''' <summary>
        ''' The tuning is carried as a JSON string that this class neither parses nor validates. The
        ''' XML writer escapes characters such as &lt; and &amp; inside it, and the reader restores
        ''' them.
        ''' </summary>
        Private tuningJsonField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property productId() As Integer
            Get
                Return Me.productIdField
            End Get
            Set
                Me.productIdField = value
                Me.RaisePropertyChanged("productId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property tuningJson() As String
            Get
                Return Me.tuningJsonField
            End Get
            Set
                Me.tuningJsonField = value
                Me.RaisePropertyChanged("tuningJson")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Home risk data.<br/>
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/home/XMLSchema")>  _
    Public Class IssuanceHomeRisk
        Inherits IssuanceRisk
        
        ''' <summary>
        ''' owner is a reference with no IsNullable setting. When it is Nothing, XmlSerializer omits
        ''' the owner element, and on read a missing element leaves it Nothing.
        ''' </summary>
        Private ownerField As Person
        
        ''' <summary>
        ''' Both jewel arrays use the item name jewel and differ only in their wrapper element,
        ''' jewelsInSafeBox or jewelsOutSafeBox. The safe-box distinction therefore lives only in
        ''' which property holds the jewel.
        ''' </summary>
        Private jewelsInSafeBoxField() As Jewel
        
        Private jewelsOutSafeBoxField() As Jewel
        
        Private specialValueObjectsField() As SpecialValueObject
        
        Private dangerousDogsField() As DangerousDog
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property owner() As Person
            Get
                Return Me.ownerField
            End Get
            Set
                Me.ownerField = value
                Me.RaisePropertyChanged("owner")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute("jewel", IsNullable:=false)>  _
        Public Property jewelsInSafeBox() As Jewel()
            Get
                ' XmlArray writes a wrapper element with one jewel child per entry. A Nothing
                ' array writes no wrapper, while an empty array writes an empty wrapper that reads
                ' back as an empty array rather than Nothing.
                Return Me.jewelsInSafeBoxField
            End Get
            Set
                ' Only the array reference is stored. Replacing or editing jewels inside it raises
                ' no event on the risk, although each Jewel still raises its own PropertyChanged.
                Me.jewelsInSafeBoxField = value
                Me.RaisePropertyChanged("jewelsInSafeBox")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute("jewel", IsNullable:=false)>  _
        Public Property jewelsOutSafeBox() As Jewel()
            Get
                Return Me.jewelsOutSafeBoxField
            End Get
            Set
                Me.jewelsOutSafeBoxField = value
                Me.RaisePropertyChanged("jewelsOutSafeBox")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
         System.Xml.Serialization.XmlArrayItemAttribute("specialValueObject", IsNullable:=false)>  _
        Public Property specialValueObjects() As SpecialValueObject()
            Get
                ' Each entry is written as a specialValueObject element inside the
                ' specialValueObjects wrapper. The declared item type is SpecialValueObject
                ' itself, so no xsi:type is needed for its items.
                Return Me.specialValueObjectsField
            End Get
            Set
                Me.specialValueObjectsField = value
                Me.RaisePropertyChanged("specialValueObjects")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=4),  _
         System.Xml.Serialization.XmlArrayItemAttribute("dangerousDog", IsNullable:=false)>  _
        Public Property dangerousDogs() As DangerousDog()
            Get
                Return Me.dangerousDogsField
            End Get
            Set
                ' Like the other array setters, this one raises the event only when the whole
                ' dangerousDogs array is replaced. Each dog inside it is written as a dangerousDog
                ' element.
                Me.dangerousDogsField = value
                Me.RaisePropertyChanged("dangerousDogs")
            End Set
        End Property
    End Class
End Namespace
