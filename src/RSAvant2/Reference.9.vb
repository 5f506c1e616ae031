' Holds data classes that XmlSerializer maps to and from XML: a person summary, a postal address
' summary, and an abstract risk summary with home and life variants. A home or life summary holds
' the other classes as nested objects (owner, insured, address), so a whole tree is written or
' read in one pass. Every property setter stores the value first and then raises PropertyChanged
' with the property's own name, so bound views see each change. Value-type members that may be
' left out come in pairs with a Boolean "Specified" switch, which decides whether the element is
' written at all.
Namespace RSAvant2

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these accessors, so a breakpoint placed
    ''' inside a setter is needed to stop in one. The XmlType namespace qualifies the type in XML;
    ''' changing it breaks round trips with documents that use the current namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public Class PersonSummary
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' String fields left Nothing are skipped by XmlSerializer when writing, because no member
        ''' sets IsNullable. After reading, any element that was absent stays Nothing here.
        ''' </summary>
        Private identificationField As String

        Private nameField As String

        Private firstSurnameField As String

        Private secondSurnameField As String

        ''' <summary>
        ''' Holds the value written for birthDate, but only while birthDateFieldSpecified is True.
        ''' Until the date is set it holds Date.MinValue.
        ''' </summary>
        Private birthDateField As Date

        ''' <summary>
        ''' Defaults to False, so a new PersonSummary writes no birthDate element even after
        ''' birthDate is assigned. Callers must set birthDateSpecified to True as well, and the
        ''' order of the two assignments does not matter.
        ''' </summary>
        Private birthDateFieldSpecified As Boolean

        Private genderField As String

        Private postalAddressField As PostalAddressSummary

        Private mainPhoneField As String

        Private otherPhoneField As String

        Private emailField As String

        Private contactLanguageField As String

        Private permissionDateField As Date

        Private permissionDateFieldSpecified As Boolean

        Private expeditionZoneField As String

        Private maritalStatusField As String

        Private nationalityField As String

        Private jobField As String

        Private permissionTypeField As String

        ''' <summary>
        ''' The Order values fix the sequence in which elements are written: identification first,
        ''' then the other properties up to permissionType at 16. XmlSerializer rejects a type where
        ''' only some serialized members carry Order, so a new property here needs one too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property identification() As String
            Get
                Return Me.identificationField
            End Get
            Set
                ' The field is assigned before the event fires, so a handler that reads
                ' identification back sees the new value. The event is raised even when the same
                ' value is assigned again, because no equality check happens first.
                Me.identificationField = value
                Me.RaisePropertyChanged("identification")
            End Set
        End Property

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

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property firstSurname() As String
            Get
                Return Me.firstSurnameField
            End Get
            Set
                Me.firstSurnameField = value
                Me.RaisePropertyChanged("firstSurname")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property secondSurname() As String
            Get
                Return Me.secondSurnameField
            End Get
            Set
                Me.secondSurnameField = value
                Me.RaisePropertyChanged("secondSurname")
            End Set
        End Property

        ''' <summary>
        ''' DataType "date" writes only the calendar day. For example, 1985-03-02 14:30 is written
        ''' as 1985-03-02, and reading it back gives midnight on that day, so any time of day is
        ''' lost on a round trip.
        ''' </summary>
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

        ''' <summary>
        ''' XmlIgnore keeps this switch out of the XML itself. XmlSerializer reads it by name to
        ''' decide whether to write birthDate, and sets it to True when a birthDate element is read.
        ''' When the element is absent it stays False and birthDate keeps Date.MinValue.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property birthDateSpecified() As Boolean
            Get
                Return Me.birthDateFieldSpecified
            End Get
            Set
                Me.birthDateFieldSpecified = value
                Me.RaisePropertyChanged("birthDateSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property gender() As String
            Get
                Return Me.genderField
            End Get
            Set
                Me.genderField = value
                Me.RaisePropertyChanged("gender")
            End Set
        End Property

        ''' <summary>
        ''' Holds a reference, not a copy, so changes made later through the same
        ''' PostalAddressSummary object show here too. Those changes raise the address's own
        ''' PropertyChanged, not this person's, so listeners on the person hear only when a
        ''' different address object is assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property postalAddress() As PostalAddressSummary
            Get
                Return Me.postalAddressField
            End Get
            Set
                Me.postalAddressField = value
                Me.RaisePropertyChanged("postalAddress")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property mainPhone() As String
            Get
                Return Me.mainPhoneField
            End Get
            Set
                Me.mainPhoneField = value
                Me.RaisePropertyChanged("mainPhone")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property otherPhone() As String
            Get
                Return Me.otherPhoneField
            End Get
            Set
                Me.otherPhoneField = value
                Me.RaisePropertyChanged("otherPhone")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("email")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property contactLanguage() As String
            Get
                Return Me.contactLanguageField
            End Get
            Set
                Me.contactLanguageField = value
                Me.RaisePropertyChanged("contactLanguage")
            End Set
        End Property

        ''' <summary>
        ''' Behaves like birthDate: only the date part is written, and only while
        ''' permissionDateSpecified is True. Setting permissionDate alone leaves the element out of
        ''' the output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=11)>  _
        Public Property permissionDate() As Date
            Get
                Return Me.permissionDateField
            End Get
            Set
                Me.permissionDateField = value
                Me.RaisePropertyChanged("permissionDate")
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer pairs this switch with permissionDate purely by the name prefix. Renaming
        ''' either property without the other detaches the switch, and the date is then always
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property permissionDateSpecified() As Boolean
            Get
                Return Me.permissionDateFieldSpecified
            End Get
            Set
                Me.permissionDateFieldSpecified = value
                Me.RaisePropertyChanged("permissionDateSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property expeditionZone() As String
            Get
                Return Me.expeditionZoneField
            End Get
            Set
                Me.expeditionZoneField = value
                Me.RaisePropertyChanged("expeditionZone")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property maritalStatus() As String
            Get
                Return Me.maritalStatusField
            End Get
            Set
                Me.maritalStatusField = value
                Me.RaisePropertyChanged("maritalStatus")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property nationality() As String
            Get
                Return Me.nationalityField
            End Get
            Set
                Me.nationalityField = value
                Me.RaisePropertyChanged("nationality")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property job() As String
            Get
                Return Me.jobField
            End Get
            Set
                Me.jobField = value
                Me.RaisePropertyChanged("job")
            End Set
        End Property

        ''' <summary>
        ''' The last element in sequence. A property added after it would take Order 17 so that the
        ''' existing element order stays the same.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property permissionType() As String
            Get
                Return Me.permissionTypeField
            End Get
            Set
                Me.permissionTypeField = value
                Me.RaisePropertyChanged("permissionType")
            End Set
        End Property

        ''' <summary>
        ''' Shared by all setters of the class. A client that listens for one property must compare
        ''' PropertyChangedEventArgs.PropertyName against the exact names passed to
        ''' RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so subclasses could report their own properties through the same event.
        ''' RaiseEvent does nothing when no handler is attached, so setters can run on objects with
        ''' no subscribers, including those XmlSerializer creates while reading.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers run synchronously on the thread that called the setter, in the order they
            ' subscribed. An exception thrown by a handler propagates out of the setter, after the
            ' field has already been changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Used both on its own inside PersonSummary and as the risk address in HomeSummary. One
    ''' instance can therefore be referenced from two places, and XmlSerializer writes it out
    ''' separately at each place.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public Class PostalAddressSummary
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Every address part is a String, including postalCode, number and floor. Values keep
        ''' leading zeros and letters exactly as given (for example "08001" or "3B"), with no
        ''' numeric checks.
        ''' </summary>
        Private postalCodeField As String

        Private townField As String

        Private streetTypeField As String

        Private streetNameField As String

        Private numberField As String

        Private blockField As String

        Private stairsField As String

        Private floorField As String

        Private doorField As String

        Private restField As String

        Private countryField As String

        ''' <summary>
        ''' Address elements are written from postalCode at 0 through country at 10. Like the person
        ''' fields, any part left Nothing is simply omitted rather than written empty.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property postalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("postalCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property town() As String
            Get
                Return Me.townField
            End Get
            Set
                Me.townField = value
                Me.RaisePropertyChanged("town")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property streetType() As String
            Get
                Return Me.streetTypeField
            End Get
            Set
                Me.streetTypeField = value
                Me.RaisePropertyChanged("streetType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property streetName() As String
            Get
                Return Me.streetNameField
            End Get
            Set
                Me.streetNameField = value
                Me.RaisePropertyChanged("streetName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property number() As String
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
                Me.RaisePropertyChanged("number")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property block() As String
            Get
                Return Me.blockField
            End Get
            Set
                Me.blockField = value
                Me.RaisePropertyChanged("block")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property stairs() As String
            Get
                Return Me.stairsField
            End Get
            Set
                Me.stairsField = value
                Me.RaisePropertyChanged("stairs")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property floor() As String
            Get
                Return Me.floorField
            End Get
            Set
                Me.floorField = value
                Me.RaisePropertyChanged("floor")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property door() As String
            Get
                Return Me.doorField
            End Get
            Set
                Me.doorField = value
                Me.RaisePropertyChanged("door")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property rest() As String
            Get
                Return Me.restField
            End Get
            Set
                Me.restField = value
                Me.RaisePropertyChanged("rest")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Repeated for each class because PostalAddressSummary and PersonSummary do not share a
        ''' base class. The event is raised on the address object that changed, so a holder such as
        ''' PersonSummary is not told.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' XmlInclude lists the concrete types XmlSerializer may meet where a RiskSummary is expected.
    ''' When a member typed as RiskSummary holds one of them, an xsi:type attribute records which
    ''' type was written. A new subclass needs its own XmlInclude here, or serializing it through a
    ''' RiskSummary reference fails.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(HomeSummary)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LifeSummary)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AgriculturalMachinerySummary)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MotorbikeSummary)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CarSummary)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public MustInherit Class RiskSummary
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The base declares the only PropertyChanged event for risks. HomeSummary and LifeSummary
        ''' raise it through the inherited RaisePropertyChanged instead of declaring their own.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The subclasses pass plain property names with no prefix. A listener holding a
        ''' RiskSummary reference must check the runtime type to know which set of names can arrive.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' This type uses its own XML namespace, which differs from the base type's. Its elements are
    ''' qualified by that namespace, so a reader must expect two namespaces inside one risk.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2016/home/XMLSchema")>  _
    Public Class HomeSummary
        Inherits RiskSummary

        ''' <summary>
        ''' Most home characteristics are plain Integer codes. Their meaning is not defined in these
        ''' classes, and nothing limits their range.
        ''' </summary>
        Private situationField As Integer

        Private buildingTypeField As Integer

        Private housingUseField As Integer

        Private housingRegimeField As Integer

        Private buildQualityField As Integer

        ''' <summary>
        ''' meters, rooms and constructionYear have no Specified switch, so they are always written.
        ''' An unset value is written as 0, and after reading, a 0 cannot be told apart from a
        ''' missing element.
        ''' </summary>
        Private metersField As Integer

        Private roomsField As Integer

        Private constructionYearField As Integer

        ''' <summary>
        ''' The only home field with an optional element. Until lastReformYearSpecified is set, a
        ''' value stored here is not sent.
        ''' </summary>
        Private lastReformYearField As Integer

        ''' <summary>
        ''' False by default. For example, setting lastReformYear to 2015 without this switch
        ''' produces no lastReformYear element, while setting both produces 2015 between
        ''' constructionYear and isReformed.
        ''' </summary>
        Private lastReformYearFieldSpecified As Boolean

        ''' <summary>
        ''' Stored independently of lastReformYear. Setting isReformed to False leaves any year and
        ''' its Specified switch untouched, and nothing makes the two agree.
        ''' </summary>
        Private isReformedField As Boolean

        Private materialsField As Integer

        ''' <summary>
        ''' Boolean elements are always written, as false when unset, so a reader cannot tell "no
        ''' security" from "not stated".
        ''' </summary>
        Private principalDoorSecurityField As Boolean

        Private secondaryDoorsSecurityField As Boolean

        Private windowSecurityField As Boolean

        Private alarmField As Integer

        Private securityGuardField As Boolean

        Private closedUrbanizationField As Boolean

        Private dangerousDogsField As Integer

        Private continentField As Integer

        ''' <summary>
        ''' contractingPattern is the only String among the home ratings. It is omitted when
        ''' Nothing, unlike the Integer and Boolean fields around it, which are always written.
        ''' </summary>
        Private contractingPatternField As String

        Private contentField As Integer

        Private jewelryInSafeBoxField As Integer

        Private jewelryOutSafeBoxField As Integer

        Private specialValueObjectsField As Integer

        ''' <summary>
        ''' Separate from any address inside owner. The risk address and the owner's postal address
        ''' may differ, or may be the very same object.
        ''' </summary>
        Private addressField As PostalAddressSummary

        Private ownerField As PersonSummary

        ''' <summary>
        ''' Home elements run from situation at 0 to owner at 25. lastReformYearSpecified carries no
        ''' Order because XmlIgnore removes it from serialization.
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
        ''' Set to True by XmlSerializer when a lastReformYear element is read. Code that builds a
        ''' HomeSummary by hand must set it itself.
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

        ''' <summary>
        ''' content, jewelryInSafeBox, jewelryOutSafeBox and specialValueObjects are whole-number
        ''' Integers, limited to the Int32 range. Fractions cannot be stored here.
        ''' </summary>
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
        ''' Nothing here means no address element is written. Code that walks the nested summaries
        ''' must check for Nothing before reading its parts.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
        Public Property address() As PostalAddressSummary
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("address")
            End Set
        End Property

        ''' <summary>
        ''' The owner is the last home element. A change inside the PersonSummary raises only the
        ''' person's own event, so HomeSummary listeners must also subscribe to owner to follow such
        ''' edits.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=25)>  _
        Public Property owner() As PersonSummary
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
    ''' Like HomeSummary, this type declares its own XML namespace, separate from the base type's.
    ''' Elements of both namespaces therefore appear inside one serialized life risk.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2019/life/XMLSchema")>  _
    Public Class LifeSummary
        Inherits RiskSummary

        ''' <summary>
        ''' insured holds the person covered, as a shared PersonSummary reference. Assigning the
        ''' same instance here and elsewhere makes edits visible in both places.
        ''' </summary>
        Private insuredField As PersonSummary

        Private insuredEconomicOccupationField As String

        ''' <summary>
        ''' insuredSport is an Integer code that is optional through insuredSportFieldSpecified.
        ''' Without the switch, even a nonzero code is not written.
        ''' </summary>
        Private insuredSportField As Integer

        Private insuredSportFieldSpecified As Boolean

        ''' <summary>
        ''' insuredCapital is the one capital with no Specified switch, so it is always written, as
        ''' 0 when unset. The five capitals after it are left out until their switches are set.
        ''' </summary>
        Private insuredCapitalField As Integer

        Private insuredAccidentDeathCapitalField As Integer

        Private insuredAccidentDeathCapitalFieldSpecified As Boolean

        Private insuredTrafficAccidentDeathCapitalField As Integer

        Private insuredTrafficAccidentDeathCapitalFieldSpecified As Boolean

        Private insuredPermanentDisabilityCapitalField As Integer

        Private insuredPermanentDisabilityCapitalFieldSpecified As Boolean

        Private insuredAccidentPermanentDisabilityCapitalField As Integer

        Private insuredAccidentPermanentDisabilityCapitalFieldSpecified As Boolean

        Private insuredTrafficAccidentPermanentDisabilityCapitalField As Integer

        Private insuredTrafficAccidentPermanentDisabilityCapitalFieldSpecified As Boolean

        ''' <summary>
        ''' Life elements run from insured at 0 to insuredTrafficAccidentPermanentDisabilityCapital
        ''' at 8. The Specified switches carry no Order because XmlIgnore removes them from
        ''' serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property insured() As PersonSummary
            Get
                Return Me.insuredField
            End Get
            Set
                Me.insuredField = value
                Me.RaisePropertyChanged("insured")
            End Set
        End Property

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
        ''' For example, with insuredSport set to 4 and insuredSportSpecified True, the element is
        ''' written between insuredEconomicOccupation and insuredCapital. With the switch False, no
        ''' insuredSport element appears at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property insuredSport() As Integer
            Get
                Return Me.insuredSportField
            End Get
            Set
                Me.insuredSportField = value
                Me.RaisePropertyChanged("insuredSport")
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer links this switch to insuredSport through the "Specified" suffix on the
        ''' property name. After reading, it reports whether the element was present.
        ''' </summary>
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
        ''' Each optional capital is written only when its own switch is True, and the switches do
        ''' not depend on each other. For example, setting only insuredAccidentDeathCapitalSpecified
        ''' writes that one capital and omits the other four.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property insuredAccidentDeathCapital() As Integer
            Get
                Return Me.insuredAccidentDeathCapitalField
            End Get
            Set
                Me.insuredAccidentDeathCapitalField = value
                Me.RaisePropertyChanged("insuredAccidentDeathCapital")
            End Set
        End Property

        ''' <summary>
        ''' When this switch is False after reading, insuredAccidentDeathCapital holds 0, which does
        ''' not mean a zero capital was sent.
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

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property insuredTrafficAccidentDeathCapital() As Integer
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
        ''' The capitals are whole-number Integers. No member checks the total against
        ''' insuredCapital or any other limit.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property insuredPermanentDisabilityCapital() As Integer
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

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property insuredAccidentPermanentDisabilityCapital() As Integer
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
        ''' This is the last element of a LifeSummary. A new optional value added after it would
        ''' take Order 9, plus its own XmlIgnore Specified property following the same naming.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property insuredTrafficAccidentPermanentDisabilityCapital() As Integer
            Get
                Return Me.insuredTrafficAccidentPermanentDisabilityCapitalField
            End Get
            Set
                Me.insuredTrafficAccidentPermanentDisabilityCapitalField = value
                Me.RaisePropertyChanged("insuredTrafficAccidentPermanentDisabilityCapital")
            End Set
        End Property

        ''' <summary>
        ''' The name must stay exactly the value property's name followed by "Specified", or
        ''' XmlSerializer no longer treats it as the switch for that element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property insuredTrafficAccidentPermanentDisabilityCapitalSpecified() As Boolean
            Get
                Return Me.insuredTrafficAccidentPermanentDisabilityCapitalFieldSpecified
            End Get
            Set
                ' As in every setter here, the field is stored before the event is raised. A
                ' handler therefore sees the switch already changed, and the event fires even when
                ' the value assigned is the same.
                Me.insuredTrafficAccidentPermanentDisabilityCapitalFieldSpecified = value
                Me.RaisePropertyChanged("insuredTrafficAccidentPermanentDisabilityCapitalSpecified")
            End Set
        End Property
    End Class

End Namespace
