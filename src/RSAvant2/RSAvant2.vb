' Defines XML-serializable data classes for insurance risks: an abstract base that holds an
' optional array of product tunings, and three concrete risks for a home, a life and agricultural
' machinery. The XmlSerializer attributes fix the element names, the namespaces and the Order of
' the child elements, so the property set and its Order values must match the schema the XML is
' exchanged against. Every property wraps a private field, and its setter stores the value before
' raising PropertyChanged through the base class's RaisePropertyChanged. The base therefore owns
' the one event that all subclasses share. Most optional values are paired with a Boolean
' XxxSpecified flag, and that flag, not the value, decides whether the element is written.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

#Disable Warning BC42105 ' La función no devuelve un valor en todas las vías de acceso del código
#Disable Warning BC42105 ' La función no devuelve un valor en todas las vías de acceso del código


Namespace RSAvant2
    
    ''' <summary>
    ''' Abstract base for every risk. The XmlInclude list lets a serializer built for Risk1
    ''' recognise the five listed subclasses: it writes an xsi:type attribute to tell them apart and
    ''' reads that attribute back to create the right one. A subclass left off this list makes
    ''' serialization through a Risk1-typed reference throw InvalidOperationException. XmlType
    ''' renames the type to Risk in the schema, so the name Risk1 never appears in the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(HomeRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LifeRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AgriculturalMachineryRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MotorbikeRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AutosRisk)),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="Risk", [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public MustInherit Class Risk1
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for tunings, Nothing by default. When it is Nothing, no tunings wrapper
        ''' element is written at all, while an empty array writes an empty wrapper.
        ''' </summary>
        Private tuningsField() As ProductTuning
        
        ''' <summary>
        ''' Written as a tunings wrapper with one tuning child per array entry, in array order.
        ''' IsNullable false on the items means a Nothing entry is skipped rather than written as a
        ''' nil tuning element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("tuning", IsNullable:=false)>  _
        Public Property tunings() As ProductTuning()
            Get
                Return Me.tuningsField
            End Get
            Set
                ' The setter replaces the whole array reference. Changing an element inside the
                ' current array raises no notification; only assigning a new array does.
                Me.tuningsField = value
                Me.RaisePropertyChanged("tunings")
            End Set
        End Property
        
        ''' <summary>
        ''' The one change event for this object and all its subclasses. A VB subclass cannot
        ''' RaiseEvent a base-class event directly, so every setter below goes through
        ''' RaisePropertyChanged instead.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called by each setter after its field is stored, so a handler that reads the property
        ''' already sees the new value. It fires on every assignment, even when the value is
        ''' unchanged. The name is passed as a string literal, so renaming a property without
        ''' changing its string leaves listeners watching the old name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so no null check is needed
            ' before it.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
        
    End Class
    
    ''' <summary>
    ''' Home risk in the home schema namespace: mostly Integer codes and Boolean security flags,
    ''' plus a contracting pattern string, an address and an owner. Integer and Boolean members
    ''' without a Specified partner are always written, so an unset one goes out as 0 or false
    ''' rather than being left out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/home/XMLSchema")>  _
    Public Class HomeRisk
        Inherits Risk1
        
        ''' <summary>
        ''' Like the other Integer code fields in this class, no range check is made: any Integer is
        ''' stored and written as given.
        ''' </summary>
        Private situationField As Integer
        
        Private buildingTypeField As Integer
        
        Private housingUseField As Integer
        
        Private housingRegimeField As Integer
        
        Private buildQualityField As Integer
        
        Private metersField As Integer
        
        Private roomsField As Integer
        
        Private constructionYearField As Integer
        
        Private lastReformYearField As Integer
        
        ''' <summary>
        ''' Starts False, so a new HomeRisk leaves lastReformYear out of the XML until this flag is
        ''' set.
        ''' </summary>
        Private lastReformYearFieldSpecified As Boolean
        
        Private isReformedField As Boolean
        
        Private materialsField As Integer
        
        Private principalDoorSecurityField As Boolean
        
        Private secondaryDoorsSecurityField As Boolean
        
        Private windowSecurityField As Boolean
        
        Private alarmField As Integer
        
        Private securityGuardField As Boolean
        
        Private closedUrbanizationField As Boolean
        
        Private dangerousDogsField As Integer
        
        Private continentField As Integer
        
        Private contractingPatternField As String
        
        Private contentField As Integer
        
        Private jewelryInSafeBoxField As Integer
        
        Private jewelryOutSafeBoxField As Integer
        
        Private specialValueObjectsField As Integer
        
        Private addressField As PostalCodeTownAndAddress
        
        Private ownerField As Person
        
        ''' <summary>
        ''' Order values 0 to 25 give this class's element sequence. Once one serialized member has
        ''' an Order, XmlSerializer requires an Order on every serialized member of the type, so a
        ''' new property needs one too, placed where the schema expects the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property situation() As Integer
            Get
                Return Me.situationField
            End Get
            Set
                Me.situationField = value
                Me.RaisePropertyChanged("situation")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property buildingType() As Integer
            Get
                Return Me.buildingTypeField
            End Get
            Set
                Me.buildingTypeField = value
                Me.RaisePropertyChanged("buildingType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property housingUse() As Integer
            Get
                Return Me.housingUseField
            End Get
            Set
                Me.housingUseField = value
                Me.RaisePropertyChanged("housingUse")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property housingRegime() As Integer
            Get
                Return Me.housingRegimeField
            End Get
            Set
                Me.housingRegimeField = value
                Me.RaisePropertyChanged("housingRegime")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property buildQuality() As Integer
            Get
                Return Me.buildQualityField
            End Get
            Set
                Me.buildQualityField = value
                Me.RaisePropertyChanged("buildQuality")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property meters() As Integer
            Get
                Return Me.metersField
            End Get
            Set
                Me.metersField = value
                Me.RaisePropertyChanged("meters")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property rooms() As Integer
            Get
                Return Me.roomsField
            End Get
            Set
                Me.roomsField = value
                Me.RaisePropertyChanged("rooms")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property constructionYear() As Integer
            Get
                Return Me.constructionYearField
            End Get
            Set
                Me.constructionYearField = value
                Me.RaisePropertyChanged("constructionYear")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when lastReformYearSpecified is True, because the value alone cannot mark
        ''' absence. For example, lastReformYear = 0 with the flag False sends no element, while the
        ''' same 0 with the flag True sends an explicit 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property lastReformYear() As Integer
            Get
                Return Me.lastReformYearField
            End Get
            Set
                Me.lastReformYearField = value
                Me.RaisePropertyChanged("lastReformYear")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag itself out of the XML. The serializer consults it before
        ''' writing lastReformYear, and when reading it sets the flag True if that element is
        ''' present. Setting lastReformYear does not touch this flag, so callers must set both.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lastReformYearSpecified() As Boolean
            Get
                Return Me.lastReformYearFieldSpecified
            End Get
            Set
                Me.lastReformYearFieldSpecified = value
                Me.RaisePropertyChanged("lastReformYearSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Has no Specified partner, so this flag is always written, and false cannot be told apart
        ''' from a value that was never supplied.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property isReformed() As Boolean
            Get
                Return Me.isReformedField
            End Get
            Set
                Me.isReformedField = value
                Me.RaisePropertyChanged("isReformed")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property materials() As Integer
            Get
                Return Me.materialsField
            End Get
            Set
                Me.materialsField = value
                Me.RaisePropertyChanged("materials")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property principalDoorSecurity() As Boolean
            Get
                Return Me.principalDoorSecurityField
            End Get
            Set
                Me.principalDoorSecurityField = value
                Me.RaisePropertyChanged("principalDoorSecurity")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property secondaryDoorsSecurity() As Boolean
            Get
                Return Me.secondaryDoorsSecurityField
            End Get
            Set
                Me.secondaryDoorsSecurityField = value
                Me.RaisePropertyChanged("secondaryDoorsSecurity")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property windowSecurity() As Boolean
            Get
                Return Me.windowSecurityField
            End Get
            Set
                Me.windowSecurityField = value
                Me.RaisePropertyChanged("windowSecurity")
            End Set
        End Property
        
        ''' <summary>
        ''' Like materials and dangerousDogs, this is an Integer code with no flag, so it is always
        ''' sent, as 0 when never assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property alarm() As Integer
            Get
                Return Me.alarmField
            End Get
            Set
                Me.alarmField = value
                Me.RaisePropertyChanged("alarm")
            End Set
        End Property
        
        ''' <summary>
        ''' The Boolean security members from principalDoorSecurity to closedUrbanization are always
        ''' written, and each one is independent of the others; none of them is derived from alarm.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property securityGuard() As Boolean
            Get
                Return Me.securityGuardField
            End Get
            Set
                Me.securityGuardField = value
                Me.RaisePropertyChanged("securityGuard")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property closedUrbanization() As Boolean
            Get
                Return Me.closedUrbanizationField
            End Get
            Set
                Me.closedUrbanizationField = value
                Me.RaisePropertyChanged("closedUrbanization")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property dangerousDogs() As Integer
            Get
                Return Me.dangerousDogsField
            End Get
            Set
                Me.dangerousDogsField = value
                Me.RaisePropertyChanged("dangerousDogs")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property continent() As Integer
            Get
                Return Me.continentField
            End Get
            Set
                Me.continentField = value
                Me.RaisePropertyChanged("continent")
            End Set
        End Property
        
        ''' <summary>
        ''' A String element without IsNullable, so Nothing leaves the element out entirely instead
        ''' of writing a nil marker. Omission is the only way this member signals absence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property contractingPattern() As String
            Get
                Return Me.contractingPatternField
            End Get
            Set
                Me.contractingPatternField = value
                Me.RaisePropertyChanged("contractingPattern")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property content() As Integer
            Get
                Return Me.contentField
            End Get
            Set
                Me.contentField = value
                Me.RaisePropertyChanged("content")
            End Set
        End Property
        
        ''' <summary>
        ''' This amount and the two after it are plain Integers, always written and never checked
        ''' against content or each other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
        Public Property jewelryInSafeBox() As Integer
            Get
                Return Me.jewelryInSafeBoxField
            End Get
            Set
                Me.jewelryInSafeBoxField = value
                Me.RaisePropertyChanged("jewelryInSafeBox")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
        Public Property jewelryOutSafeBox() As Integer
            Get
                Return Me.jewelryOutSafeBoxField
            End Get
            Set
                Me.jewelryOutSafeBoxField = value
                Me.RaisePropertyChanged("jewelryOutSafeBox")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
        Public Property specialValueObjects() As Integer
            Get
                Return Me.specialValueObjectsField
            End Get
            Set
                Me.specialValueObjectsField = value
                Me.RaisePropertyChanged("specialValueObjects")
            End Set
        End Property
        
        ''' <summary>
        ''' A nested object written as a child element containing its own members. Nothing omits the
        ''' element, and the serializer does not require it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
        Public Property address() As PostalCodeTownAndAddress
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("address")
            End Set
        End Property
        
        ''' <summary>
        ''' The last element of the home sequence at Order 25. It holds a Person reference as
        ''' assigned; a Person shared with another object is written in full under each element that
        ''' holds it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=25)>  _
        Public Property owner() As Person
            Get
                Return Me.ownerField
            End Get
            Set
                Me.ownerField = value
                Me.RaisePropertyChanged("owner")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Life risk in its own life schema namespace: an insured person, an economic occupation, a
    ''' sport and a set of capital amounts. Only insuredCapital is a plain Integer that is always
    ''' written. The sport and the five accident and disability capitals are nullable, and each has
    ''' its own Specified flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2019/life/XMLSchema")>  _
    Public Class LifeRisk
        Inherits Risk1
        
        Private insuredField As Person
        
        Private insuredEconomicOccupationField As String
        
        ''' <summary>
        ''' Nullable with its own flag, which gives three states in the XML. With the flag False the
        ''' element is omitted; with the flag True and Nothing the element is written marked
        ''' xsi:nil; with the flag True and a number, that number is written.
        ''' </summary>
        Private insuredSportField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' This flag and the five capital flags below all start False, so a fresh LifeRisk writes
        ''' none of these optional elements until each flag is set.
        ''' </summary>
        Private insuredSportFieldSpecified As Boolean
        
        Private insuredCapitalField As Integer
        
        Private insuredAccidentDeathCapitalField As System.Nullable(Of Integer)
        
        Private insuredAccidentDeathCapitalFieldSpecified As Boolean
        
        Private insuredTrafficAccidentDeathCapitalField As System.Nullable(Of Integer)
        
        Private insuredTrafficAccidentDeathCapitalFieldSpecified As Boolean
        
        Private insuredPermanentDisabilityCapitalField As System.Nullable(Of Integer)
        
        Private insuredPermanentDisabilityCapitalFieldSpecified As Boolean
        
        Private insuredAccidentPermanentDisabilityCapitalField As System.Nullable(Of Integer)
        
        Private insuredAccidentPermanentDisabilityCapitalFieldSpecified As Boolean
        
        Private insuredTrafficAccidentPermanentDisabilityCapitalField As System.Nullable(Of Integer)
        
        Private insuredTrafficAccidentPermanentDisabilityCapitalFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property insured() As Person
            Get
                Return Me.insuredField
            End Get
            Set
                Me.insuredField = value
                Me.RaisePropertyChanged("insured")
            End Set
        End Property
        
        ''' <summary>
        ''' A plain String element: Nothing omits it and no nil form is used, unlike the nullable
        ''' members that follow.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property insuredEconomicOccupation() As String
            Get
                Return Me.insuredEconomicOccupationField
            End Get
            Set
                Me.insuredEconomicOccupationField = value
                Me.RaisePropertyChanged("insuredEconomicOccupation")
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable true is what allows the nil form. The flag decides whether the element exists
        ''' at all, and when reading, the serializer sets insuredSportSpecified whenever the element
        ''' appears, nil or not.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property insuredSport() As System.Nullable(Of Integer)
            Get
                Return Me.insuredSportField
            End Get
            Set
                Me.insuredSportField = value
                Me.RaisePropertyChanged("insuredSport")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property insuredSportSpecified() As Boolean
            Get
                Return Me.insuredSportFieldSpecified
            End Get
            Set
                Me.insuredSportFieldSpecified = value
                Me.RaisePropertyChanged("insuredSportSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' A plain Integer with no flag. It is always written, and 0 goes out when it is never set,
        ''' so a missing capital cannot be told apart from a zero capital here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property insuredCapital() As Integer
            Get
                Return Me.insuredCapitalField
            End Get
            Set
                Me.insuredCapitalField = value
                Me.RaisePropertyChanged("insuredCapital")
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same three-state pattern as insuredSport. Assigning a capital here without
        ''' also setting insuredAccidentDeathCapitalSpecified to True leaves the amount out of the
        ''' XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property insuredAccidentDeathCapital() As System.Nullable(Of Integer)
            Get
                Return Me.insuredAccidentDeathCapitalField
            End Get
            Set
                Me.insuredAccidentDeathCapitalField = value
                Me.RaisePropertyChanged("insuredAccidentDeathCapital")
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set to True alongside insuredAccidentDeathCapital; when reading, the serializer
        ''' sets it True when the element is found.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property insuredAccidentDeathCapitalSpecified() As Boolean
            Get
                Return Me.insuredAccidentDeathCapitalFieldSpecified
            End Get
            Set
                Me.insuredAccidentDeathCapitalFieldSpecified = value
                Me.RaisePropertyChanged("insuredAccidentDeathCapitalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Handled exactly like the accident death capital above, with its own independent flag.
        ''' Setting one flag never sets another.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property insuredTrafficAccidentDeathCapital() As System.Nullable(Of Integer)
            Get
                Return Me.insuredTrafficAccidentDeathCapitalField
            End Get
            Set
                Me.insuredTrafficAccidentDeathCapitalField = value
                Me.RaisePropertyChanged("insuredTrafficAccidentDeathCapital")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property insuredTrafficAccidentDeathCapitalSpecified() As Boolean
            Get
                Return Me.insuredTrafficAccidentDeathCapitalFieldSpecified
            End Get
            Set
                Me.insuredTrafficAccidentDeathCapitalFieldSpecified = value
                Me.RaisePropertyChanged("insuredTrafficAccidentDeathCapitalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when insuredPermanentDisabilityCapitalSpecified is True. No amount is
        ''' derived from insuredCapital or checked against it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property insuredPermanentDisabilityCapital() As System.Nullable(Of Integer)
            Get
                Return Me.insuredPermanentDisabilityCapitalField
            End Get
            Set
                Me.insuredPermanentDisabilityCapitalField = value
                Me.RaisePropertyChanged("insuredPermanentDisabilityCapital")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property insuredPermanentDisabilityCapitalSpecified() As Boolean
            Get
                Return Me.insuredPermanentDisabilityCapitalFieldSpecified
            End Get
            Set
                Me.insuredPermanentDisabilityCapitalFieldSpecified = value
                Me.RaisePropertyChanged("insuredPermanentDisabilityCapitalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Another independent nullable capital. With the flag True and Nothing, it is sent as a
        ''' nil element rather than as 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property insuredAccidentPermanentDisabilityCapital() As System.Nullable(Of Integer)
            Get
                Return Me.insuredAccidentPermanentDisabilityCapitalField
            End Get
            Set
                Me.insuredAccidentPermanentDisabilityCapitalField = value
                Me.RaisePropertyChanged("insuredAccidentPermanentDisabilityCapital")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property insuredAccidentPermanentDisabilityCapitalSpecified() As Boolean
            Get
                Return Me.insuredAccidentPermanentDisabilityCapitalFieldSpecified
            End Get
            Set
                Me.insuredAccidentPermanentDisabilityCapitalFieldSpecified = value
                Me.RaisePropertyChanged("insuredAccidentPermanentDisabilityCapitalSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The last element of the life sequence at Order 8. It follows the same flag rules as the
        ''' other optional capitals.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property insuredTrafficAccidentPermanentDisabilityCapital() As System.Nullable(Of Integer)
            Get
                Return Me.insuredTrafficAccidentPermanentDisabilityCapitalField
            End Get
            Set
                Me.insuredTrafficAccidentPermanentDisabilityCapitalField = value
                Me.RaisePropertyChanged("insuredTrafficAccidentPermanentDisabilityCapital")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property insuredTrafficAccidentPermanentDisabilityCapitalSpecified() As Boolean
            Get
                Return Me.insuredTrafficAccidentPermanentDisabilityCapitalFieldSpecified
            End Get
            Set
                Me.insuredTrafficAccidentPermanentDisabilityCapitalFieldSpecified = value
                Me.RaisePropertyChanged("insuredTrafficAccidentPermanentDisabilityCapitalSpecified")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Agricultural machinery risk in the car schema namespace: vehicle data, registration and
    ''' purchase dates, location, trailer details, three Person roles and previous-insurance
    ''' history. Most members are always written. matriculationDate, useTrailerLess750,
    ''' trailerMaxWeight and lastFiveYearsAccidents are written only when their Specified flag is
    ''' True.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>  _
    Public Class AgriculturalMachineryRisk
        Inherits Risk1
        
        ''' <summary>
        ''' Backing store for the nested base7 element, which comes first in the sequence at Order
        ''' 0. Nothing omits the element.
        ''' </summary>
        Private base7Field As Base7Version1
        
        Private plateField As String
        
        Private matriculationDateField As System.Nullable(Of Date)
        
        Private matriculationDateFieldSpecified As Boolean
        
        Private purchaseDateField As Date
        
        Private postalCodeField As String
        
        Private townIdField As Integer
        
        Private trailerField As Boolean
        
        Private useTrailerLess750Field As Boolean
        
        Private useTrailerLess750FieldSpecified As Boolean
        
        Private trailerMaxWeightField As Double
        
        Private trailerMaxWeightFieldSpecified As Boolean
        
        Private yearKilometersField As Integer
        
        Private habitualDriverField As Person
        
        Private ownerField As Person
        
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
        ''' Orders 0 to 19 fix this class's element sequence. A new member needs an Order value, and
        ''' the existing values shift if it goes between them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property base7() As Base7Version1
            Get
                Return Me.base7Field
            End Get
            Set
                Me.base7Field = value
                Me.RaisePropertyChanged("base7")
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable true on a String means Nothing is written as an element marked xsi:nil.
        ''' previousPlate behaves differently: Nothing drops that element altogether.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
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
        ''' DataType date writes only the calendar date in year-month-day form, so any time of day
        ''' in the value is lost. The element also needs matriculationDateSpecified to be True, and
        ''' a Nothing value with the flag set is sent as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true, Order:=2)>  _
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
        ''' Defaults to False, so a registration date assigned without setting this flag is silently
        ''' left out.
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
        ''' Non-nullable with no flag, so it is always written as a date only. An unset value goes
        ''' out as the default Date value rather than being left out.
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
        
        ''' <summary>
        ''' This element and townId are placed in the base type's ws namespace rather than this
        ''' class's car namespace. Readers must expect that namespace for these two elements only.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=4)>  _
        Public Property postalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("postalCode")
            End Set
        End Property
        
        ''' <summary>
        ''' Always written and, like postalCode, qualified with the ws namespace. It is not checked
        ''' against postalCode.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema", Order:=5)>  _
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
        ''' Always written. It does not drive useTrailerLess750 or trailerMaxWeight, whose presence
        ''' depends only on their own Specified flags, so trailer = false can still be sent together
        ''' with a trailer weight.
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
        
        ''' <summary>
        ''' Written only when useTrailerLess750Specified is True. A False value with the flag True
        ''' is sent explicitly, while the flag False sends nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property useTrailerLess750() As Boolean
            Get
                Return Me.useTrailerLess750Field
            End Get
            Set
                Me.useTrailerLess750Field = value
                Me.RaisePropertyChanged("useTrailerLess750")
            End Set
        End Property
        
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
        ''' A Double written only when trailerMaxWeightSpecified is True. A weight of 0 with the
        ''' flag False sends nothing, while the same 0 with the flag True sends an explicit zero.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property trailerMaxWeight() As Double
            Get
                Return Me.trailerMaxWeightField
            End Get
            Set
                Me.trailerMaxWeightField = value
                Me.RaisePropertyChanged("trailerMaxWeight")
            End Set
        End Property
        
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
        ''' Always written, as 0 when never set. No range check is made.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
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
        ''' The three Person roles are held as separate references. Nothing stops one Person object
        ''' from being assigned to more than one role; in that case the serializer writes its data
        ''' again under each element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property habitualDriver() As Person
            Get
                Return Me.habitualDriverField
            End Get
            Set
                Me.habitualDriverField = value
                Me.RaisePropertyChanged("habitualDriver")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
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
        ''' Nothing omits the element, so a risk with no occasional driver just leaves this property
        ''' unset.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property occasionalDriver() As Person
            Get
                Return Me.occasionalDriverField
            End Get
            Set
                Me.occasionalDriverField = value
                Me.RaisePropertyChanged("occasionalDriver")
            End Set
        End Property
        
        ''' <summary>
        ''' A plain String element: Nothing omits it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property previousPlate() As String
            Get
                Return Me.previousPlateField
            End Get
            Set
                Me.previousPlateField = value
                Me.RaisePropertyChanged("previousPlate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property previousPolicy() As String
            Get
                Return Me.previousPolicyField
            End Get
            Set
                Me.previousPolicyField = value
                Me.RaisePropertyChanged("previousPolicy")
            End Set
        End Property
        
        ''' <summary>
        ''' Stored and written as given, with no format check on the code.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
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
        ''' This count and the two that follow are always written and are not checked against each
        ''' other. For example, totalYearsInsured 3 with yearsInPreviousCompanyNum 5 is accepted as
        ''' it stands.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property totalYearsInsured() As Integer
            Get
                Return Me.totalYearsInsuredField
            End Get
            Set
                Me.totalYearsInsuredField = value
                Me.RaisePropertyChanged("totalYearsInsured")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property yearsInPreviousCompanyNum() As Integer
            Get
                Return Me.yearsInPreviousCompanyNumField
            End Get
            Set
                Me.yearsInPreviousCompanyNumField = value
                Me.RaisePropertyChanged("yearsInPreviousCompanyNum")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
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
        ''' Unlike the year counts above, this count is optional. With
        ''' lastFiveYearsAccidentsSpecified False no element is written, so a count of 0 accidents
        ''' is only sent when the flag is set to True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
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
        ''' XmlIgnore keeps this flag out of the XML. When reading, the serializer sets it True when
        ''' lastFiveYearsAccidents is present, so a caller can tell an explicit 0 from a missing
        ''' count.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lastFiveYearsAccidentsSpecified() As Boolean
            Get
                Return Me.lastFiveYearsAccidentsFieldSpecified
            End Get
            Set
                Me.lastFiveYearsAccidentsFieldSpecified = value
                Me.RaisePropertyChanged("lastFiveYearsAccidentsSpecified")
            End Set
        End Property
    End Class
    
End Namespace
