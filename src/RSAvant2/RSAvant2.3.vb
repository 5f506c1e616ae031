' Defines XML-serializable data classes that describe an insured vehicle (an agricultural machine,
' a motorbike or a car), its previous policy, its claims history, and the result of issuing a
' policy. XmlSerializer moves the data: it writes or reads each public property as a child
' element, in the position set by that property's Order, and each optional value-typed element is
' written only when its paired ...Specified flag is True. The three vehicle classes derive from
' RiskSummary and share LastPolicySummary and SinistersHistorySummary as nested elements.
' IssuanceSummary stands alone and uses a different XML namespace. Every setter stores the value
' and then raises a property-change notification with the property's name, so bound views see each
' assignment.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace RSAvant2
    
    ''' <summary>
    ''' XmlType puts this type's elements in the vehicle schema namespace, which it shares with the
    ''' motorbike, car, previous-policy and claims classes. Changing that namespace changes every
    ''' element name the serializer writes or expects. DebuggerStepThrough makes the debugger step
    ''' over these accessors. Compared with the other vehicle classes, this one has the three
    ''' trailer members and no garage type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
    Public Class AgriculturalMachinerySummary
        Inherits bdGestionSeltefen.RSAvant2.RiskSummary
        
        ''' <summary>
        ''' Backing fields hold the values. The XML shape comes only from the attributes on the
        ''' public properties, so renaming a field has no effect on the serialized form.
        ''' </summary>
        Private modelField As String
        
        Private plateField As String
        
        ''' <summary>
        ''' A plain Boolean with no Specified partner, so its element is always written, as false
        ''' when it was never set.
        ''' </summary>
        Private trailerField As Boolean
        
        Private useTrailerLess750Field As Boolean
        
        ''' <summary>
        ''' Paired with useTrailerLess750Field. XmlSerializer writes that element only while this
        ''' flag is True, and sets the flag to True when reading finds the element.
        ''' </summary>
        Private useTrailerLess750FieldSpecified As Boolean
        
        ''' <summary>
        ''' When the element is absent on read, this stays 0 and trailerMaxWeightFieldSpecified
        ''' stays False. That is how a reader tells an absent weight from a real weight of 0.
        ''' </summary>
        Private trailerMaxWeightField As Double
        
        Private trailerMaxWeightFieldSpecified As Boolean
        
        Private matriculationDateField As Date
        
        Private matriculationDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Unlike matriculationDate, this has no Specified flag, so it is always written. When
        ''' never set, it is written as the day of Date.MinValue.
        ''' </summary>
        Private purchaseDateField As Date
        
        Private postalCodeField As String
        
        Private townField As String
        
        ''' <summary>
        ''' Held as text, so the serializer does not check that it is numeric. Any string, including
        ''' an empty one, round-trips unchanged.
        ''' </summary>
        Private yearKilometersField As String
        
        ''' <summary>
        ''' These references stay Nothing until they are assigned or read from XML. Code that reads
        ''' them must allow for a missing owner, driver, previous policy or claims history.
        ''' </summary>
        Private ownerField As PersonSummary
        
        Private habitualDriverField As PersonSummary
        
        Private occasionalDriverField As PersonSummary
        
        Private lastPolicyField As LastPolicySummary
        
        Private sinistersHistoryField As SinistersHistorySummary
        
        ''' <summary>
        ''' The Order values 0 to 14 fix the sequence of elements on write and the sequence expected
        ''' on read. Once one member of a type has an Order, XmlSerializer requires it on every
        ''' element member of that type. A new property therefore needs its own Order, and inserting
        ''' one in the middle means renumbering the properties after it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
                ' The notification comes from RaisePropertyChanged, which is inherited from
                ' RiskSummary. It fires on every assignment, even when the new value equals the
                ' old one.
                Me.RaisePropertyChanged("model")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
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
        ''' Because the elements are ordered, the trailer flag must appear after plate and before
        ''' useTrailerLess750 in incoming XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property trailer() As Boolean
            Get
                Return Me.trailerField
            End Get
            Set
                Me.trailerField = value
                Me.RaisePropertyChanged("trailer")
            End Set
        End Property
        
        ''' <summary>
        ''' For example, setting useTrailerLess750 = True while useTrailerLess750Specified stays
        ''' False writes no element, so a reader sees the value as absent. Both must be set for the
        ''' value to go out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property useTrailerLess750() As Boolean
            Get
                Return Me.useTrailerLess750Field
            End Get
            Set
                Me.useTrailerLess750Field = value
                Me.RaisePropertyChanged("useTrailerLess750")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer finds it only by the
        ''' exact name of the value property followed by Specified, so renaming either property
        ''' breaks the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property useTrailerLess750Specified() As Boolean
            Get
                Return Me.useTrailerLess750FieldSpecified
            End Get
            Set
                Me.useTrailerLess750FieldSpecified = value
                Me.RaisePropertyChanged("useTrailerLess750Specified")
            End Set
        End Property
        
        ''' <summary>
        ''' Written through culture-invariant number formatting. For example, 1500.5 is written as
        ''' 1500.5 whatever the thread culture, and NaN or infinity come out as the XML Schema
        ''' tokens rather than numbers.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property trailerMaxWeight() As Double
            Get
                Return Me.trailerMaxWeightField
            End Get
            Set
                Me.trailerMaxWeightField = value
                Me.RaisePropertyChanged("trailerMaxWeight")
            End Set
        End Property
        
        ''' <summary>
        ''' Each assignment raises its own notification, separate from the one for trailerMaxWeight.
        ''' Setting both therefore raises two events.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property trailerMaxWeightSpecified() As Boolean
            Get
                Return Me.trailerMaxWeightFieldSpecified
            End Get
            Set
                Me.trailerMaxWeightFieldSpecified = value
                Me.RaisePropertyChanged("trailerMaxWeightSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType date writes only the calendar day and drops the time of day. A value holding an
        ''' afternoon time reads back as midnight of the same day.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=5)>  _
        Public Property matriculationDate() As Date
            Get
                Return Me.matriculationDateField
            End Get
            Set
                Me.matriculationDateField = value
                Me.RaisePropertyChanged("matriculationDate")
            End Set
        End Property
        
        ''' <summary>
        ''' Leave this False to omit the matriculation date entirely. Setting matriculationDate
        ''' alone does not switch it on.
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
        
        ''' <summary>
        ''' Always written, so an unset purchase date goes out as the day of Date.MinValue instead
        ''' of being left out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=6)>  _
        Public Property purchaseDate() As Date
            Get
                Return Me.purchaseDateField
            End Get
            Set
                Me.purchaseDateField = value
                Me.RaisePropertyChanged("purchaseDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property postalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("postalCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property town() As String
            Get
                Return Me.townField
            End Get
            Set
                Me.townField = value
                Me.RaisePropertyChanged("town")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property yearKilometers() As String
            Get
                Return Me.yearKilometersField
            End Get
            Set
                Me.yearKilometersField = value
                Me.RaisePropertyChanged("yearKilometers")
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing reference writes no element, and an absent element on read leaves the property
        ''' as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property owner() As PersonSummary
            Get
                Return Me.ownerField
            End Get
            Set
                Me.ownerField = value
                Me.RaisePropertyChanged("owner")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property habitualDriver() As PersonSummary
            Get
                Return Me.habitualDriverField
            End Get
            Set
                Me.habitualDriverField = value
                Me.RaisePropertyChanged("habitualDriver")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property occasionalDriver() As PersonSummary
            Get
                Return Me.occasionalDriverField
            End Get
            Set
                Me.occasionalDriverField = value
                Me.RaisePropertyChanged("occasionalDriver")
            End Set
        End Property
        
        ''' <summary>
        ''' Replacing the whole previous-policy object raises a notification here. Changing a
        ''' property inside the nested object raises only that object's own event, which nothing
        ''' here forwards.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property lastPolicy() As LastPolicySummary
            Get
                Return Me.lastPolicyField
            End Get
            Set
                Me.lastPolicyField = value
                Me.RaisePropertyChanged("lastPolicy")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element in the sequence. Any element that follows it in incoming XML is outside
        ''' this type's declared order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property sinistersHistory() As SinistersHistorySummary
            Get
                Return Me.sinistersHistoryField
            End Get
            Set
                Me.sinistersHistoryField = value
                Me.RaisePropertyChanged("sinistersHistory")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds the three identifying strings of the prior policy and is nested under each vehicle
    ''' summary. Unlike the vehicle classes, it implements INotifyPropertyChanged itself instead of
    ''' inheriting a notifier.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
    Public Class LastPolicySummary
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' All three members are strings. A null value omits its element, and an absent element
        ''' reads back as Nothing.
        ''' </summary>
        Private previousPlateField As String
        
        Private previousPolicyField As String
        
        Private previousCompanyField As String
        
        ''' <summary>
        ''' Order 0 to 2 means incoming XML must list the previous plate, then the policy, then the
        ''' company.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property previousPlate() As String
            Get
                Return Me.previousPlateField
            End Get
            Set
                Me.previousPlateField = value
                Me.RaisePropertyChanged("previousPlate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property previousPolicy() As String
            Get
                Return Me.previousPolicyField
            End Get
            Set
                Me.previousPolicyField = value
                Me.RaisePropertyChanged("previousPolicy")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property previousCompany() As String
            Get
                Return Me.previousCompanyField
            End Get
            Set
                Me.previousCompanyField = value
                Me.RaisePropertyChanged("previousCompany")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners attach here. Each setter above raises this event after it has stored the new
        ''' value.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when there are no subscribers, so no null check is needed.
        ''' Handlers run synchronously inside the setter, and an exception from a handler propagates
        ''' out of the setter after the field has already changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Groups four year and accident counts that every vehicle summary nests. The counts are plain
    ''' Integers with no Specified flags, so all four elements are always written, as 0 when unset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
    Public Class SinistersHistorySummary
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' No range check is made, so negative counts or more accident-free years than insured
        ''' years are stored and serialized as given.
        ''' </summary>
        Private totalYearsInsuredField As Integer
        
        Private yearsInPreviousCompanyNumField As Integer
        
        Private yearsWithoutAccidentsNumField As Integer
        
        ''' <summary>
        ''' Reading text that is not a whole number into any of these Integer elements makes
        ''' XmlSerializer fail the whole read.
        ''' </summary>
        Private lastFiveYearsAccidentsField As Integer
        
        ''' <summary>
        ''' The property names are the XML element names. Renaming one breaks documents in the
        ''' existing schema unless an ElementName is given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property totalYearsInsured() As Integer
            Get
                Return Me.totalYearsInsuredField
            End Get
            Set
                Me.totalYearsInsuredField = value
                Me.RaisePropertyChanged("totalYearsInsured")
            End Set
        End Property
        
        ''' <summary>
        ''' Each setter updates the field first and then notifies, so a handler reading the property
        ''' sees the new count.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property yearsInPreviousCompanyNum() As Integer
            Get
                Return Me.yearsInPreviousCompanyNumField
            End Get
            Set
                Me.yearsInPreviousCompanyNumField = value
                Me.RaisePropertyChanged("yearsInPreviousCompanyNum")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property yearsWithoutAccidentsNum() As Integer
            Get
                Return Me.yearsWithoutAccidentsNumField
            End Get
            Set
                Me.yearsWithoutAccidentsNumField = value
                Me.RaisePropertyChanged("yearsWithoutAccidentsNum")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 3 closes the sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property lastFiveYearsAccidents() As Integer
            Get
                Return Me.lastFiveYearsAccidentsField
            End Get
            Set
                Me.lastFiveYearsAccidentsField = value
                Me.RaisePropertyChanged("lastFiveYearsAccidents")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Works the same way as the LastPolicySummary notifier: a no-op without subscribers, and
        ''' synchronous otherwise.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same base type and the same shared nested types as the other vehicle summaries. It has a
    ''' garage type, driver experience and previous model, and no trailer members, so its element
    ''' order differs from the car and agricultural classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
    Public Class MotorbikeSummary
        Inherits bdGestionSeltefen.RSAvant2.RiskSummary
        
        Private modelField As String
        
        Private plateField As String
        
        ''' <summary>
        ''' Only the matriculation date has a Specified partner. The purchase date and the text
        ''' fields follow the rules of the other vehicle classes.
        ''' </summary>
        Private matriculationDateField As Date
        
        Private matriculationDateFieldSpecified As Boolean
        
        Private purchaseDateField As Date
        
        Private postalCodeField As String
        
        Private townField As String
        
        ''' <summary>
        ''' These three are free text. Any value is accepted and written verbatim, and Nothing omits
        ''' the element.
        ''' </summary>
        Private garageTypeField As String
        
        Private yearKilometersField As String
        
        Private driverExperienceField As String
        
        Private previousModelField As String
        
        Private ownerField As PersonSummary
        
        Private habitualDriverField As PersonSummary
        
        Private occasionalDriverField As PersonSummary
        
        Private lastPolicyField As LastPolicySummary
        
        Private sinistersHistoryField As SinistersHistorySummary
        
        ''' <summary>
        ''' The orders run 0 to 14 here too, but the same index names different elements than in the
        ''' agricultural class. For example, Order 6 is garageType here and purchaseDate there.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
                Me.RaisePropertyChanged("model")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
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
        ''' Only the day is kept on write, so the time of day is lost on a round trip.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property matriculationDate() As Date
            Get
                Return Me.matriculationDateField
            End Get
            Set
                Me.matriculationDateField = value
                Me.RaisePropertyChanged("matriculationDate")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set True for matriculationDate to be written at all.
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
        
        ''' <summary>
        ''' Always written. An unset value goes out as the day of Date.MinValue.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)>  _
        Public Property purchaseDate() As Date
            Get
                Return Me.purchaseDateField
            End Get
            Set
                Me.purchaseDateField = value
                Me.RaisePropertyChanged("purchaseDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property postalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("postalCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property town() As String
            Get
                Return Me.townField
            End Get
            Set
                Me.townField = value
                Me.RaisePropertyChanged("town")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property garageType() As String
            Get
                Return Me.garageTypeField
            End Get
            Set
                Me.garageTypeField = value
                Me.RaisePropertyChanged("garageType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property yearKilometers() As String
            Get
                Return Me.yearKilometersField
            End Get
            Set
                Me.yearKilometersField = value
                Me.RaisePropertyChanged("yearKilometers")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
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
        ''' Order 9 places the previous model after driver experience and before the owner, so the
        ''' nested person and policy elements follow it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property previousModel() As String
            Get
                Return Me.previousModelField
            End Get
            Set
                Me.previousModelField = value
                Me.RaisePropertyChanged("previousModel")
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing owner writes no element, and readers of a deserialized object must check for
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property owner() As PersonSummary
            Get
                Return Me.ownerField
            End Get
            Set
                Me.ownerField = value
                Me.RaisePropertyChanged("owner")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property habitualDriver() As PersonSummary
            Get
                Return Me.habitualDriverField
            End Get
            Set
                Me.habitualDriverField = value
                Me.RaisePropertyChanged("habitualDriver")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property occasionalDriver() As PersonSummary
            Get
                Return Me.occasionalDriverField
            End Get
            Set
                Me.occasionalDriverField = value
                Me.RaisePropertyChanged("occasionalDriver")
            End Set
        End Property
        
        ''' <summary>
        ''' Only replacing the whole object is reported here. Edits inside the previous-policy
        ''' object raise that object's own event.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property lastPolicy() As LastPolicySummary
            Get
                Return Me.lastPolicyField
            End Get
            Set
                Me.lastPolicyField = value
                Me.RaisePropertyChanged("lastPolicy")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property sinistersHistory() As SinistersHistorySummary
            Get
                Return Me.sinistersHistoryField
            End Get
            Set
                Me.sinistersHistoryField = value
                Me.RaisePropertyChanged("sinistersHistory")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Car variant of the vehicle summary. It keeps the trailer flag (placed after town) and the
    ''' garage type, but has neither the trailer weight members nor the motorbike's experience and
    ''' previous-model fields. Its orders run 0 to 13.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
    Public Class CarSummary
        Inherits bdGestionSeltefen.RSAvant2.RiskSummary
        
        Private modelField As String
        
        Private plateField As String
        
        ''' <summary>
        ''' The only optional value-typed element in this class. The trailer flag and the purchase
        ''' date are always written.
        ''' </summary>
        Private matriculationDateField As Date
        
        Private matriculationDateFieldSpecified As Boolean
        
        Private purchaseDateField As Date
        
        Private postalCodeField As String
        
        Private townField As String
        
        ''' <summary>
        ''' Like the agricultural trailer flag, this has no Specified flag, so false is written
        ''' explicitly when unset.
        ''' </summary>
        Private trailerField As Boolean
        
        Private garageTypeField As String
        
        Private yearKilometersField As String
        
        Private ownerField As PersonSummary
        
        Private habitualDriverField As PersonSummary
        
        Private occasionalDriverField As PersonSummary
        
        Private lastPolicyField As LastPolicySummary
        
        Private sinistersHistoryField As SinistersHistorySummary
        
        ''' <summary>
        ''' Numbering starts at 0 within this type. Any elements of RiskSummary are ordered
        ''' separately and come before these in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
                Me.RaisePropertyChanged("model")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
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
        ''' Dropping the time component on write means two values from the same day serialize
        ''' identically.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property matriculationDate() As Date
            Get
                Return Me.matriculationDateField
            End Get
            Set
                Me.matriculationDateField = value
                Me.RaisePropertyChanged("matriculationDate")
            End Set
        End Property
        
        ''' <summary>
        ''' Paired by name with matriculationDate, so the two must be renamed together.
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
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)>  _
        Public Property purchaseDate() As Date
            Get
                Return Me.purchaseDateField
            End Get
            Set
                Me.purchaseDateField = value
                Me.RaisePropertyChanged("purchaseDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property postalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("postalCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property town() As String
            Get
                Return Me.townField
            End Get
            Set
                Me.townField = value
                Me.RaisePropertyChanged("town")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 6 puts the trailer flag between town and garageType, so incoming XML must follow
        ''' that sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property trailer() As Boolean
            Get
                Return Me.trailerField
            End Get
            Set
                Me.trailerField = value
                Me.RaisePropertyChanged("trailer")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property garageType() As String
            Get
                Return Me.garageTypeField
            End Get
            Set
                Me.garageTypeField = value
                Me.RaisePropertyChanged("garageType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property yearKilometers() As String
            Get
                Return Me.yearKilometersField
            End Get
            Set
                Me.yearKilometersField = value
                Me.RaisePropertyChanged("yearKilometers")
            End Set
        End Property
        
        ''' <summary>
        ''' The same PersonSummary type serves the owner, the habitual driver and the occasional
        ''' driver, so one object assigned to two roles is written once for each role.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property owner() As PersonSummary
            Get
                Return Me.ownerField
            End Get
            Set
                Me.ownerField = value
                Me.RaisePropertyChanged("owner")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property habitualDriver() As PersonSummary
            Get
                Return Me.habitualDriverField
            End Get
            Set
                Me.habitualDriverField = value
                Me.RaisePropertyChanged("habitualDriver")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property occasionalDriver() As PersonSummary
            Get
                Return Me.occasionalDriverField
            End Get
            Set
                Me.occasionalDriverField = value
                Me.RaisePropertyChanged("occasionalDriver")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property lastPolicy() As LastPolicySummary
            Get
                Return Me.lastPolicyField
            End Get
            Set
                Me.lastPolicyField = value
                Me.RaisePropertyChanged("lastPolicy")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 13 is the last element in the car's sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property sinistersHistory() As SinistersHistorySummary
            Get
                Return Me.sinistersHistoryField
            End Get
            Set
                Me.sinistersHistoryField = value
                Me.RaisePropertyChanged("sinistersHistory")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Stands alone rather than deriving from RiskSummary, and it uses a different XML namespace
    ''' from the vehicle classes. Its elements only match documents that use that namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public Class IssuanceSummary
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The company, state, policy number, modality and instalment are free strings. No format
        ''' is checked, and Nothing omits the element.
        ''' </summary>
        Private companyField As String
        
        Private stateField As String
        
        Private policyNumberField As String
        
        Private modalityField As String
        
        Private installmentField As String
        
        ''' <summary>
        ''' Plain Doubles with no Specified flags, so both amounts are always written, as 0 when
        ''' unset. A reader cannot tell an absent amount from 0.
        ''' </summary>
        Private firstBillField As Double
        
        Private otherBillsField As Double
        
        ''' <summary>
        ''' The orders 0 to 6 fix the element sequence, which runs from company through policy
        ''' details to the two bill amounts.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property company() As String
            Get
                Return Me.companyField
            End Get
            Set
                Me.companyField = value
                Me.RaisePropertyChanged("company")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property state() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("state")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property policyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set
                Me.policyNumberField = value
                Me.RaisePropertyChanged("policyNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property modality() As String
            Get
                Return Me.modalityField
            End Get
            Set
                Me.modalityField = value
                Me.RaisePropertyChanged("modality")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property installment() As String
            Get
                Return Me.installmentField
            End Get
            Set
                Me.installmentField = value
                Me.RaisePropertyChanged("installment")
            End Set
        End Property
        
        ''' <summary>
        ''' Written with culture-invariant formatting, so 123.45 stays 123.45 regardless of the
        ''' thread culture. Binary floating point may not hold cents exactly.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property firstBill() As Double
            Get
                Return Me.firstBillField
            End Get
            Set
                Me.firstBillField = value
                Me.RaisePropertyChanged("firstBill")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting firstBill and otherBills raises two separate notifications, one per property.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property otherBills() As Double
            Get
                Return Me.otherBillsField
            End Get
            Set
                Me.otherBillsField = value
                Me.RaisePropertyChanged("otherBills")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Fires after each assignment, with the property name matching the element name. A handler
        ''' that assigns back to the same property re-enters the setter.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
