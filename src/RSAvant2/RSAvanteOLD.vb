' Data classes that XmlSerializer maps to and from the XML of a pricing web service: a
' ProductResult holds a ProductCompany, a ResultPrice and lists of AdditionalInformation, and the
' ResultPrice in turn holds a Modality1 (with its ProductModality), an Installment and a
' PaymentType1. Every class keeps its values in private backing fields, and every property setter
' stores the value and then raises PropertyChanged with the property's own name, so bound
' listeners learn of each assignment. Value-type members that may be absent from the XML are
' paired with an XmlIgnore Boolean named after them plus "Specified". XmlSerializer writes such an
' element only when that flag is True, and sets the flag when it reads the element. The classes
' are bound to two different XML namespaces, so a type's attribute decides which namespace its
' elements are read from and written to.
Imports System.Xml.Serialization

Namespace RSAvant2
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="Modality", [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")> _
Public Class Modality1
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Integer with no Specified companion, so it is always serialized; an unset id goes out as 0,
    ''' and XML lacking the element leaves it at 0.
    ''' </summary>
    Private idField As Integer

    ''' <summary>
    ''' A Nothing string is left out of the XML entirely rather than written as an empty element.
    ''' </summary>
    Private nameField As String

    ''' <summary>
    ''' Only reaches the XML when ratingFieldSpecified is True, so a rating of 0 and a missing
    ''' rating stay distinguishable.
    ''' </summary>
    Private ratingField As Integer

    ''' <summary>
    ''' Backs ratingSpecified; it starts False, so a new instance writes no rating until the flag is
    ''' set.
    ''' </summary>
    Private ratingFieldSpecified As Boolean

    Private ratingDescriptionField As String

    ''' <summary>
    ''' Nested object whose own type attribute places its child elements in the other of the two
    ''' namespaces used here, not in Modality1's.
    ''' </summary>
    Private productModalityField As ProductModality

    Private differentialDescriptionField As String

    Private differentialDescription2Field As String

    ''' <summary>
    ''' Double with no Specified flag, so it is written on every serialization; 0 is sent when
    ''' nothing was assigned.
    ''' </summary>
    Private deductibleField As Double

    '''<remarks/>
    Public Property id() As Integer
        Get
            Return Me.idField
        End Get
        Set
            ' The field is assigned before the event fires so a handler that reads id back sees
            ' the new value; the event fires even when the value did not change.
            Me.idField = value
            Me.RaisePropertyChanged("id")
        End Set
    End Property

    '''<remarks/>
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
    Public Property rating() As Integer
        Get
            Return Me.ratingField
        End Get
        Set
            ' Assigning rating does not touch ratingSpecified: setting rating = 3 while the flag
            ' stays False still produces no rating element, so callers must set both.
            Me.ratingField = value
            Me.RaisePropertyChanged("rating")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ratingSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag out of the XML itself; XmlSerializer finds it only through
            ' the "rating" plus "Specified" naming pattern, so renaming either member breaks the
            ' pairing.
            Return Me.ratingFieldSpecified
        End Get
        Set
            Me.ratingFieldSpecified = value
            Me.RaisePropertyChanged("ratingSpecified")
        End Set
    End Property

    '''<remarks/>
    Public Property ratingDescription() As String
        Get
            Return Me.ratingDescriptionField
        End Get
        Set
            Me.ratingDescriptionField = value
            Me.RaisePropertyChanged("ratingDescription")
        End Set
    End Property

    '''<remarks/>
    Public Property productModality() As ProductModality
        Get
            Return Me.productModalityField
        End Get
        Set
            ' Stores the reference as given, so later edits made through the caller's
            ' ProductModality object also show up here without any PropertyChanged from Modality1.
            Me.productModalityField = value
            Me.RaisePropertyChanged("productModality")
        End Set
    End Property

    '''<remarks/>
    Public Property differentialDescription() As String
        Get
            Return Me.differentialDescriptionField
        End Get
        Set
            Me.differentialDescriptionField = value
            Me.RaisePropertyChanged("differentialDescription")
        End Set
    End Property

    '''<remarks/>
    Public Property differentialDescription2() As String
        Get
            Return Me.differentialDescription2Field
        End Get
        Set
            Me.differentialDescription2Field = value
            Me.RaisePropertyChanged("differentialDescription2")
        End Set
    End Property

    '''<remarks/>
    Public Property deductible() As Double
        Get
            Return Me.deductibleField
        End Get
        Set
            Me.deductibleField = value
            Me.RaisePropertyChanged("deductible")
        End Set
    End Property

    ''' <summary>
    ''' Declaring the event makes VB create the hidden PropertyChangedEvent delegate field that
    ''' RaisePropertyChanged reads.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Copying the delegate into a local first means the Nothing test and the invoke see the
        ' same handler list even if a handler is removed in between.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' VB evaluates Is before Not, so this reads as Not (propertyChanged Is Nothing): handlers
        ' are called only when at least one is subscribed.
        If (Not (propertyChanged) Is Nothing) Then
            ' Handlers run synchronously on the thread that assigned the property, in subscription
            ' order; an exception from one handler propagates out of the setter and skips the
            ' rest.
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")> _
Public Class ProductModality
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Bound to the older of the two namespaces, which is the one Modality1.productModality is read
    ''' and written in.
    ''' </summary>
    Private idField As Integer

    Private nameField As String

    '''<remarks/>
    Public Property id() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("id")
        End Set
    End Property

    '''<remarks/>
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            ' Like every setter in these classes, there is no validation, so Nothing or any string
            ' is stored as is.
            Me.nameField = value
            Me.RaisePropertyChanged("name")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Same snapshot-then-invoke pattern as in Modality1; each class carries its own copy
        ' because the classes share no base type besides Object.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")> _
Public Class ResultPrice
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private idField As Integer

    ''' <summary>
    ''' Governs whether id is written; a price built in code with idSpecified False sends no id at
    ''' all, even when id holds a nonzero value.
    ''' </summary>
    Private idFieldSpecified As Boolean

    ''' <summary>
    ''' Kept as a string even though id is an Integer, so any text the service supplies is carried
    ''' through unchanged.
    ''' </summary>
    Private companyPriceIdField As String

    ''' <summary>
    ''' References the Modality1 class, whose XML type name is Modality; the "1" suffix exists only
    ''' on the VB side.
    ''' </summary>
    Private modalityField As Modality1

    Private installmentField As Installment

    ''' <summary>
    ''' PaymentType1 is a separate class; only the reference is stored here.
    ''' </summary>
    Private paymentTypeField As PaymentType1

    ''' <summary>
    ''' No Specified flag, so firstBill is always written while otherBills can be omitted.
    ''' </summary>
    Private firstBillField As Double

    Private otherBillsField As Double

    ''' <summary>
    ''' Backs otherBillsSpecified; reading XML that contains otherBills sets it True, and XML
    ''' without it leaves otherBills at 0 and the flag False.
    ''' </summary>
    Private otherBillsFieldSpecified As Boolean

    '''<remarks/>
    Public Property id() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("id")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property idSpecified() As Boolean
        Get
            Return Me.idFieldSpecified
        End Get
        Set
            Me.idFieldSpecified = value
            Me.RaisePropertyChanged("idSpecified")
        End Set
    End Property

    '''<remarks/>
    Public Property companyPriceId() As String
        Get
            Return Me.companyPriceIdField
        End Get
        Set
            Me.companyPriceIdField = value
            Me.RaisePropertyChanged("companyPriceId")
        End Set
    End Property

    '''<remarks/>
    Public Property modality() As Modality1
        Get
            Return Me.modalityField
        End Get
        Set
            Me.modalityField = value
            Me.RaisePropertyChanged("modality")
        End Set
    End Property

    '''<remarks/>
    Public Property installment() As Installment
        Get
            Return Me.installmentField
        End Get
        Set
            Me.installmentField = value
            Me.RaisePropertyChanged("installment")
        End Set
    End Property

    '''<remarks/>
    Public Property paymentType() As PaymentType1
        Get
            Return Me.paymentTypeField
        End Get
        Set
            Me.paymentTypeField = value
            Me.RaisePropertyChanged("paymentType")
        End Set
    End Property

    '''<remarks/>
    Public Property firstBill() As Double
        Get
            Return Me.firstBillField
        End Get
        Set
            ' Doubles are written in the culture-invariant XML number format regardless of the
            ' machine's regional settings.
            Me.firstBillField = value
            Me.RaisePropertyChanged("firstBill")
        End Set
    End Property

    '''<remarks/>
    Public Property otherBills() As Double
        Get
            Return Me.otherBillsField
        End Get
        Set
            Me.otherBillsField = value
            Me.RaisePropertyChanged("otherBills")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property otherBillsSpecified() As Boolean
        Get
            Return Me.otherBillsFieldSpecified
        End Get
        Set
            Me.otherBillsFieldSpecified = value
            Me.RaisePropertyChanged("otherBillsSpecified")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Reads the hidden event field generated for this class's PropertyChanged, not one shared
        ' with other classes.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")> _
Public Class Installment
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private idField As Integer

    Private nameField As String

    ''' <summary>
    ''' Integer count with no Specified flag, so it is written as 0 when never set.
    ''' </summary>
    Private installmentsField As Integer

    '''<remarks/>
    Public Property id() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("id")
        End Set
    End Property

    '''<remarks/>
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
    Public Property installments() As Integer
        Get
            Return Me.installmentsField
        End Get
        Set
            ' The count is not checked against name or any other member; any Integer, including
            ' negatives, is accepted.
            Me.installmentsField = value
            Me.RaisePropertyChanged("installments")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Same snapshot pattern; raising from inside a handler is allowed because the local copy
        ' is not affected by subscriptions changed during the call.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")> _
Public Class ProductCompany
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The product's identifier; ProductResult.product points to this class.
    ''' </summary>
    Private idField As Integer

    ''' <summary>
    ''' Text element with no length or content rules applied by the class.
    ''' </summary>
    Private descriptionField As String

    '''<remarks/>
    Public Property id() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("id")
        End Set
    End Property

    '''<remarks/>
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
        ' Same pattern as the other classes; it fires for both id and description with the exact
        ' property name string.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")> _
Public Class ProductResult
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Every serialized member of this class carries an explicit Order; XmlSerializer requires that
    ''' once any member uses Order, all of them do, and it writes and expects elements in that
    ''' sequence.
    ''' </summary>
    Private companyNameField As String

    Private productField As ProductCompany

    Private companyResultIdField As String

    ''' <summary>
    ''' Serialized with the xs:date type, so only the calendar date is written and any time of day
    ''' is dropped.
    ''' </summary>
    Private expirationProjectDateField As Date

    ''' <summary>
    ''' Date is a value type, so this flag is what tells an unset date apart from the default date
    ''' value.
    ''' </summary>
    Private expirationProjectDateFieldSpecified As Boolean

    ''' <summary>
    ''' When the price reference is Nothing, no price element is written.
    ''' </summary>
    Private priceField As ResultPrice

    ''' <summary>
    ''' Paired with priceCompanyDataFieldSpecified; False with the flag set is written as false,
    ''' while an unset flag writes nothing.
    ''' </summary>
    Private priceCompanyDataField As Boolean

    Private priceCompanyDataFieldSpecified As Boolean

    ''' <summary>
    ''' Paired with issuableFieldSpecified, which follows the same rule as the other flags in this
    ''' class.
    ''' </summary>
    Private issuableField As Boolean

    Private issuableFieldSpecified As Boolean

    Private observationsField As String

    ''' <summary>
    ''' Serialized as a wrapper element named conditions holding one condition element per string; a
    ''' Nothing array writes no wrapper at all.
    ''' </summary>
    Private conditionsField() As String

    ''' <summary>
    ''' Paired with confirmedPriceFieldSpecified to keep an absent value apart from an explicit
    ''' false.
    ''' </summary>
    Private confirmedPriceField As Boolean

    Private confirmedPriceFieldSpecified As Boolean

    ''' <summary>
    ''' The items' namespace is set on the property to match the namespace on
    ''' AdditionalInformation's own type.
    ''' </summary>
    Private additionalInformationListField() As AdditionalInformation

    ''' <summary>
    ''' Same shape as additionalInformationListField, kept in a separate list and written after it.
    ''' </summary>
    Private additionalInformationWarningListField() As AdditionalInformation

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
    Public Property companyName() As String
        Get
            Return Me.companyNameField
        End Get
        Set
            Me.companyNameField = value
            Me.RaisePropertyChanged("companyName")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
    Public Property product() As ProductCompany
        Get
            Return Me.productField
        End Get
        Set
            Me.productField = value
            Me.RaisePropertyChanged("product")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
    Public Property companyResultId() As String
        Get
            Return Me.companyResultIdField
        End Get
        Set
            Me.companyResultIdField = value
            Me.RaisePropertyChanged("companyResultId")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)> _
    Public Property expirationProjectDate() As Date
        Get
            ' Reading back gives midnight on the stored date, since xs:date carries no time part.
            Return Me.expirationProjectDateField
        End Get
        Set
            Me.expirationProjectDateField = value
            Me.RaisePropertyChanged("expirationProjectDate")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property expirationProjectDateSpecified() As Boolean
        Get
            Return Me.expirationProjectDateFieldSpecified
        End Get
        Set
            Me.expirationProjectDateFieldSpecified = value
            Me.RaisePropertyChanged("expirationProjectDateSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
    Public Property price() As ResultPrice
        Get
            Return Me.priceField
        End Get
        Set
            Me.priceField = value
            Me.RaisePropertyChanged("price")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
    Public Property priceCompanyData() As Boolean
        Get
            Return Me.priceCompanyDataField
        End Get
        Set
            Me.priceCompanyDataField = value
            Me.RaisePropertyChanged("priceCompanyData")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property priceCompanyDataSpecified() As Boolean
        Get
            Return Me.priceCompanyDataFieldSpecified
        End Get
        Set
            Me.priceCompanyDataFieldSpecified = value
            Me.RaisePropertyChanged("priceCompanyDataSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
    Public Property issuable() As Boolean
        Get
            Return Me.issuableField
        End Get
        Set
            ' Setting issuable alone leaves issuableSpecified as it was; to send issuable = False
            ' explicitly, the flag must also be set True.
            Me.issuableField = value
            Me.RaisePropertyChanged("issuable")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property issuableSpecified() As Boolean
        Get
            Return Me.issuableFieldSpecified
        End Get
        Set
            Me.issuableFieldSpecified = value
            Me.RaisePropertyChanged("issuableSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)> _
    Public Property observations() As String
        Get
            Return Me.observationsField
        End Get
        Set
            Me.observationsField = value
            Me.RaisePropertyChanged("observations")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=8), _
     System.Xml.Serialization.XmlArrayItemAttribute("condition", IsNullable:=False)> _
    Public Property conditions() As String()
        Get
            ' Returns the stored array itself, so changing its elements in place raises no
            ' PropertyChanged; only assigning a new array does.
            Return Me.conditionsField
        End Get
        Set
            Me.conditionsField = value
            Me.RaisePropertyChanged("conditions")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)> _
    Public Property confirmedPrice() As Boolean
        Get
            Return Me.confirmedPriceField
        End Get
        Set
            Me.confirmedPriceField = value
            Me.RaisePropertyChanged("confirmedPrice")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property confirmedPriceSpecified() As Boolean
        Get
            Return Me.confirmedPriceFieldSpecified
        End Get
        Set
            Me.confirmedPriceFieldSpecified = value
            Me.RaisePropertyChanged("confirmedPriceSpecified")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=10, IsNullable:=True), _
     System.Xml.Serialization.XmlArrayItemAttribute("additionalInformation", [Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema", IsNullable:=False)> _
    Public Property additionalInformationList() As AdditionalInformation()
        Get
            ' An empty array and Nothing serialize differently: the first as an empty wrapper, the
            ' second as a nil-marked wrapper.
            Return Me.additionalInformationListField
        End Get
        Set
            Me.additionalInformationListField = value
            Me.RaisePropertyChanged("additionalInformationList")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=11, IsNullable:=True), _
     System.Xml.Serialization.XmlArrayItemAttribute("additionalInformation", [Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema", IsNullable:=False)> _
    Public Property additionalInformationWarningList() As AdditionalInformation()
        Get
            ' Uses the same item element name and namespace as additionalInformationList; only the
            ' wrapper element name and its Order position tell the two lists apart.
            Return Me.additionalInformationWarningListField
        End Get
        Set
            Me.additionalInformationWarningListField = value
            Me.RaisePropertyChanged("additionalInformationWarningList")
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
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")> _
Public Class AdditionalInformation
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Each element here has an explicit Order, so the four fields must appear in the sequence
    ''' name, json, shortText, text.
    ''' </summary>
    Private nameField As String

    ''' <summary>
    ''' Held as plain text; nothing in this class parses or validates it as JSON.
    ''' </summary>
    Private jsonField As String

    Private shortTextField As String

    ''' <summary>
    ''' Stored separately from shortText; the class does not derive one from the other.
    ''' </summary>
    Private textField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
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
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
    Public Property json() As String
        Get
            Return Me.jsonField
        End Get
        Set
            Me.jsonField = value
            Me.RaisePropertyChanged("json")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
    Public Property shortText() As String
        Get
            Return Me.shortTextField
        End Get
        Set
            Me.shortTextField = value
            Me.RaisePropertyChanged("shortText")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
    Public Property text() As String
        Get
            Return Me.textField
        End Get
        Set
            Me.textField = value
            Me.RaisePropertyChanged("text")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Same snapshot-then-invoke pattern as the other classes, so an AdditionalInformation
        ' inside a list reports its own changes, not changes to the list holding it.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")> _
Public Class IssuanceState
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Integer id written on every serialization, as with the other id fields lacking a Specified
    ''' flag.
    ''' </summary>
    Private idField As Integer

    Private nameField As String

    '''<remarks/>
    Public Property id() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("id")
        End Set
    End Property

    '''<remarks/>
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("name")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' As in the other classes, notifications are not batched: every assignment raises its own
        ' event.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

End Namespace
