' Declares the XML data contracts exchanged with the web service. They are reply classes with
' string code and error fields, list wrappers around arrays, a holder whose element name follows
' the runtime type of its value, enumerations whose member names are the XML text, and an abstract
' risk hierarchy. Every class with members keeps each value in a private field and raises
' PropertyChanged from the setter through a protected helper. XmlSerializer reads the Order,
' namespace and include attributes to fix element order, qualified names and the derived types it
' may meet, so renaming a member or enum value changes the XML on the wire.
Namespace RSAvant2

    ' Data types named by the proxy classes. Those with no member declared are not filled or read by
    ' any file of the project; XmlSerializer then writes them empty and skips their content on reading.

    ''' <summary>
    ''' Base of the replies that carry an error or a result. Its code element is written before the
    ''' members of the derived reply, as the replies that do not inherit it write code first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
    Public Class ApiResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds the reply code; while it is Nothing, XmlSerializer leaves the code element out of
        ''' the written XML, and a reply without that element reads back as Nothing.
        ''' </summary>
        Private codeField As String

        ''' <summary>
        ''' Once one member of a class carries an Order, XmlSerializer demands an Order on every
        ''' element member of that class, so a reply deriving from this one must number its own
        ''' members too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                ' Stores first and raises second, so a handler that reads code inside
                ' PropertyChanged sees the new value; the event fires on every assignment, also
                ' when the same string is set again or when the deserializer fills the property.
                Me.codeField = value
                Me.RaisePropertyChanged("code")
            End Set
        End Property

        ''' <summary>
        ''' Declared per class rather than shared through a common base, so handlers attached to one
        ''' object hear only changes to that object's own properties, not changes inside the objects
        ''' or arrays it holds.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters may call this before any
        ''' view subscribes; the name passed must equal the property name exactly, because bound
        ''' views match it as a string.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Writes code before error by its Order values, declaring both fields itself instead of
    ''' inheriting ApiResponse, and its XML type belongs to a different namespace from that of
    ''' ApiResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class VehicleAccessoriesResponse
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

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
                ' The literal is error without brackets: the brackets only let VB use the keyword
                ' as a name, and both the property name seen by bindings and the element name are
                ' plain error.
                Me.RaisePropertyChanged("error")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' AnonymousType marks this as a type declared inline in the schema, so it has no named XML
    ''' type of its own; it carries error and value in that order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class prepareCarQuoteFault
        Implements System.ComponentModel.INotifyPropertyChanged

        Private errorField As String
        Private valueField As String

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

        ''' <summary>
        ''' IsNullable makes a Nothing value be written as an empty element marked xsi:nil instead
        ''' of being left out, and such an element reads back as Nothing; error, lacking that flag,
        ''' is simply omitted when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1, IsNullable:=True)>
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("value")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' IncludeInSchema False keeps this enum out of any schema exported from these types;
    ''' XmlSerializer writes enum values by member name, so insuranceTypeId and productId are the
    ''' exact text and must match the service spelling.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", IncludeInSchema:=False)>
    Public Enum ItemChoiceType
        insuranceTypeId
        productId
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", IncludeInSchema:=False)>
    Public Enum ItemChoiceType1
        ''' <summary>
        ''' The brackets escape the VB keyword; the name XmlSerializer writes for this member is the
        ''' plain text error.
        ''' </summary>
        [error]
        url
    End Enum

    ''' <summary>
    ''' Same members as ItemChoiceType1, kept as a separate enum because it belongs to a different
    ''' XML namespace and XmlSerializer ties each type to one namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", IncludeInSchema:=False)>
    Public Enum ItemChoiceType2
        [error]
        url
    End Enum

    ''' <summary>
    ''' Three values for code, name and value; declaration order gives them the underlying numbers
    ''' 0, 1 and 2, while the XML carries only the names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema", IncludeInSchema:=False)>
    Public Enum ItemsChoiceType
        code
        name
        value
    End Enum

    ''' <summary>
    ''' Text matching none of quotation, preissuance or issuance makes XmlSerializer throw an
    ''' InvalidOperationException rather than yield a default; numbers follow declaration order, so
    ''' quotation is 0 and issuance is 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Enum Stage
        quotation
        preissuance
        issuance
    End Enum

    ''' <summary>
    ''' The default of a DogGender variable is 0, the value of male.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/home/XMLSchema")>
    Public Enum DogGender
        male
        female
    End Enum

    ''' <summary>
    ''' Member names are written verbatim as XML text, so names such as A1 or C1 must keep their
    ''' exact case; values follow declaration order, for example AM is 0, B is 4 and D is 8.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
    Public Enum PersonPermissionType
        AM
        A1
        A2
        A
        B
        C1
        C
        D1
        D
    End Enum

    ''' <summary>
    ''' With pdf as its only member, every ContractFileType value read from XML is pdf, and the
    ''' default value 0 is pdf as well.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>
    Public Enum ContractFileType
        pdf
    End Enum

    ''' <summary>
    ''' Wraps a repeated element in its own object so the whole list can sit in a reply as one typed
    ''' member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class InstallmentsApiList
        Implements System.ComponentModel.INotifyPropertyChanged

        Private installmentField As Installment()

        ''' <summary>
        ''' Passing an element name on an array property makes XmlSerializer write each array item
        ''' as its own installment element directly inside this object, with no extra container
        ''' element around the items.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("installment", Order:=0)>
        Public Property installment() As Installment()
            Get
                Return Me.installmentField
            End Get
            Set
                Me.installmentField = value
                ' Only replacing the whole array raises PropertyChanged; the getter hands out the
                ' stored array itself, so writing to one of its slots changes it in place and
                ' raises nothing.
                Me.RaisePropertyChanged("installment")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class PaymentTypesApiList
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds PaymentType1 items, the class declared further down with an integer id and a name.
        ''' </summary>
        Private paymentTypeField As PaymentType1()

        ''' <summary>
        ''' Each item is written as a paymentType element, the name set here rather than the class
        ''' name PaymentType1.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("paymentType", Order:=0)>
        Public Property paymentType() As PaymentType1()
            Get
                Return Me.paymentTypeField
            End Get
            Set
                Me.paymentTypeField = value
                Me.RaisePropertyChanged("paymentType")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class ProductCompanyList
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' As in the other list wrappers, the items appear as repeated product elements straight
        ''' under this object, named by the attribute, not by the class ProductCompany.
        ''' </summary>
        Private productField As ProductCompany()

        <System.Xml.Serialization.XmlElementAttribute("product", Order:=0)>
        Public Property product() As ProductCompany()
            Get
                Return Me.productField
            End Get
            Set
                Me.productField = value
                Me.RaisePropertyChanged("product")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class TuningList
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The tuning array is written as repeated tuning elements; a Nothing array writes no
        ''' tuning element at all.
        ''' </summary>
        Private tuningField As ProductTuning()

        <System.Xml.Serialization.XmlElementAttribute("tuning", Order:=0)>
        Public Property tuning() As ProductTuning()
            Get
                Return Me.tuningField
            End Get
            Set
                Me.tuningField = value
                Me.RaisePropertyChanged("tuning")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class PaymentType1
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' An Integer field always has a value, so id is always written, as 0 when never set, and a
        ''' reply missing the id element leaves it at 0.
        ''' </summary>
        Private idField As Integer
        Private nameField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("id")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds either of two alternative elements in one Object member; which element appears depends
    ''' on the runtime type of the stored value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>
    Public Class Base7Version1
        Implements System.ComponentModel.INotifyPropertyChanged

        Private itemField As Object

        ''' <summary>
        ''' Both attributes share Order 0 because they form one choice: XmlSerializer writes an
        ''' Integer as avantVersionCode and a String as base7code, so Item = 42 gives
        ''' avantVersionCode with text 42 while Item = "42" gives base7code. On reading, the element
        ''' name picks the type stored in Item. A value of any other type makes serialization throw.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("avantVersionCode", GetType(Integer), Order:=0),
         System.Xml.Serialization.XmlElementAttribute("base7code", GetType(String), Order:=0)>
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                ' The setter takes any Object and raises PropertyChanged under the name Item, the
                ' VB property name, not either XML element name.
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>
    Public Class NonBase7Accessory1
        Implements System.ComponentModel.INotifyPropertyChanged

        Private nameField As String
        Private valueField As String
        ''' <summary>
        ''' type is an Integer, so like id in PaymentType1 it is always written and reads as 0 when
        ''' its element is absent; name and value are strings and drop out when Nothing.
        ''' </summary>
        Private typeField As Integer

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("value")
            End Set
        End Property

        ''' <summary>
        ''' Order 2 puts type after name and value in the written XML; changing these numbers
        ''' reorders the elements on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property type() As Integer
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("type")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>
    Public Class Accessory1
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class BankAccount
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class BankData
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/home/XMLSchema")>
    Public Class PostalCodeTownAndAddress
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class PreissuanceProduct
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>
    Public Class OffersCoversResults
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class VehicleModelsList
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Public Class VehicleVersionsList
    End Class

    ''' <summary>
    ''' MustInherit stops direct instances, so the serializer can only write or read this risk as
    ''' one of the three classes named by XmlInclude. Those attributes tell XmlSerializer the types
    ''' exist, and it writes an xsi:type attribute naming the derived class whenever one fills a
    ''' property typed as this class. A further derived class needs its own XmlInclude here before
    ''' it can travel through such a property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PreissuanceAgriculturalMachineryRisk)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PreissuanceMotorbikeRisk)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PreissuanceAutosRisk)),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>
    Public MustInherit Class PreissuanceMotorRisk
        Inherits PreissuanceVehicleRisk
    End Class

    ''' <summary>
    ''' Declares nothing of its own, so it shares every inherited member with the other two risk
    ''' classes and differs from them in the XML only by the type name given in xsi:type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>
    Public Class PreissuanceAgriculturalMachineryRisk
        Inherits PreissuanceMotorRisk
    End Class

    ''' <summary>
    ''' Chosen on reading when the xsi:type attribute names PreissuanceMotorbikeRisk; XmlSerializer
    ''' matches that name against the XML type name, which here equals the class name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>
    Public Class PreissuanceMotorbikeRisk
        Inherits PreissuanceMotorRisk
    End Class

    ''' <summary>
    ''' Has no XmlInclude of its own; it reaches the serializer through the list on
    ''' PreissuanceMotorRisk, so dropping that entry stops autos risks from being written or read
    ''' through a property typed as that base.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"), System.SerializableAttribute(), System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>
    Public Class PreissuanceAutosRisk
        Inherits PreissuanceMotorRisk
    End Class

End Namespace
