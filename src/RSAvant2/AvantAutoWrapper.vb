' Defines the quotation result data that XmlSerializer reads from and writes to XML in the quoting
' web service's schema namespace. QuotationResults sits at the top of these types and holds arrays
' of company results and of ProductCompanyTuningWarnings. QuotationResultPrice holds one Modality,
' one Installment1 and one PaymentType. Every property works the same way: the setter stores the
' value in its private backing field, then calls RaisePropertyChanged with the property's own name
' so that bound views or listeners see the change. Some optional value-type elements have an
' XmlIgnore'd Specified flag, which decides whether the element is written and records whether it
' was read.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ServiceModel
Imports System.Xml.Serialization


Namespace RSAvant2

    '''<remarks/>
    <Serializable(), GeneratedCode("System.Xml", "4.8.4161.0"), DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")> _
    Partial Public Class QuotationResultPrice
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' Value-type field with no Specified partner, so the serializer always writes priceId, and
        ''' it stays 0 when the element is missing from incoming XML.
        ''' </summary>
        Private priceIdField As Integer

        Private companyPriceIdField As String

        ''' <summary>
        ''' Because the modality property is marked IsNullable, a null here is written as an empty
        ''' element carrying xsi:nil rather than being left out.
        ''' </summary>
        Private modalityField As Modality

        ''' <summary>
        ''' installment has no IsNullable setting, so a null here makes the serializer omit the
        ''' installment element entirely.
        ''' </summary>
        Private installmentField As Installment1

        Private paymentTypeField As PaymentType

        Private firstBillField As Double

        ''' <summary>
        ''' otherBills reaches the XML only when otherBillsFieldSpecified is True, so a Double of 0
        ''' is never mistaken for a sent value.
        ''' </summary>
        Private otherBillsField As Double

        ''' <summary>
        ''' Flag for otherBills. Setting otherBills to 12.5 while this stays False serializes no
        ''' otherBills element at all, so callers must set both.
        ''' </summary>
        Private otherBillsFieldSpecified As Boolean

        Private issuableField As Boolean

        ''' <summary>
        ''' Same Specified pairing as otherBills. On read the serializer sets it True only when an
        ''' issuable element was present, which is the only way to tell an explicit False from an
        ''' absent one.
        ''' </summary>
        Private issuableFieldSpecified As Boolean

        Private priceCompanyDataField As Boolean

        ''' <summary>
        ''' priceCompanyData and confirmedPrice follow the same pair rule, and each flag must be
        ''' kept in step with its value.
        ''' </summary>
        Private priceCompanyDataFieldSpecified As Boolean

        ''' <summary>
        ''' observations has no IsNullable attribute, so a null string leaves the element out, while
        ''' companyPriceId, which is nullable, is written as nil.
        ''' </summary>
        Private observationsField As String

        Private confirmedPriceField As Boolean

        Private confirmedPriceFieldSpecified As Boolean

        ''' <summary>
        ''' The XmlArray IsNullable attribute on this property means a null array is written as a
        ''' nil wrapper element, and a non-null array becomes a wrapper with one
        ''' additionalInformation child per entry.
        ''' </summary>
        Private additionalInformationListField As AdditionalInformation()

        ''' <summary>
        ''' Uses the same wrapper and item element names as additionalInformationList. The two
        ''' arrays are told apart only by their wrapper element names.
        ''' </summary>
        Private additionalInformationWarningListField As AdditionalInformation()

        '''<remarks/>
        Public Property priceId() As Integer
            Get
                Return Me.priceIdField
            End Get
            Set(ByVal value As Integer)
                ' The field is stored before the event is raised, so any handler that reads
                ' priceId already sees the new value. The event fires even when the value is
                ' unchanged.
                Me.priceIdField = value
                ' The string must match the property name exactly. If it does not, listeners are
                ' told about a property that does not exist and bindings do not refresh.
                Me.RaisePropertyChanged("priceId")
            End Set
        End Property

        '''<remarks/>
        <XmlElement(IsNullable:=True)>
        Public Property companyPriceId() As String
            Get
                Return Me.companyPriceIdField
            End Get
            Set(ByVal value As String)
                Me.companyPriceIdField = value
                Me.RaisePropertyChanged("companyPriceId")
            End Set
        End Property

        '''<remarks/>
        <XmlElement(IsNullable:=True)>
        Public Property modality() As Modality
            Get
                Return Me.modalityField
            End Get
            Set(ByVal value As Modality)
                ' A listener on this object gets no event when members of the nested Modality
                ' change. Those events come only from the Modality instance itself.
                Me.modalityField = value
                Me.RaisePropertyChanged("modality")
            End Set
        End Property

        '''<remarks/>
        Public Property installment() As Installment1
            Get
                Return Me.installmentField
            End Get
            Set(ByVal value As Installment1)
                Me.installmentField = value
                Me.RaisePropertyChanged("installment")
            End Set
        End Property

        '''<remarks/>
        Public Property paymentType() As PaymentType
            Get
                Return Me.paymentTypeField
            End Get
            Set(ByVal value As PaymentType)
                Me.paymentTypeField = value
                Me.RaisePropertyChanged("paymentType")
            End Set
        End Property

        '''<remarks/>
        Public Property firstBill() As Double
            Get
                Return Me.firstBillField
            End Get
            Set(ByVal value As Double)
                Me.firstBillField = value
                Me.RaisePropertyChanged("firstBill")
            End Set
        End Property

        '''<remarks/>
        Public Property otherBills() As Double
            Get
                Return Me.otherBillsField
            End Get
            Set(ByVal value As Double)
                ' Setting the value does not touch otherBillsSpecified, so the change shows in
                ' memory but not in the serialized XML until the flag is also set.
                Me.otherBillsField = value
                Me.RaisePropertyChanged("otherBills")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnore()>
        Public Property otherBillsSpecified() As Boolean
            Get
                ' XmlSerializer reads this before writing otherBills. XmlIgnore keeps the flag
                ' itself out of the XML.
                Return Me.otherBillsFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                ' The serializer calls this setter when it reads an otherBills element, so a
                ' PropertyChanged event also fires during deserialization.
                Me.otherBillsFieldSpecified = value
                Me.RaisePropertyChanged("otherBillsSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property issuable() As Boolean
            Get
                Return Me.issuableField
            End Get
            Set(ByVal value As Boolean)
                Me.issuableField = value
                Me.RaisePropertyChanged("issuable")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnore()>
        Public Property issuableSpecified() As Boolean
            Get
                Return Me.issuableFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.issuableFieldSpecified = value
                Me.RaisePropertyChanged("issuableSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property priceCompanyData() As Boolean
            Get
                Return Me.priceCompanyDataField
            End Get
            Set(ByVal value As Boolean)
                Me.priceCompanyDataField = value
                Me.RaisePropertyChanged("priceCompanyData")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnore()>
        Public Property priceCompanyDataSpecified() As Boolean
            Get
                Return Me.priceCompanyDataFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.priceCompanyDataFieldSpecified = value
                Me.RaisePropertyChanged("priceCompanyDataSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property observations() As String
            Get
                Return Me.observationsField
            End Get
            Set(ByVal value As String)
                Me.observationsField = value
                Me.RaisePropertyChanged("observations")
            End Set
        End Property

        '''<remarks/>
        Public Property confirmedPrice() As Boolean
            Get
                Return Me.confirmedPriceField
            End Get
            Set(ByVal value As Boolean)
                Me.confirmedPriceField = value
                Me.RaisePropertyChanged("confirmedPrice")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnore()>
        Public Property confirmedPriceSpecified() As Boolean
            Get
                Return Me.confirmedPriceFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.confirmedPriceFieldSpecified = value
                Me.RaisePropertyChanged("confirmedPriceSpecified")
            End Set
        End Property

        '''<remarks/>
        <XmlArray(IsNullable:=True)>
        <XmlArrayItem("additionalInformation", IsNullable:=False)>
        Public Property additionalInformationList() As AdditionalInformation()
            Get
                ' Returns the stored array itself, so a caller who edits its entries changes this
                ' object's data without any PropertyChanged event.
                Return Me.additionalInformationListField
            End Get
            Set(ByVal value As AdditionalInformation())
                ' Only replacing the whole array raises the event. Assigning into an index of the
                ' old array does not.
                Me.additionalInformationListField = value
                Me.RaisePropertyChanged("additionalInformationList")
            End Set
        End Property

        '''<remarks/>
        <XmlArray(IsNullable:=True)>
        <XmlArrayItem("additionalInformation", IsNullable:=False)>
        Public Property additionalInformationWarningList() As AdditionalInformation()
            Get
                Return Me.additionalInformationWarningListField
            End Get
            Set(ByVal value As AdditionalInformation())
                Me.additionalInformationWarningListField = value
                Me.RaisePropertyChanged("additionalInformationWarningList")
            End Set
        End Property

        ''' <summary>
        ''' Every property setter in this class raises this event. Handlers run synchronously on the
        ''' thread that called the setter.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Me is passed as the sender. RaiseEvent does nothing when no handler is attached, so
            ' setters work normally on objects nobody observes.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    '''<remarks/>
    <Serializable(), GeneratedCode("System.Xml", "4.8.4161.0"), DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")> _
    Partial Public Class Modality

        Implements INotifyPropertyChanged

        ''' <summary>
        ''' None of Modality's value-type members has a Specified flag, so id, rating and deductible
        ''' are always written and read back as 0 when their elements are missing.
        ''' </summary>
        Private idField As Integer

        Private nameField As String

        Private ratingField As Integer

        Private ratingDescriptionField As String

        Private differentialDescriptionField As String

        Private differentialDescription2Field As String

        Private reportNameField As String

        Private reportDescriptionField As String

        ''' <summary>
        ''' Written even when 0, because no flag controls whether it is sent.
        ''' </summary>
        Private deductibleField As Double

        ''' <summary>
        ''' Has no IsNullable attribute, so a null productModality is omitted from the XML rather
        ''' than sent as nil.
        ''' </summary>
        Private productModalityField As ProductModality

        '''<remarks/>
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set(ByVal value As Integer)
                Me.idField = value
                Me.RaisePropertyChanged("id")
            End Set
        End Property

        '''<remarks/>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property

        '''<remarks/>
        Public Property rating() As Integer
            Get
                Return Me.ratingField
            End Get
            Set(ByVal value As Integer)
                Me.ratingField = value
                Me.RaisePropertyChanged("rating")
            End Set
        End Property

        '''<remarks/>
        Public Property ratingDescription() As String
            Get
                Return Me.ratingDescriptionField
            End Get
            Set(ByVal value As String)
                Me.ratingDescriptionField = value
                Me.RaisePropertyChanged("ratingDescription")
            End Set
        End Property

        '''<remarks/>
        Public Property differentialDescription() As String
            Get
                Return Me.differentialDescriptionField
            End Get
            Set(ByVal value As String)
                Me.differentialDescriptionField = value
                Me.RaisePropertyChanged("differentialDescription")
            End Set
        End Property

        '''<remarks/>
        Public Property differentialDescription2() As String
            Get
                Return Me.differentialDescription2Field
            End Get
            Set(ByVal value As String)
                Me.differentialDescription2Field = value
                Me.RaisePropertyChanged("differentialDescription2")
            End Set
        End Property

        '''<remarks/>
        Public Property reportName() As String
            Get
                Return Me.reportNameField
            End Get
            Set(ByVal value As String)
                Me.reportNameField = value
                Me.RaisePropertyChanged("reportName")
            End Set
        End Property

        '''<remarks/>
        Public Property reportDescription() As String
            Get
                Return Me.reportDescriptionField
            End Get
            Set(ByVal value As String)
                Me.reportDescriptionField = value
                Me.RaisePropertyChanged("reportDescription")
            End Set
        End Property

        '''<remarks/>
        Public Property deductible() As Double
            Get
                Return Me.deductibleField
            End Get
            Set(ByVal value As Double)
                ' deductible is stored and announced like every other member. No range check is
                ' applied, so negative values pass through unchanged.
                Me.deductibleField = value
                Me.RaisePropertyChanged("deductible")
            End Set
        End Property

        '''<remarks/>
        Public Property productModality() As ProductModality
            Get
                Return Me.productModalityField
            End Get
            Set(ByVal value As ProductModality)
                Me.productModalityField = value
                Me.RaisePropertyChanged("productModality")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Mirrors QuotationResultPrice: this event is separate and fires only for Modality's
            ' own setters.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    '''<remarks/>
    <Serializable(), GeneratedCode("System.Xml", "4.8.4161.0"), DebuggerStepThrough(), DesignerCategory("code"), XmlType(TypeName:="Installment", [Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")> _
    Partial Public Class Installment1

        Implements INotifyPropertyChanged

        ''' <summary>
        ''' XmlType TypeName maps this class to the schema type Installment. Renaming the class
        ''' leaves the XML unchanged, but changing TypeName does not.
        ''' </summary>
        Private idField As Integer

        Private nameField As String

        ''' <summary>
        ''' Stored as given with no validation, so zero or negative counts are accepted here.
        ''' </summary>
        Private installmentsField As Integer

        '''<remarks/>
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set(ByVal value As Integer)
                Me.idField = value
                Me.RaisePropertyChanged("id")
            End Set
        End Property

        '''<remarks/>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property

        '''<remarks/>
        Public Property installments() As Integer
            Get
                Return Me.installmentsField
            End Get
            Set(ByVal value As Integer)
                Me.installmentsField = value
                Me.RaisePropertyChanged("installments")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    '''<remarks/>
    <Serializable(), GeneratedCode("System.Xml", "4.8.4161.0"), DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")> _
    Partial Public Class PaymentType

        Implements INotifyPropertyChanged

        ''' <summary>
        ''' PaymentType carries only an identifier and a display name, and both are written on every
        ''' serialization.
        ''' </summary>
        Private idField As Integer

        Private nameField As String

        '''<remarks/>
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set(ByVal value As Integer)
                Me.idField = value
                Me.RaisePropertyChanged("id")
            End Set
        End Property

        '''<remarks/>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    '''<remarks/>
    <Serializable(), GeneratedCode("System.Xml", "4.8.4161.0"), DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")> _
    Partial Public Class ProductCompanyTuningWarnings

        Implements INotifyPropertyChanged

        ''' <summary>
        ''' Order values 0, 1 and 2 fix the element sequence to productCompanyId,
        ''' productCompanyName, warnings. Once one member uses Order, XmlSerializer requires every
        ''' serialized member of the type to use it, so any new property here needs an Order value.
        ''' </summary>
        Private productCompanyIdField As Integer

        Private productCompanyNameField As String

        ''' <summary>
        ''' Each string becomes its own warning child inside the wrapper element. Null entries are
        ''' not written as nil items.
        ''' </summary>
        Private warningsField As String()

        '''<remarks/>
        <XmlElement(Order:=0)>
        Public Property productCompanyId() As Integer
            Get
                Return Me.productCompanyIdField
            End Get
            Set(ByVal value As Integer)
                Me.productCompanyIdField = value
                Me.RaisePropertyChanged("productCompanyId")
            End Set
        End Property

        '''<remarks/>
        <XmlElement(Order:=1)>
        Public Property productCompanyName() As String
            Get
                Return Me.productCompanyNameField
            End Get
            Set(ByVal value As String)
                Me.productCompanyNameField = value
                Me.RaisePropertyChanged("productCompanyName")
            End Set
        End Property

        '''<remarks/>
        <XmlArray(Order:=2)>
        <XmlArrayItem("warning", IsNullable:=False)>
        Public Property warnings() As String()
            Get
                ' Returns the live array, so in-place edits bypass the change event.
                Return Me.warningsField
            End Get
            Set(ByVal value As String())
                Me.warningsField = value
                Me.RaisePropertyChanged("warnings")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    '''<remarks/>
    <Serializable(), GeneratedCode("System.Xml", "4.8.4161.0"), DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")> _
    Partial Public Class QuotationResults

        Implements INotifyPropertyChanged

        ''' <summary>
        ''' Unlike the price and warning types, none of QuotationResults' scalar members has a
        ''' Specified flag, so quotationId is always serialized.
        ''' </summary>
        Private quotationIdField As Integer

        Private quotationURLField As String

        ''' <summary>
        ''' The mainProductsResults property has no XmlArray IsNullable setting, so a null array
        ''' drops the element, while complementaryProductsResults and preissueResultsList write a
        ''' nil element instead.
        ''' </summary>
        Private mainProductsResultsField As QuotationCompanyResults()

        Private complementaryProductsResultsField As QuotationCompanyResults()

        ''' <summary>
        ''' Each entry is written as a productCompanyWarnings element inside the tuningDataWarnings
        ''' wrapper. A null array omits the wrapper.
        ''' </summary>
        Private tuningDataWarningsField As ProductCompanyTuningWarnings()

        ''' <summary>
        ''' The item name resultsList is shared with both product-result arrays, so entries are
        ''' matched to an array by the wrapper element, not by the item element.
        ''' </summary>
        Private preissueResultsListField As PreissueCompanyResults()

        '''<remarks/>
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
        Public Property quotationURL() As String
            Get
                Return Me.quotationURLField
            End Get
            Set(ByVal value As String)
                Me.quotationURLField = value
                Me.RaisePropertyChanged("quotationURL")
            End Set
        End Property

        '''<remarks/>
        <XmlArrayItem("resultsList", IsNullable:=False)>
        Public Property mainProductsResults() As QuotationCompanyResults()
            Get
                ' The caller gets the stored array itself, so entries added or edited through it
                ' skip the PropertyChanged event.
                Return Me.mainProductsResultsField
            End Get
            Set(ByVal value As QuotationCompanyResults())
                Me.mainProductsResultsField = value
                Me.RaisePropertyChanged("mainProductsResults")
            End Set
        End Property

        '''<remarks/>
        <XmlArray(IsNullable:=True)>
        <XmlArrayItem("resultsList", IsNullable:=False)>
        Public Property complementaryProductsResults() As QuotationCompanyResults()
            Get
                Return Me.complementaryProductsResultsField
            End Get
            Set(ByVal value As QuotationCompanyResults())
                ' A nil wrapper element in incoming XML leaves this property null, so readers
                ' should check for null before looping over it.
                Me.complementaryProductsResultsField = value
                Me.RaisePropertyChanged("complementaryProductsResults")
            End Set
        End Property

        '''<remarks/>
        <XmlArrayItem("productCompanyWarnings", IsNullable:=False)>
        Public Property tuningDataWarnings() As ProductCompanyTuningWarnings()
            Get
                Return Me.tuningDataWarningsField
            End Get
            Set(ByVal value As ProductCompanyTuningWarnings())
                Me.tuningDataWarningsField = value
                Me.RaisePropertyChanged("tuningDataWarnings")
            End Set
        End Property

        '''<remarks/>
        <XmlArray(IsNullable:=True)>
        <XmlArrayItem("resultsList", IsNullable:=False)>
        Public Property preissueResultsList() As PreissueCompanyResults()
            Get
                Return Me.preissueResultsListField
            End Get
            Set(ByVal value As PreissueCompanyResults())
                Me.preissueResultsListField = value
                Me.RaisePropertyChanged("preissueResultsList")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same pattern as the other types here: the event fires after the field is stored, and
            ' only when a handler is attached.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


End Namespace
