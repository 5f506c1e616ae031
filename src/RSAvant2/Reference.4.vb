' Defines the XmlSerializer data classes for persons, postal addresses and two families of
' insurance risk. Each public property maps to one XML element in a fixed order and raises
' PropertyChanged on every set. Most value-type members are paired with an ignored Specified flag
' that decides whether the element is written at all, so callers must set both the value and its
' flag. Person holds a PostalAddress and is the type of every driver and owner property on the
' risk classes, and PersonDriver adds three more optional elements. XmlInclude lists on the base
' classes let a base-typed reference carry a derived instance through writing and reading.
Namespace RSAvant2

    ''' <summary>
    ''' Person carries identity, contact, licence and physical data for one individual. The
    ''' XmlInclude for PersonDriver lets any property typed Person hold a PersonDriver, which is
    ''' then written with an xsi:type marker and read back as the derived class rather than as a
    ''' plain Person.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PersonDriver)),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public Class Person
        Implements Global.System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Integer code kept together with the flag below. Without that flag the serializer could
        ''' not tell an unset code from a real zero, because an Integer field starts at 0.
        ''' </summary>
        Private identificationTypeField As Integer

        ''' <summary>
        ''' Starts False. While it stays False the identificationType element is left out of the XML
        ''' even if a code was assigned, so a code of 0 is never sent by accident.
        ''' </summary>
        Private identificationTypeFieldSpecified As Boolean

        ''' <summary>
        ''' String members need no flag: XmlSerializer leaves out a Nothing string element and
        ''' writes an empty element for an empty string.
        ''' </summary>
        Private identificationField As String

        Private nameField As String

        Private firstSurnameField As String

        Private secondSurnameField As String

        ''' <summary>
        ''' A Date starts at its minimum value, midnight of year 1, so birthDateFieldSpecified is
        ''' the only way to tell a real birth date from an unset one.
        ''' </summary>
        Private birthDateField As Date

        Private birthDateFieldSpecified As Boolean

        Private genderField As Integer

        Private genderFieldSpecified As Boolean

        ''' <summary>
        ''' Reference to a separate object. When it is Nothing the element is omitted, and edits
        ''' made inside the address raise the PostalAddress's own PropertyChanged, not this
        ''' Person's.
        ''' </summary>
        Private postalAddressField As PostalAddress

        Private mainPhoneField As String

        Private otherPhoneField As String

        Private emailField As String

        Private contactLanguageField As Integer

        Private contactLanguageFieldSpecified As Boolean

        Private personPermissionDateField As Date

        Private personPermissionDateFieldSpecified As Boolean

        Private personExpeditionZoneField As Integer

        Private personExpeditionZoneFieldSpecified As Boolean

        Private personMaritalStatusField As Integer

        Private personMaritalStatusFieldSpecified As Boolean

        Private nationalityField As String

        Private jobIdField As Integer

        Private jobIdFieldSpecified As Boolean

        Private motorbikePermissionDateField As Date

        Private motorbikePermissionDateFieldSpecified As Boolean

        Private motorbikePermissionTypeField As Integer

        Private motorbikePermissionTypeFieldSpecified As Boolean

        ''' <summary>
        ''' Enum-typed member. XmlSerializer writes an enum by its member name, and this value is
        ''' emitted only when permissionTypeFieldSpecified is True.
        ''' </summary>
        Private permissionTypeField As PersonPermissionType

        Private permissionTypeFieldSpecified As Boolean

        Private heightField As Integer

        Private heightFieldSpecified As Boolean

        Private weightField As Integer

        Private weightFieldSpecified As Boolean

        ''' <summary>
        ''' Order fixes where each element appears inside the Person element, from 0 to 21. Once one
        ''' member has an Order, XmlSerializer requires it on every serialized member of the class,
        ''' so a new property needs the next free number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property identificationType() As Integer
            Get
                Return Me.identificationTypeField
            End Get
            Set
                ' The field is stored before the event is raised, so a handler that reads
                ' identificationType back sees the new value. There is no equality check, so
                ' assigning the same code again still raises the event.
                Me.identificationTypeField = value
                Me.RaisePropertyChanged("identificationType")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML. XmlSerializer finds it by the name pattern
        ''' member-plus-Specified, consults it when writing identificationType, and sets it to True
        ''' when it reads that element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property identificationTypeSpecified() As Boolean
            Get
                Return Me.identificationTypeFieldSpecified
            End Get
            Set
                ' Setting the flag raises its own notification under its own name. Setting
                ' identificationType does not change the flag: assigning 3 while the flag is False
                ' still writes no element.
                Me.identificationTypeFieldSpecified = value
                Me.RaisePropertyChanged("identificationTypeSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property identification() As String
            Get
                Return Me.identificationField
            End Get
            Set
                Me.identificationField = value
                Me.RaisePropertyChanged("identification")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property firstSurname() As String
            Get
                Return Me.firstSurnameField
            End Get
            Set
                Me.firstSurnameField = value
                Me.RaisePropertyChanged("firstSurname")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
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
        ''' DataType date writes only the calendar date, so a value of 17 May 1980 at 14:30 goes out
        ''' as 1980-05-17 and the time of day is lost on a round trip.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=5)>  _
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
        ''' Governs birthDate the same way as the other flags. Reading a document that has no
        ''' birthDate element leaves this flag False and birthDate at its default.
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

        ''' <summary>
        ''' Integer code that is written only while genderFieldSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property gender() As Integer
            Get
                Return Me.genderField
            End Get
            Set
                Me.genderField = value
                Me.RaisePropertyChanged("gender")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property genderSpecified() As Boolean
            Get
                Return Me.genderFieldSpecified
            End Get
            Set
                Me.genderFieldSpecified = value
                Me.RaisePropertyChanged("genderSpecified")
            End Set
        End Property

        ''' <summary>
        ''' No flag is needed here because a Nothing reference already means the element is absent.
        ''' An assigned PostalAddress is written as a nested element using its own ordering.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property postalAddress() As PostalAddress
            Get
                Return Me.postalAddressField
            End Get
            Set
                Me.postalAddressField = value
                Me.RaisePropertyChanged("postalAddress")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property mainPhone() As String
            Get
                Return Me.mainPhoneField
            End Get
            Set
                Me.mainPhoneField = value
                Me.RaisePropertyChanged("mainPhone")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property otherPhone() As String
            Get
                Return Me.otherPhoneField
            End Get
            Set
                Me.otherPhoneField = value
                Me.RaisePropertyChanged("otherPhone")
            End Set
        End Property

        ''' <summary>
        ''' Stored exactly as given. The setter does not check the format of the text, and the same
        ''' holds for mainPhone and otherPhone.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("email")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property contactLanguage() As Integer
            Get
                Return Me.contactLanguageField
            End Get
            Set
                Me.contactLanguageField = value
                Me.RaisePropertyChanged("contactLanguage")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property contactLanguageSpecified() As Boolean
            Get
                Return Me.contactLanguageFieldSpecified
            End Get
            Set
                Me.contactLanguageFieldSpecified = value
                Me.RaisePropertyChanged("contactLanguageSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Like birthDate, this is a date-only element guarded by personPermissionDateSpecified, so
        ''' the time part of the assigned Date is dropped when written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=12)>  _
        Public Property personPermissionDate() As Date
            Get
                Return Me.personPermissionDateField
            End Get
            Set
                Me.personPermissionDateField = value
                Me.RaisePropertyChanged("personPermissionDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property personPermissionDateSpecified() As Boolean
            Get
                Return Me.personPermissionDateFieldSpecified
            End Get
            Set
                Me.personPermissionDateFieldSpecified = value
                Me.RaisePropertyChanged("personPermissionDateSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property personExpeditionZone() As Integer
            Get
                Return Me.personExpeditionZoneField
            End Get
            Set
                Me.personExpeditionZoneField = value
                Me.RaisePropertyChanged("personExpeditionZone")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property personExpeditionZoneSpecified() As Boolean
            Get
                Return Me.personExpeditionZoneFieldSpecified
            End Get
            Set
                Me.personExpeditionZoneFieldSpecified = value
                Me.RaisePropertyChanged("personExpeditionZoneSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property personMaritalStatus() As Integer
            Get
                Return Me.personMaritalStatusField
            End Get
            Set
                Me.personMaritalStatusField = value
                Me.RaisePropertyChanged("personMaritalStatus")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property personMaritalStatusSpecified() As Boolean
            Get
                Return Me.personMaritalStatusFieldSpecified
            End Get
            Set
                Me.personMaritalStatusFieldSpecified = value
                Me.RaisePropertyChanged("personMaritalStatusSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property nationality() As String
            Get
                Return Me.nationalityField
            End Get
            Set
                Me.nationalityField = value
                Me.RaisePropertyChanged("nationality")
            End Set
        End Property

        ''' <summary>
        ''' Integer code written only while jobIdFieldSpecified is True, so an unset jobId never
        ''' appears as 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property jobId() As Integer
            Get
                Return Me.jobIdField
            End Get
            Set
                Me.jobIdField = value
                Me.RaisePropertyChanged("jobId")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property jobIdSpecified() As Boolean
            Get
                Return Me.jobIdFieldSpecified
            End Get
            Set
                Me.jobIdFieldSpecified = value
                Me.RaisePropertyChanged("jobIdSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=17)>  _
        Public Property motorbikePermissionDate() As Date
            Get
                Return Me.motorbikePermissionDateField
            End Get
            Set
                Me.motorbikePermissionDateField = value
                Me.RaisePropertyChanged("motorbikePermissionDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property motorbikePermissionDateSpecified() As Boolean
            Get
                Return Me.motorbikePermissionDateFieldSpecified
            End Get
            Set
                Me.motorbikePermissionDateFieldSpecified = value
                Me.RaisePropertyChanged("motorbikePermissionDateSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property motorbikePermissionType() As Integer
            Get
                Return Me.motorbikePermissionTypeField
            End Get
            Set
                Me.motorbikePermissionTypeField = value
                Me.RaisePropertyChanged("motorbikePermissionType")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property motorbikePermissionTypeSpecified() As Boolean
            Get
                Return Me.motorbikePermissionTypeFieldSpecified
            End Get
            Set
                Me.motorbikePermissionTypeFieldSpecified = value
                Me.RaisePropertyChanged("motorbikePermissionTypeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' A value of the PersonPermissionType enum. Without permissionTypeSpecified set to True,
        ''' the element is never written, whatever member is assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property permissionType() As PersonPermissionType
            Get
                Return Me.permissionTypeField
            End Get
            Set
                Me.permissionTypeField = value
                Me.RaisePropertyChanged("permissionType")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property permissionTypeSpecified() As Boolean
            Get
                Return Me.permissionTypeFieldSpecified
            End Get
            Set
                Me.permissionTypeFieldSpecified = value
                Me.RaisePropertyChanged("permissionTypeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' height and weight are plain Integers. The setters accept any value, including zero and
        ''' negatives, and each one is written only when its flag is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property height() As Integer
            Get
                Return Me.heightField
            End Get
            Set
                Me.heightField = value
                Me.RaisePropertyChanged("height")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property heightSpecified() As Boolean
            Get
                Return Me.heightFieldSpecified
            End Get
            Set
                Me.heightFieldSpecified = value
                Me.RaisePropertyChanged("heightSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
        Public Property weight() As Integer
            Get
                Return Me.weightField
            End Get
            Set
                Me.weightField = value
                Me.RaisePropertyChanged("weight")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property weightSpecified() As Boolean
            Get
                Return Me.weightFieldSpecified
            End Get
            Set
                Me.weightFieldSpecified = value
                Me.RaisePropertyChanged("weightSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Shared by every setter in Person and PersonDriver. RaiseEvent does nothing when no
        ''' handler is attached, so plain serialization without binding works unchanged.
        ''' </summary>
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so that PersonDriver's setters can raise change notifications through this one
        ''' event. Each call builds a new PropertyChangedEventArgs carrying the property name as
        ''' written in the setter, and handlers run synchronously on the thread that called the
        ''' setter.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' PostalAddress has no Specified flags. Its Integer members streetType, number and country are
    ''' always written, so an address whose number was never set goes out with a number of 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
    Public Class PostalAddress
        Implements Global.System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Kept as a string, so codes with leading zeros, for example 08001, pass through
        ''' unchanged.
        ''' </summary>
        Private postalCodeField As String

        Private townField As String

        Private streetTypeField As Integer

        Private streetNameField As String

        ''' <summary>
        ''' An Integer that is always emitted. A street without a number cannot be expressed by
        ''' omission and is written as 0 unless the caller sets a value.
        ''' </summary>
        Private numberField As Integer

        ''' <summary>
        ''' Unlike number, block, stairs, floor and door are strings, so each can be left Nothing
        ''' and is then omitted from the XML.
        ''' </summary>
        Private blockField As String

        Private stairsField As String

        Private floorField As String

        Private doorField As String

        Private restField As String

        Private countryField As Integer

        ''' <summary>
        ''' Order 0 through 10 sets the element sequence inside the address. Reordering these
        ''' numbers changes the XML that is produced.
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
        Public Property streetType() As Integer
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
        Public Property number() As Integer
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

        ''' <summary>
        ''' Integer country code with no flag, so it is always written and defaults to 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property country() As Integer
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property

        ''' <summary>
        ''' Separate from Person's event: a Person listening to its own PropertyChanged is not told
        ''' when a field of its postalAddress changes.
        ''' </summary>
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same pattern as in Person: it builds new event arguments from the given name and raises
        ''' the event to any attached handlers.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' PersonDriver is written in a different XML namespace from Person. Person's 22 elements come
    ''' first, then permissionDate, expeditionZone and maritalStatus, because the serializer writes
    ''' base-class members before derived ones and Order restarts at 0 here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
    Public Class PersonDriver
        Inherits Person

        ''' <summary>
        ''' Separate from Person's personPermissionDate. Each has its own field, element and flag,
        ''' and setting one leaves the other untouched.
        ''' </summary>
        Private permissionDateField As Date

        Private permissionDateFieldSpecified As Boolean

        Private expeditionZoneField As Integer

        Private expeditionZoneFieldSpecified As Boolean

        Private maritalStatusField As Integer

        Private maritalStatusFieldSpecified As Boolean

        ''' <summary>
        ''' Order 0 places this element after Person's weight element within the same parent, not at
        ''' the very start.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=0)>  _
        Public Property permissionDate() As Date
            Get
                Return Me.permissionDateField
            End Get
            Set
                ' Calls the RaisePropertyChanged inherited from Person, so listeners on a
                ' PersonDriver receive both base and derived property names through the one event.
                Me.permissionDateField = value
                Me.RaisePropertyChanged("permissionDate")
            End Set
        End Property

        ''' <summary>
        ''' Must be set to True for permissionDate to be written. Reading a document that contains
        ''' permissionDate sets it automatically.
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

        ''' <summary>
        ''' Kept apart from Person's personExpeditionZone. This value and its flag are consulted
        ''' only when the object is a PersonDriver.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property expeditionZone() As Integer
            Get
                Return Me.expeditionZoneField
            End Get
            Set
                Me.expeditionZoneField = value
                Me.RaisePropertyChanged("expeditionZone")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property expeditionZoneSpecified() As Boolean
            Get
                Return Me.expeditionZoneFieldSpecified
            End Get
            Set
                Me.expeditionZoneFieldSpecified = value
                Me.RaisePropertyChanged("expeditionZoneSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Integer code written only while maritalStatusSpecified is True. It is distinct from
        ''' Person's personMaritalStatus, which keeps its own value and flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property maritalStatus() As Integer
            Get
                Return Me.maritalStatusField
            End Get
            Set
                Me.maritalStatusField = value
                Me.RaisePropertyChanged("maritalStatus")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property maritalStatusSpecified() As Boolean
            Get
                Return Me.maritalStatusFieldSpecified
            End Get
            Set
                Me.maritalStatusFieldSpecified = value
                Me.RaisePropertyChanged("maritalStatusSpecified")
            End Set
        End Property

    End Class

    ''' <summary>
    ''' IssuanceVehicleRisk adds chassisNumber after the members of its base risk class. The
    ''' XmlInclude entries name every descendant down the hierarchy, so a reference typed as this
    ''' class can carry any of them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssuanceMotorRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssuanceAgriculturalMachineryRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssuanceMotorbikeRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssuanceAutosRisk)),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>  _
    Public Class IssuanceVehicleRisk
        Inherits IssuanceRisk

        Private chassisNumberField As String

        ''' <summary>
        ''' A string without a flag: Nothing omits the element and any text is written as given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property chassisNumber() As String
            Get
                Return Me.chassisNumberField
            End Get
            Set
                ' Notification goes through the RaisePropertyChanged inherited from IssuanceRisk,
                ' so IssuanceRisk must keep that method reachable from derived classes for these
                ' setters to compile.
                Me.chassisNumberField = value
                Me.RaisePropertyChanged("chassisNumber")
            End Set
        End Property

    End Class

    ''' <summary>
    ''' MustInherit, so no instance of this class exists. XML read through a reference of this type
    ''' must name a concrete subclass with xsi:type, and the XmlInclude list supplies the allowed
    ''' names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssuanceAgriculturalMachineryRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssuanceMotorbikeRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssuanceAutosRisk)),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>  _
    Public MustInherit Class IssuanceMotorRisk
        Inherits IssuanceVehicleRisk

        ''' <summary>
        ''' Declared as Person, but thanks to Person's XmlInclude it may hold a PersonDriver. The
        ''' driver-only elements are then written under an xsi:type marker.
        ''' </summary>
        Private primaryDriverField As Person

        Private ownerField As Person

        ''' <summary>
        ''' Order 0 and 1 place primaryDriver and then owner after the inherited chassisNumber.
        ''' Either one is omitted when it is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property primaryDriver() As Person
            Get
                Return Me.primaryDriverField
            End Get
            Set
                Me.primaryDriverField = value
                Me.RaisePropertyChanged("primaryDriver")
            End Set
        End Property

        ''' <summary>
        ''' May reference the same Person instance as primaryDriver. The serializer then writes that
        ''' data twice as separate elements, and reading it back yields two distinct objects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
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
    ''' Extends the motor risk with one secondary driver, written after primaryDriver and owner.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>  _
    Public Class IssuanceAgriculturalMachineryRisk
        Inherits IssuanceMotorRisk

        Private secondaryDriverField As Person

        ''' <summary>
        ''' Optional, because a Nothing value leaves the element out. Any assigned Person or
        ''' PersonDriver is written in full.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property secondaryDriver() As Person
            Get
                Return Me.secondaryDriverField
            End Get
            Set
                Me.secondaryDriverField = value
                Me.RaisePropertyChanged("secondaryDriver")
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Adds no elements of its own. It exists so a motor risk can be sent and read back under this
    ''' specific xsi:type, with only the inherited chassisNumber, primaryDriver and owner.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>  _
    Public Class IssuanceMotorbikeRisk
        Inherits IssuanceMotorRisk

    End Class

    ''' <summary>
    ''' Carries the same three inherited elements plus a secondaryDriver of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>  _
    Public Class IssuanceAutosRisk
        Inherits IssuanceMotorRisk

        ''' <summary>
        ''' Declared separately from IssuanceAgriculturalMachineryRisk's field with the same name.
        ''' The two share no storage, and code must use the concrete type to reach either one.
        ''' </summary>
        Private secondaryDriverField As Person

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property secondaryDriver() As Person
            Get
                Return Me.secondaryDriverField
            End Get
            Set
                Me.secondaryDriverField = value
                Me.RaisePropertyChanged("secondaryDriver")
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Root of the preissuance risks and not derived from the issuance classes. It owns its own
    ''' PropertyChanged event, and the XmlInclude list covers the home and vehicle branches so that
    ''' a reference of this MustInherit type can be written and read as any listed concrete class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PreissuanceHomeRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PreissuanceVehicleRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PreissuanceMotorRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PreissuanceAgriculturalMachineryRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PreissuanceMotorbikeRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PreissuanceAutosRisk)),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
    Public MustInherit Class PreissuanceRisk
        Implements Global.System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Array of ProductTuning entries that is shared by every preissuance risk and written
        ''' before the members of the derived classes.
        ''' </summary>
        Private tuningsField() As ProductTuning

        ''' <summary>
        ''' Writes a wrapper element named tunings that contains one tuning element per entry.
        ''' IsNullable False means entries are never marked with xsi:nil, and a Nothing array omits
        ''' the wrapper entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("tuning", IsNullable:=false)>  _
        Public Property tunings() As ProductTuning()
            Get
                Return Me.tuningsField
            End Get
            Set
                ' Stores the caller's array reference without copying it, so later changes to its
                ' entries happen silently, with no notification. Only assigning a whole new array
                ' raises the event.
                Me.tuningsField = value
                Me.RaisePropertyChanged("tunings")
            End Set
        End Property

        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Reached by every setter in the preissuance hierarchy. It builds new arguments from the
        ''' given name and does nothing when no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Home risk, written in its own home namespace. It adds only an owner after the inherited
    ''' tunings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/home/XMLSchema")>  _
    Public Class PreissuanceHomeRisk
        Inherits PreissuanceRisk

        ''' <summary>
        ''' A Person reference that may also hold a PersonDriver. Nothing omits the element.
        ''' </summary>
        Private ownerField As Person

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

    End Class

    ''' <summary>
    ''' Vehicle branch of the preissuance risks. It adds a plate and a registration date after
    ''' tunings, and its XmlInclude list names the motor subclasses that may stand in for it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PreissuanceMotorRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PreissuanceAgriculturalMachineryRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PreissuanceMotorbikeRisk)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PreissuanceAutosRisk)),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.codeoscopic.com/avant/2016/car/XMLSchema")>  _
    Public Class PreissuanceVehicleRisk
        Inherits PreissuanceRisk

        ''' <summary>
        ''' A string, so a Nothing plate omits the element while any assigned text is written
        ''' verbatim.
        ''' </summary>
        Private plateField As String

        ''' <summary>
        ''' Has no Specified flag, unlike the dates in Person. registrationDate is therefore always
        ''' written, and an unset value goes out as 0001-01-01.
        ''' </summary>
        Private registrationDateField As Date

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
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
        ''' Date-only element, so the time of day is dropped on writing. It follows plate because of
        ''' Order 1.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)>  _
        Public Property registrationDate() As Date
            Get
                Return Me.registrationDateField
            End Get
            Set
                ' Field before event again, so handlers see the stored date. Even an identical
                ' date raises the notification.
                Me.registrationDateField = value
                Me.RaisePropertyChanged("registrationDate")
            End Set
        End Property

    End Class

End Namespace
