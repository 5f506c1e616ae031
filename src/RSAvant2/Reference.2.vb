' Data classes that carry per-company quotation results in XML messages. PreissueCompanyResults
' groups one main QuotationCompanyResults with an array of complementary ones, and each
' QuotationCompanyResults carries a QuotationTaskState plus an array of prices. The XmlSerializer
' fills these objects when a response is read, and callers fill them before one is written. Every
' property setter stores its value and then raises PropertyChanged with that property's own name,
' so bound views refresh. The three classes share no state; each instance only links to the child
' objects assigned to it.
Namespace RSAvant2

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public Class PreissueCompanyResults
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private nameField As String

        Private mainPriceField As QuotationCompanyResults

        Private complementaryProductsResultsField() As QuotationCompanyResults

        ''' <summary>
        ''' Marked nullable, so a Nothing name is written as an empty element flagged xsi:nil="true"
        ''' rather than being left out, and such an element reads back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property

        Public Property mainPrice() As QuotationCompanyResults
            Get
                Return Me.mainPriceField
            End Get
            Set
                Me.mainPriceField = value
                Me.RaisePropertyChanged("mainPrice")
            End Set
        End Property

        ''' <summary>
        ''' The array is wrapped in one complementaryProductsResults element whose children are each
        ''' named resultsList. A Nothing array is written as a nil wrapper, while Nothing entries
        ''' inside the array are skipped because item nullability is off.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true),  _
         System.Xml.Serialization.XmlArrayItemAttribute("resultsList", IsNullable:=false)>  _
        Public Property complementaryProductsResults() As QuotationCompanyResults()
            Get
                Return Me.complementaryProductsResultsField
            End Get
            Set
                Me.complementaryProductsResultsField = value
                Me.RaisePropertyChanged("complementaryProductsResults")
            End Set
        End Property

        ''' <summary>
        ''' Raised after every assignment through a property, even when the new value equals the old
        ''' one, so handlers may see repeated notices.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Passes the name as given, so it must match the property name exactly or bindings
        ''' listening for that property will not refresh; RaiseEvent does nothing when no handler is
        ''' attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public Class QuotationCompanyResults
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private companyNameField As String

        Private producCompanyIdField As Integer

        Private productCompanyNameField As String

        Private companyResultIdField As String

        Private stateField As QuotationTaskState

        Private pricesField() As QuotationResultPrice

        Private messageField As String

        Public Property companyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set
                Me.companyNameField = value
                Me.RaisePropertyChanged("companyName")
            End Set
        End Property

        ''' <summary>
        ''' A plain Integer with no Specified flag, so a response that omits this element leaves it
        ''' at 0, and that cannot be told apart from a sent 0.
        ''' </summary>
        Public Property producCompanyId() As Integer
            Get
                Return Me.producCompanyIdField
            End Get
            Set
                Me.producCompanyIdField = value
                Me.RaisePropertyChanged("producCompanyId")
            End Set
        End Property

        Public Property productCompanyName() As String
            Get
                Return Me.productCompanyNameField
            End Get
            Set
                Me.productCompanyNameField = value
                Me.RaisePropertyChanged("productCompanyName")
            End Set
        End Property

        Public Property companyResultId() As String
            Get
                Return Me.companyResultIdField
            End Get
            Set
                Me.companyResultIdField = value
                Me.RaisePropertyChanged("companyResultId")
            End Set
        End Property

        ''' <summary>
        ''' Holds a reference to a QuotationTaskState object. Replacing the object raises "state"
        ''' here, but changing id or description inside it raises only the child's own
        ''' PropertyChanged.
        ''' </summary>
        Public Property state() As QuotationTaskState
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("state")
            End Set
        End Property

        ''' <summary>
        ''' Same wrapping as the complementary results: one prices element holding priceList items,
        ''' written as nil when the array is Nothing, with Nothing entries left out.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true),  _
         System.Xml.Serialization.XmlArrayItemAttribute("priceList", IsNullable:=false)>  _
        Public Property prices() As QuotationResultPrice()
            Get
                Return Me.pricesField
            End Get
            Set
                Me.pricesField = value
                Me.RaisePropertyChanged("prices")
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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public Class QuotationTaskState
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private idField As Integer

        Private descriptionField As String

        ''' <summary>
        ''' id and description arrive together inside one state element; neither has a Specified
        ''' flag, so a missing id reads as 0.
        ''' </summary>
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("id")
            End Set
        End Property

        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("description")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
