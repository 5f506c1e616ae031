' Data classes for issuance answers and list lookups carried in XML messages, bound to a different
' schema namespace than the quotation result classes. IssuanceResult ties an issuance number to
' one main IssuanceProductResult and an array of complementary ones, and each of those holds a
' state, policy number, message, product result and optional price-change and document-count
' values. IssuanceError pairs an optional issuance number with a message, and AvantListsValues
' carries one list's id, name, description and values text. Every setter stores its value and
' raises PropertyChanged with the property's name. The optional value members priceChanged,
' numDocuments and issuanceId are written only when their paired Specified flags are True.
Namespace RSAvant2

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class IssuanceProductResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private stateField As IssuanceState

        Private policyNumberField As String

        Private messageField As String

        Private resultField As ProductResult

        Private priceChangedField As Boolean

        ''' <summary>
        ''' Backing flag for priceChangedSpecified; the serializer consults it, not
        ''' priceChangedField, to decide whether priceChanged appears in the XML at all.
        ''' </summary>
        Private priceChangedFieldSpecified As Boolean

        Private newPriceField As ResultPrice

        Private numDocumentsField As Integer

        Private numDocumentsFieldSpecified As Boolean

        Public Property state() As IssuanceState
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("state")
            End Set
        End Property

        Public Property policyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set
                Me.policyNumberField = value
                Me.RaisePropertyChanged("policyNumber")
            End Set
        End Property

        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("message")
            End Set
        End Property

        Public Property result() As ProductResult
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("result")
            End Set
        End Property

        ''' <summary>
        ''' Written only when priceChangedSpecified is True, so setting this to True alone leaves
        ''' the element out of the output and callers must set both. On reading, a missing element
        ''' leaves both this value and the flag False.
        ''' </summary>
        Public Property priceChanged() As Boolean
            Get
                Return Me.priceChangedField
            End Get
            Set
                Me.priceChangedField = value
                Me.RaisePropertyChanged("priceChanged")
            End Set
        End Property

        ''' <summary>
        ''' Follows the serializer's memberSpecified naming rule, which is what links it to
        ''' priceChanged, and renaming either property breaks that link. XmlIgnore stops it from
        ''' being written as an element of its own.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property priceChangedSpecified() As Boolean
            Get
                Return Me.priceChangedFieldSpecified
            End Get
            Set
                Me.priceChangedFieldSpecified = value
                Me.RaisePropertyChanged("priceChangedSpecified")
            End Set
        End Property

        Public Property newPrice() As ResultPrice
            Get
                Return Me.newPriceField
            End Get
            Set
                Me.newPriceField = value
                Me.RaisePropertyChanged("newPrice")
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as priceChanged. A response without numDocuments leaves this at 0 with
        ''' numDocumentsSpecified False, while one carrying 0 sets the flag True, so check the flag
        ''' before trusting a zero.
        ''' </summary>
        Public Property numDocuments() As Integer
            Get
                Return Me.numDocumentsField
            End Get
            Set
                Me.numDocumentsField = value
                Me.RaisePropertyChanged("numDocuments")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property numDocumentsSpecified() As Boolean
            Get
                Return Me.numDocumentsFieldSpecified
            End Get
            Set
                Me.numDocumentsFieldSpecified = value
                Me.RaisePropertyChanged("numDocumentsSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Raised after every assignment, including to the Specified flags, so setting priceChanged
        ''' and then priceChangedSpecified raises two separate notices.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same contract as in the other classes: the string must equal the property name, and
        ''' nothing is raised when no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class IssuanceResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' issuanceId has no Specified flag here, so it is written every time, 0 included, unlike
        ''' IssuanceError where the number is optional.
        ''' </summary>
        Private issuanceIdField As Integer

        Private mainProductResultField As IssuanceProductResult

        Private complementaryProductResultsField() As IssuanceProductResult

        ''' <summary>
        ''' Explicit Order values fix the element sequence as issuanceId, mainProductResult, then
        ''' the complementary list. Once Order is used, the serializer requires it on every
        ''' serialized member, so a new property here needs its own Order value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property issuanceId() As Integer
            Get
                Return Me.issuanceIdField
            End Get
            Set
                Me.issuanceIdField = value
                Me.RaisePropertyChanged("issuanceId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property mainProductResult() As IssuanceProductResult
            Get
                Return Me.mainProductResultField
            End Get
            Set
                Me.mainProductResultField = value
                Me.RaisePropertyChanged("mainProductResult")
            End Set
        End Property

        ''' <summary>
        ''' Each array entry is written as a complementaryProductResult element inside one wrapper,
        ''' and Nothing entries are skipped. With no IsNullable on the wrapper, a Nothing array
        ''' writes no wrapper at all, and reading a response without it leaves the property Nothing
        ''' rather than an empty array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute("complementaryProductResult", IsNullable:=false)>  _
        Public Property complementaryProductResults() As IssuanceProductResult()
            Get
                Return Me.complementaryProductResultsField
            End Get
            Set
                Me.complementaryProductResultsField = value
                Me.RaisePropertyChanged("complementaryProductResults")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class IssuanceError
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private issuanceIdField As Integer

        Private issuanceIdFieldSpecified As Boolean

        Private messageField As String

        ''' <summary>
        ''' Written only when issuanceIdSpecified is True, so an error that carries no issuance
        ''' number omits the element instead of sending 0; readers should test the flag before using
        ''' the value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property issuanceId() As Integer
            Get
                Return Me.issuanceIdField
            End Get
            Set
                Me.issuanceIdField = value
                Me.RaisePropertyChanged("issuanceId")
            End Set
        End Property

        ''' <summary>
        ''' Ignored as an element but matched by name to issuanceId. Because of XmlIgnore, this flag
        ''' also needs no Order value even though the other members have one.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property issuanceIdSpecified() As Boolean
            Get
                Return Me.issuanceIdFieldSpecified
            End Get
            Set
                Me.issuanceIdFieldSpecified = value
                Me.RaisePropertyChanged("issuanceIdSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("message")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public Class AvantListsValues
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private listIdField As Integer

        Private listNameField As String

        Private listDescriptionField As String

        ''' <summary>
        ''' values is a single string, not an array, so any list of entries arrives as one text
        ''' value, and this class does not split it.
        ''' </summary>
        Private valuesField As String

        ''' <summary>
        ''' Order 0 to 3 fixes the element order as listId, listName, listDescription, values.
        ''' Adding a member means giving it an Order value too, because the serializer rejects
        ''' mixing ordered and unordered members.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property listId() As Integer
            Get
                Return Me.listIdField
            End Get
            Set
                Me.listIdField = value
                Me.RaisePropertyChanged("listId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property listName() As String
            Get
                Return Me.listNameField
            End Get
            Set
                Me.listNameField = value
                Me.RaisePropertyChanged("listName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property listDescription() As String
            Get
                Return Me.listDescriptionField
            End Get
            Set
                Me.listDescriptionField = value
                Me.RaisePropertyChanged("listDescription")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property values() As String
            Get
                Return Me.valuesField
            End Get
            Set
                Me.valuesField = value
                Me.RaisePropertyChanged("values")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
