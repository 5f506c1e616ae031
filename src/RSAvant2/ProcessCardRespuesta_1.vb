' Defines data classes that map to insurance risk and quote-tuning XML through XmlSerializer: two
' vehicle risk types that extend Risk1, two accessory shapes, and field/value tuning pairs grouped
' under a product company. Every property uses the same pattern. The getter returns a private
' backing field, and the setter stores the incoming value and then raises PropertyChanged with the
' property's own name, so bound listeners see each assignment. The XML attributes set element
' names, namespaces, element order and the handling of Nothing, and senders and readers of these
' objects depend on them. Companion Specified flags and the choice-identifier array only take
' effect when they are set together with the data property they govern.
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace RSAvant2

#Region "POLICY"

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
           System.SerializableAttribute(),
           System.Diagnostics.DebuggerStepThroughAttribute(),
           System.ComponentModel.DesignerCategoryAttribute("code"),
           System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>
    Partial Public Class MotorbikeRisk
        Inherits Risk1

        ''' <summary>
        ''' Backs base7, the first element of the risk (Order 0). The attribute leaves IsNullable at
        ''' False, so a Nothing value makes the element disappear instead of being written as nil.
        ''' </summary>
        Private base7Field As Base7Version1

        Private plateField As String

        ''' <summary>
        ''' Holds the registration date as a nullable Date. Whether the element appears at all
        ''' depends on matriculationDateFieldSpecified, not on HasValue alone.
        ''' </summary>
        Private matriculationDateField As System.Nullable(Of Date)

        ''' <summary>
        ''' Companion flag that XmlSerializer reads through matriculationDateSpecified. While it is
        ''' False the date element is skipped. When reading, the serializer sets it to True if the
        ''' element is present.
        ''' </summary>
        Private matriculationDateFieldSpecified As Boolean

        ''' <summary>
        ''' A plain Date with no Specified companion, so it is always serialized. An unset value
        ''' goes out as Date.MinValue, written as 0001-01-01 under the xs:date mapping.
        ''' </summary>
        Private purchaseDateField As Date

        Private postalCodeField As String

        ''' <summary>
        ''' Integer fields like this one default to 0 and are always emitted, so the receiver cannot
        ''' tell a real 0 from a value that was never supplied.
        ''' </summary>
        Private townIdField As Integer

        Private garageTypeField As Integer

        Private yearKilometersField As Integer

        Private habitualDriverField As Person

        Private ownerField As Person

        Private previousPlateField As String

        Private previousPolicyField As String

        Private previousCompanyDgsCodeField As String

        Private totalYearsInsuredField As Integer

        Private yearsInPreviousCompanyNumField As Integer

        Private yearsWithoutAccidentsNumField As Integer

        Private lastFiveYearsAccidentsField As Integer

        ''' <summary>
        ''' Lets lastFiveYearsAccidents distinguish "absent" from 0. For example, a value of 2 with
        ''' this flag False writes nothing, and the same value with the flag True writes an element
        ''' containing 2.
        ''' </summary>
        Private lastFiveYearsAccidentsFieldSpecified As Boolean

        Private driverExperienceField As String

        Private previousBase7Field As Base7Version1

        ''' <summary>
        ''' Element type is NonBase7Accessory1, a different type from the NonBase7Accessory class
        ''' declared further down. Changing one does not change the other.
        ''' </summary>
        Private nonBase7accessoriesField As NonBase7Accessory1()

        ''' <summary>
        ''' Every serialized member carries an explicit Order, running from base7 at 0 to
        ''' nonBase7accessories at 19, and XmlSerializer writes and expects elements in that
        ''' sequence. Once Order is used, a newly added serialized member without Order makes the
        ''' serializer refuse the type.
        ''' </summary>
        <XmlElementAttribute(Order:=0)>
        Public Property base7() As Base7Version1
            Get
                Return Me.base7Field
            End Get
            Set
                Me.base7Field = value
                ' The notification is raised after the field is updated, so a handler that reads
                ' base7 sees the new value. It is raised on every assignment, including one that
                ' stores the same object again.
                Me.RaisePropertyChanged("base7")
            End Set
        End Property

        ''' <summary>
        ''' IsNullable True means a Nothing plate is written as an element marked xsi:nil="true"
        ''' rather than being dropped, so the element still appears at Order 1.
        ''' </summary>
        <XmlElementAttribute(IsNullable:=True, Order:=1)>
        Public Property plate() As String
            Get
                Return Me.plateField
            End Get
            Set
                Me.plateField = value
                Me.RaisePropertyChanged("plate")
            End Set
        End Property

        ''' <summary>
        ''' DataType "date" writes only the calendar part of the value, so a time such as 14:30 is
        ''' discarded. IsNullable True means that when matriculationDateSpecified is True and the
        ''' value is Nothing, the element is written as xsi:nil.
        ''' </summary>
        <XmlElementAttribute(DataType:="date", IsNullable:=True, Order:=2)>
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
        ''' XmlIgnore keeps this flag itself out of the XML. The serializer still finds it by the
        ''' member-name-plus-Specified convention. A caller that assigns matriculationDate must also
        ''' set this to True, or the date is left out of the output without any error.
        ''' </summary>
        <XmlIgnoreAttribute>
        Public Property matriculationDateSpecified() As Boolean
            Get
                Return Me.matriculationDateFieldSpecified
            End Get
            Set
                Me.matriculationDateFieldSpecified = value
                Me.RaisePropertyChanged("matriculationDateSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Always written, and only as a date. Unlike matriculationDate it has no way to be omitted
        ''' or nil.
        ''' </summary>
        <XmlElementAttribute(DataType:="date", Order:=3)>
        Public Property purchaseDate() As Date
            Get
                Return Me.purchaseDateField
            End Get
            Set
                Me.purchaseDateField = value
                Me.RaisePropertyChanged("purchaseDate")
            End Set
        End Property

        ''' <summary>
        ''' Qualified with the ws schema namespace instead of the car namespace declared on the
        ''' type. A reader must look for postalCode and townId in that other namespace.
        ''' </summary>
        <XmlElementAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=4)>
        Public Property postalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("postalCode")
            End Set
        End Property

        <XmlElementAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=5)>
        Public Property townId() As Integer
            Get
                Return Me.townIdField
            End Get
            Set
                Me.townIdField = value
                Me.RaisePropertyChanged("townId")
            End Set
        End Property

        ''' <summary>
        ''' Coded integer with no range check in the setter. Any Integer value is stored and
        ''' serialized as given.
        ''' </summary>
        <XmlElementAttribute(Order:=6)>
        Public Property garageType() As Integer
            Get
                Return Me.garageTypeField
            End Get
            Set
                Me.garageTypeField = value
                Me.RaisePropertyChanged("garageType")
            End Set
        End Property

        <XmlElementAttribute(Order:=7)>
        Public Property yearKilometers() As Integer
            Get
                Return Me.yearKilometersField
            End Get
            Set
                Me.yearKilometersField = value
                Me.RaisePropertyChanged("yearKilometers")
            End Set
        End Property

        ''' <summary>
        ''' Written as a nested Person element at Order 8. A Nothing driver leaves the element out
        ''' because IsNullable is not set.
        ''' </summary>
        <XmlElementAttribute(Order:=8)>
        Public Property habitualDriver() As Person
            Get
                Return Me.habitualDriverField
            End Get
            Set
                Me.habitualDriverField = value
                Me.RaisePropertyChanged("habitualDriver")
            End Set
        End Property

        <XmlElementAttribute(Order:=9)>
        Public Property owner() As Person
            Get
                Return Me.ownerField
            End Get
            Set
                Me.ownerField = value
                Me.RaisePropertyChanged("owner")
            End Set
        End Property

        ''' <summary>
        ''' The three previous* strings are independent. Each one that is Nothing is omitted on its
        ''' own, while the others still appear in their Order positions.
        ''' </summary>
        <XmlElementAttribute(Order:=10)>
        Public Property previousPlate() As String
            Get
                Return Me.previousPlateField
            End Get
            Set
                Me.previousPlateField = value
                Me.RaisePropertyChanged("previousPlate")
            End Set
        End Property

        <XmlElementAttribute(Order:=11)>
        Public Property previousPolicy() As String
            Get
                Return Me.previousPolicyField
            End Get
            Set
                Me.previousPolicyField = value
                Me.RaisePropertyChanged("previousPolicy")
            End Set
        End Property

        <XmlElementAttribute(Order:=12)>
        Public Property previousCompanyDgsCode() As String
            Get
                Return Me.previousCompanyDgsCodeField
            End Get
            Set
                Me.previousCompanyDgsCodeField = value
                Me.RaisePropertyChanged("previousCompanyDgsCode")
            End Set
        End Property

        ''' <summary>
        ''' The year counters are stored without any cross-check. For example,
        ''' yearsInPreviousCompanyNum 5 with totalYearsInsured 3 is accepted and sent unchanged.
        ''' </summary>
        <XmlElementAttribute(Order:=13)>
        Public Property totalYearsInsured() As Integer
            Get
                Return Me.totalYearsInsuredField
            End Get
            Set
                Me.totalYearsInsuredField = value
                Me.RaisePropertyChanged("totalYearsInsured")
            End Set
        End Property

        <XmlElementAttribute(Order:=14)>
        Public Property yearsInPreviousCompanyNum() As Integer
            Get
                Return Me.yearsInPreviousCompanyNumField
            End Get
            Set
                Me.yearsInPreviousCompanyNumField = value
                Me.RaisePropertyChanged("yearsInPreviousCompanyNum")
            End Set
        End Property

        <XmlElementAttribute(Order:=15)>
        Public Property yearsWithoutAccidentsNum() As Integer
            Get
                Return Me.yearsWithoutAccidentsNumField
            End Get
            Set
                Me.yearsWithoutAccidentsNumField = value
                Me.RaisePropertyChanged("yearsWithoutAccidentsNum")
            End Set
        End Property

        <XmlElementAttribute(Order:=16)>
        Public Property lastFiveYearsAccidents() As Integer
            Get
                Return Me.lastFiveYearsAccidentsField
            End Get
            Set
                Me.lastFiveYearsAccidentsField = value
                Me.RaisePropertyChanged("lastFiveYearsAccidents")
            End Set
        End Property

        ''' <summary>
        ''' Same Specified convention as matriculationDateSpecified. It must be set to True for
        ''' lastFiveYearsAccidents to be serialized.
        ''' </summary>
        <XmlIgnoreAttribute>
        Public Property lastFiveYearsAccidentsSpecified() As Boolean
            Get
                Return Me.lastFiveYearsAccidentsFieldSpecified
            End Get
            Set
                Me.lastFiveYearsAccidentsFieldSpecified = value
                Me.RaisePropertyChanged("lastFiveYearsAccidentsSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Present on MotorbikeRisk only, at Order 17. AutosRisk uses that Order slot for
        ''' yearsWithoutAccidentsNum instead.
        ''' </summary>
        <XmlElementAttribute(Order:=17)>
        Public Property driverExperience() As String
            Get
                Return Me.driverExperienceField
            End Get
            Set
                Me.driverExperienceField = value
                Me.RaisePropertyChanged("driverExperience")
            End Set
        End Property

        ''' <summary>
        ''' Uses the same Base7Version1 type as base7 and follows the same rule: a Nothing value
        ''' omits the element.
        ''' </summary>
        <XmlElementAttribute(Order:=18)>
        Public Property previousBase7() As Base7Version1
            Get
                Return Me.previousBase7Field
            End Get
            Set
                Me.previousBase7Field = value
                Me.RaisePropertyChanged("previousBase7")
            End Set
        End Property

        ''' <summary>
        ''' IsNullable True on the array means a Nothing array writes the nonBase7accessories
        ''' wrapper with xsi:nil, and an empty array writes an empty wrapper. Each entry becomes an
        ''' accessory child element. Nothing entries are skipped because the item attribute has
        ''' IsNullable False.
        ''' </summary>
        <XmlArrayAttribute(IsNullable:=True, Order:=19)>
        <XmlArrayItemAttribute("accessory", IsNullable:=False)>
        Public Property nonBase7accessories() As NonBase7Accessory1()
            Get
                Return Me.nonBase7accessoriesField
            End Get
            Set
                Me.nonBase7accessoriesField = value
                Me.RaisePropertyChanged("nonBase7accessories")
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
           System.SerializableAttribute(),
           System.Diagnostics.DebuggerStepThroughAttribute(),
           System.ComponentModel.DesignerCategoryAttribute("code"),
           System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>
    Partial Public Class AutosRisk
        Inherits Risk1

        ''' <summary>
        ''' Same shape as MotorbikeRisk, with these differences: trailer is added at Order 6,
        ''' occasionalDriver at 11, and accessories at 19, while driverExperience and previousBase7
        ''' are absent. Every later Order shifts as a result. For example, garageType moves from 6
        ''' to 7 and lastFiveYearsAccidents from 16 to 18.
        ''' </summary>
        Private base7Field As Base7Version1

        Private plateField As String

        Private matriculationDateField As System.Nullable(Of Date)

        Private matriculationDateFieldSpecified As Boolean

        Private purchaseDateField As Date

        Private postalCodeField As String

        Private townIdField As Integer

        ''' <summary>
        ''' A Boolean with no Specified companion, so it is always written as true or false. False
        ''' is indistinguishable from "not given".
        ''' </summary>
        Private trailerField As Boolean

        Private garageTypeField As Integer

        Private yearKilometersField As Integer

        Private habitualDriverField As Person

        Private ownerField As Person

        ''' <summary>
        ''' A third Person reference, serialized after owner at Order 11 and omitted when Nothing.
        ''' </summary>
        Private occasionalDriverField As Person

        Private previousPlateField As String

        Private previousPolicyField As String

        Private previousCompanyDgsCodeField As String

        Private totalYearsInsuredField As Integer

        Private yearsInPreviousCompanyNumField As Integer

        Private yearsWithoutAccidentsNumField As Integer

        Private lastFiveYearsAccidentsField As Integer

        Private lastFiveYearsAccidentsFieldSpecified As Boolean

        ''' <summary>
        ''' Element type is Accessory1, distinct from the Accessory class declared in this file.
        ''' </summary>
        Private accessoriesField As Accessory1()

        Private nonBase7accessoriesField As NonBase7Accessory1()

        <XmlElementAttribute(Order:=0)>
        Public Property base7() As Base7Version1
            Get
                Return Me.base7Field
            End Get
            Set
                Me.base7Field = value
                Me.RaisePropertyChanged("base7")
            End Set
        End Property

        <XmlElementAttribute(IsNullable:=True, Order:=1)>
        Public Property plate() As String
            Get
                Return Me.plateField
            End Get
            Set
                Me.plateField = value
                Me.RaisePropertyChanged("plate")
            End Set
        End Property

        <XmlElementAttribute(DataType:="date", IsNullable:=True, Order:=2)>
        Public Property matriculationDate() As System.Nullable(Of Date)
            Get
                Return Me.matriculationDateField
            End Get
            Set
                Me.matriculationDateField = value
                Me.RaisePropertyChanged("matriculationDate")
            End Set
        End Property

        <XmlIgnoreAttribute>
        Public Property matriculationDateSpecified() As Boolean
            Get
                Return Me.matriculationDateFieldSpecified
            End Get
            Set
                Me.matriculationDateFieldSpecified = value
                Me.RaisePropertyChanged("matriculationDateSpecified")
            End Set
        End Property

        <XmlElementAttribute(DataType:="date", Order:=3)>
        Public Property purchaseDate() As Date
            Get
                Return Me.purchaseDateField
            End Get
            Set
                Me.purchaseDateField = value
                Me.RaisePropertyChanged("purchaseDate")
            End Set
        End Property

        <XmlElementAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=4)>
        Public Property postalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("postalCode")
            End Set
        End Property

        <XmlElementAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=5)>
        Public Property townId() As Integer
            Get
                Return Me.townIdField
            End Get
            Set
                Me.townIdField = value
                Me.RaisePropertyChanged("townId")
            End Set
        End Property

        ''' <summary>
        ''' Inserted between townId and garageType, which is why AutosRisk's Order numbers diverge
        ''' from MotorbikeRisk's from here on.
        ''' </summary>
        <XmlElementAttribute(Order:=6)>
        Public Property trailer() As Boolean
            Get
                Return Me.trailerField
            End Get
            Set
                Me.trailerField = value
                Me.RaisePropertyChanged("trailer")
            End Set
        End Property

        <XmlElementAttribute(Order:=7)>
        Public Property garageType() As Integer
            Get
                Return Me.garageTypeField
            End Get
            Set
                Me.garageTypeField = value
                Me.RaisePropertyChanged("garageType")
            End Set
        End Property

        <XmlElementAttribute(Order:=8)>
        Public Property yearKilometers() As Integer
            Get
                Return Me.yearKilometersField
            End Get
            Set
                Me.yearKilometersField = value
                Me.RaisePropertyChanged("yearKilometers")
            End Set
        End Property

        <XmlElementAttribute(Order:=9)>
        Public Property habitualDriver() As Person
            Get
                Return Me.habitualDriverField
            End Get
            Set
                Me.habitualDriverField = value
                Me.RaisePropertyChanged("habitualDriver")
            End Set
        End Property

        <XmlElementAttribute(Order:=10)>
        Public Property owner() As Person
            Get
                Return Me.ownerField
            End Get
            Set
                Me.ownerField = value
                Me.RaisePropertyChanged("owner")
            End Set
        End Property

        <XmlElementAttribute(Order:=11)>
        Public Property occasionalDriver() As Person
            Get
                Return Me.occasionalDriverField
            End Get
            Set
                Me.occasionalDriverField = value
                Me.RaisePropertyChanged("occasionalDriver")
            End Set
        End Property

        <XmlElementAttribute(Order:=12)>
        Public Property previousPlate() As String
            Get
                Return Me.previousPlateField
            End Get
            Set
                Me.previousPlateField = value
                Me.RaisePropertyChanged("previousPlate")
            End Set
        End Property

        <XmlElementAttribute(Order:=13)>
        Public Property previousPolicy() As String
            Get
                Return Me.previousPolicyField
            End Get
            Set
                Me.previousPolicyField = value
                Me.RaisePropertyChanged("previousPolicy")
            End Set
        End Property

        <XmlElementAttribute(Order:=14)>
        Public Property previousCompanyDgsCode() As String
            Get
                Return Me.previousCompanyDgsCodeField
            End Get
            Set
                Me.previousCompanyDgsCodeField = value
                Me.RaisePropertyChanged("previousCompanyDgsCode")
            End Set
        End Property

        <XmlElementAttribute(Order:=15)>
        Public Property totalYearsInsured() As Integer
            Get
                Return Me.totalYearsInsuredField
            End Get
            Set
                Me.totalYearsInsuredField = value
                Me.RaisePropertyChanged("totalYearsInsured")
            End Set
        End Property

        <XmlElementAttribute(Order:=16)>
        Public Property yearsInPreviousCompanyNum() As Integer
            Get
                Return Me.yearsInPreviousCompanyNumField
            End Get
            Set
                Me.yearsInPreviousCompanyNumField = value
                Me.RaisePropertyChanged("yearsInPreviousCompanyNum")
            End Set
        End Property

        <XmlElementAttribute(Order:=17)>
        Public Property yearsWithoutAccidentsNum() As Integer
            Get
                Return Me.yearsWithoutAccidentsNumField
            End Get
            Set
                Me.yearsWithoutAccidentsNumField = value
                Me.RaisePropertyChanged("yearsWithoutAccidentsNum")
            End Set
        End Property

        <XmlElementAttribute(Order:=18)>
        Public Property lastFiveYearsAccidents() As Integer
            Get
                Return Me.lastFiveYearsAccidentsField
            End Get
            Set
                Me.lastFiveYearsAccidentsField = value
                Me.RaisePropertyChanged("lastFiveYearsAccidents")
            End Set
        End Property

        <XmlIgnoreAttribute>
        Public Property lastFiveYearsAccidentsSpecified() As Boolean
            Get
                Return Me.lastFiveYearsAccidentsFieldSpecified
            End Get
            Set
                Me.lastFiveYearsAccidentsFieldSpecified = value
                Me.RaisePropertyChanged("lastFiveYearsAccidentsSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Both arrays name their items "accessory". A reader can tell them apart only by the
        ''' wrapper element, accessories at Order 19 or nonBase7accessories at Order 20.
        ''' </summary>
        <XmlArrayAttribute(IsNullable:=True, Order:=19)>
        <XmlArrayItemAttribute("accessory", IsNullable:=False)>
        Public Property accessories() As Accessory1()
            Get
                Return Me.accessoriesField
            End Get
            Set
                Me.accessoriesField = value
                Me.RaisePropertyChanged("accessories")
            End Set
        End Property

        <XmlArrayAttribute(IsNullable:=True, Order:=20)>
        <XmlArrayItemAttribute("accessory", IsNullable:=False)>
        Public Property nonBase7accessories() As NonBase7Accessory1()
            Get
                Return Me.nonBase7accessoriesField
            End Get
            Set
                Me.nonBase7accessoriesField = value
                Me.RaisePropertyChanged("nonBase7accessories")
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
           System.SerializableAttribute(),
           System.Diagnostics.DebuggerStepThroughAttribute(),
           System.ComponentModel.DesignerCategoryAttribute("code"),
           System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Partial Public Class NonBase7Accessory
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged


        ''' <summary>
        ''' None of this class's properties carry XML attributes, so each is written under its
        ''' property name. A Nothing string is left out.
        ''' </summary>
        Private nameField As String

        Private valueField As String

        Private typeField As Integer

        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property

        ''' <summary>
        ''' Inside this setter the bare name value refers to the implicit setter parameter, which
        ''' shadows the property. The assignment therefore stores the incoming value rather than
        ''' reading the property.
        ''' </summary>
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
        ''' Integer code with no Specified companion, so it is always written and defaults to 0.
        ''' </summary>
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

        ''' <summary>
        ''' Protected so derived classes can raise the event. With no subscribers, RaiseEvent does
        ''' nothing, so setters are cheap when nothing is bound.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
           System.SerializableAttribute(),
           System.Diagnostics.DebuggerStepThroughAttribute(),
           System.ComponentModel.DesignerCategoryAttribute("code"),
           System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>
    Partial Public Class Accessory
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Items and ItemsElementName are parallel arrays. Items(i) holds the text, and
        ''' ItemsElementName(i) says whether that text is written as a code, name or value element.
        ''' </summary>
        Private itemsField() As String

        Private itemsElementNameField() As ItemsChoiceType

        ''' <summary>
        ''' All three element mappings share Order 0, so together they form one repeating choice
        ''' slot. For example, two entries whose ItemsChoiceType members match code and name produce
        ''' a code element followed by a name element, in array order.
        ''' </summary>
        <XmlElementAttribute(GetType(String), ElementName:="code", Order:=0),
         XmlElementAttribute(GetType(String), ElementName:="name", Order:=0),
         XmlElementAttribute(GetType(String), ElementName:="value", Order:=0),
         XmlChoiceIdentifierAttribute("ItemsElementName")>
        Public Property Items() As String()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
                Me.RaisePropertyChanged("Items")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this array from becoming its own element. The serializer reads it
        ''' through XmlChoiceIdentifier, and when deserializing fills it in step with Items. Its
        ''' length and order must match Items for each string to get the right element name.
        ''' </summary>
        <XmlElementAttribute("ItemsElementName", Order:=1),
         XmlIgnoreAttribute()>
        Public Property ItemsElementName() As ItemsChoiceType()
            Get
                Return Me.itemsElementNameField
            End Get
            Set
                Me.itemsElementNameField = value
                Me.RaisePropertyChanged("ItemsElementName")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

#End Region

#Region "QUOTE"

#Region "NEW"

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
           System.SerializableAttribute(),
           System.Diagnostics.DebuggerStepThroughAttribute(),
           System.ComponentModel.DesignerCategoryAttribute("code"),
           System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
    Partial Public Class TuningValue
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A simple field/value pair, written in Order 0 then 1. Either string left as Nothing is
        ''' omitted from the output.
        ''' </summary>
        Private fieldField As String

        Private valueField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property field() As String
            Get
                Return Me.fieldField
            End Get
            Set
                Me.fieldField = value
                Me.RaisePropertyChanged("field")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set
                ' As in NonBase7Accessory, value here is the setter parameter, which shadows the
                ' property of the same name.
                Me.valueField = value
                Me.RaisePropertyChanged("value")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
           System.SerializableAttribute(),
           System.Diagnostics.DebuggerStepThroughAttribute(),
           System.ComponentModel.DesignerCategoryAttribute("code"),
           System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
    Partial Public Class ProductCompanyTuning
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Identifies the product company that the grouped tuning values apply to. Being an
        ''' Integer, it is always written, as 0 when unset.
        ''' </summary>
        Private productCompanyField As Integer

        Private tuningValuesField As TuningValue()

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property productCompany() As Integer
            Get
                Return Me.productCompanyField
            End Get
            Set
                Me.productCompanyField = value
                Me.RaisePropertyChanged("productCompany")
            End Set
        End Property

        ''' <summary>
        ''' XmlArray without IsNullable means a Nothing array omits the tuningValues wrapper
        ''' entirely, unlike the nil wrappers used for accessory arrays. Nothing entries inside the
        ''' array are skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>
        <System.Xml.Serialization.XmlArrayItemAttribute("tuningValue", IsNullable:=False)>
        Public Property tuningValues() As TuningValue()
            Get
                Return Me.tuningValuesField
            End Get
            Set
                Me.tuningValuesField = value
                Me.RaisePropertyChanged("tuningValues")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same notification helper as in the other classes. Each setter calls it after storing the
        ''' value, passing the property name exactly as declared.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

#End Region

#End Region

End Namespace
