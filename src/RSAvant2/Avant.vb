' Data classes for contract-signing records, which XmlSerializer maps to and from XML elements in
' one schema namespace. A ContractSummary holds the contract's ids, dates and text fields, plus an
' array of ContractParty. Each ContractParty is a ContractPerson with an optional legal
' representative, signing order and signing date added. Every property setter stores its value and
' then raises PropertyChanged with the property's name, so a bound listener sees each assignment.
' The Order arguments, not the declaration order, fix the element order in the XML.
Imports System.Web

Namespace RSAvant2

    ''' <summary>
    ''' Summary of one contract. Each serialized property has an explicit Order from 0 to 11.
    ''' XmlSerializer rejects a type where only some members set Order, so a new property needs its
    ''' own Order value, such as 12.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>
    Public Class ContractSummary
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The Integer fields here have no Specified companion, so they are always written. A field
        ''' that was never set goes out as 0.
        ''' </summary>
        Dim contractIdField As Integer

        Dim contractStateIdField As Integer

        Dim contractTypeIdField As Integer

        Dim contractSignatureTypeIdField As Integer

        ''' <summary>
        ''' A String left as Nothing is left out of the XML; it is not written as an empty element.
        ''' </summary>
        Dim contractSignUrlField As String

        Dim creditsSpentField As Integer

        ''' <summary>
        ''' With no DataType given, this DateTime is written as a full date and time, unlike
        ''' startDate.
        ''' </summary>
        Dim creationDateField As DateTime

        Dim startDateField As DateTime

        Dim creationUserOrganizationNameField As String

        Dim creationUserNameField As String

        Dim contractDescriptionField As String

        ''' <summary>
        ''' The setter keeps the array reference it is given. Changing one element of the array
        ''' raises no PropertyChanged; only assigning a whole array does.
        ''' </summary>
        Dim contractPartiesField() As ContractParty

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property contractId() As Integer
            Get
                Return Me.contractIdField
            End Get
            Set
                Me.contractIdField = value
                ' The event is raised on every assignment, even when the new value equals the old
                ' one. Setting contractId to 5 twice raises two events.
                Me.RaisePropertyChanged("contractId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property contractStateId() As Integer
            Get
                Return Me.contractStateIdField
            End Get
            Set
                Me.contractStateIdField = value
                Me.RaisePropertyChanged("contractStateId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property contractTypeId() As Integer
            Get
                Return Me.contractTypeIdField
            End Get
            Set
                Me.contractTypeIdField = value
                Me.RaisePropertyChanged("contractTypeId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property contractSignatureTypeId() As Integer
            Get
                Return Me.contractSignatureTypeIdField
            End Get
            Set
                Me.contractSignatureTypeIdField = value
                Me.RaisePropertyChanged("contractSignatureTypeId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property contractSignUrl() As String
            Get
                Return Me.contractSignUrlField
            End Get
            Set
                Me.contractSignUrlField = value
                Me.RaisePropertyChanged("contractSignUrl")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property creditsSpent() As Integer
            Get
                Return Me.creditsSpentField
            End Get
            Set
                Me.creditsSpentField = value
                Me.RaisePropertyChanged("creditsSpent")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
        Public Property creationDate() As DateTime
            Get
                Return Me.creationDateField
            End Get
            Set
                Me.creationDateField = value
                Me.RaisePropertyChanged("creationDate")
            End Set
        End Property

        ''' <summary>
        ''' DataType "date" writes only the calendar day, so any time of day is lost. A value read
        ''' back has its time at midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=7)>
        Public Property startDate() As DateTime
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
                Me.RaisePropertyChanged("startDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>
        Public Property creationUserOrganizationName() As String
            Get
                Return Me.creationUserOrganizationNameField
            End Get
            Set
                Me.creationUserOrganizationNameField = value
                Me.RaisePropertyChanged("creationUserOrganizationName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>
        Public Property creationUserName() As String
            Get
                Return Me.creationUserNameField
            End Get
            Set
                Me.creationUserNameField = value
                Me.RaisePropertyChanged("creationUserName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>
        Public Property contractDescription() As String
            Get
                Return Me.contractDescriptionField
            End Get
            Set
                Me.contractDescriptionField = value
                Me.RaisePropertyChanged("contractDescription")
            End Set
        End Property

        ''' <summary>
        ''' Parties are written inside one contractParties element, with one contractParty child for
        ''' each array entry. Because IsNullable is False, Nothing entries are skipped. A Nothing
        ''' array leaves out the wrapper element as well.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=11), System.Xml.Serialization.XmlArrayItemAttribute("contractParty", IsNullable:=False)>
        Public Property contractParties() As ContractParty()
            Get
                Return Me.contractPartiesField
            End Get
            Set
                Me.contractPartiesField = value
                Me.RaisePropertyChanged("contractParties")
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer fills objects through these public setters, so handlers also run while a
        ''' response is being read. They run on the thread that makes the assignment.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so the setters work before
            ' anything subscribes.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' XmlSerializer writes the inherited ContractPerson members first, and they keep their own
    ''' Order 0 to 8. This class's Order therefore starts again at 0. A party's XML runs from
    ''' identificationTypeId through address, then legalRepresentative, signatureOrder and
    ''' dateSigned.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>
    Public Class ContractParty
        Inherits ContractPerson

        ''' <summary>
        ''' Declared as ContractPerson, so it normally carries only person fields. A ContractParty
        ''' assigned here is still accepted because of the XmlInclude on the base class, and it is
        ''' written with an xsi:type marker.
        ''' </summary>
        Dim legalRepresentativeField As ContractPerson

        ''' <summary>
        ''' SByte holds only -128 to 127. A larger order value cannot be stored, and XML text
        ''' outside that range cannot be read into it.
        ''' </summary>
        Dim signatureOrderField As SByte

        ''' <summary>
        ''' XmlSerializer writes signatureOrder only when this flag is True, and sets the flag to
        ''' True when reading finds the element. Setting signatureOrder to 2 while leaving the flag
        ''' False sends no signatureOrder at all.
        ''' </summary>
        Dim signatureOrderFieldSpecified As Boolean

        Dim dateSignedField As DateTime

        Dim dateSignedFieldSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property legalRepresentative() As ContractPerson
            Get
                Return Me.legalRepresentativeField
            End Get
            Set
                Me.legalRepresentativeField = value
                ' This calls the Protected helper in ContractPerson, so the derived properties
                ' notify through the same PropertyChanged event as the base ones.
                Me.RaisePropertyChanged("legalRepresentative")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property signatureOrder() As SByte
            Get
                Return Me.signatureOrderField
            End Get
            Set
                Me.signatureOrderField = value
                Me.RaisePropertyChanged("signatureOrder")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML; the flag only controls whether the value beside
        ''' it is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property signatureOrderSpecified() As Boolean
            Get
                Return Me.signatureOrderFieldSpecified
            End Get
            Set
                Me.signatureOrderFieldSpecified = value
                Me.RaisePropertyChanged("signatureOrderSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Written as a day only, and only when dateSignedSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>
        Public Property dateSigned() As DateTime
            Get
                Return Me.dateSignedField
            End Get
            Set
                Me.dateSignedField = value
                Me.RaisePropertyChanged("dateSigned")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property dateSignedSpecified() As Boolean
            Get
                Return Me.dateSignedFieldSpecified
            End Get
            Set
                Me.dateSignedFieldSpecified = value
                Me.RaisePropertyChanged("dateSignedSpecified")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' XmlInclude makes ContractParty known to the serializer. A ContractPerson-typed member can
    ''' then hold a ContractParty and be read back as one.
    ''' </summary>
    <System.SerializableAttribute(),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ContractParty)),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2018/sign/XMLSchema")>
    Public Class ContractPerson
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Always written, because it has no Specified flag. It is 0 when never set.
        ''' </summary>
        Dim identificationTypeIdField As Integer

        Dim identificationField As String

        Dim nameField As String

        Dim firstSurnameField As String

        Dim secondSurnameField As String

        Dim emailField As String

        Dim phonePrefixField As String

        Dim phoneNumberField As String

        ''' <summary>
        ''' Written as a nested element in position 8 and left out when Nothing.
        ''' </summary>
        Dim addressField As PostalAddress

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property identificationTypeId() As Integer
            Get
                Return Me.identificationTypeIdField
            End Get
            Set
                Me.identificationTypeIdField = value
                Me.RaisePropertyChanged("identificationTypeId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property identification() As String
            Get
                Return Me.identificationField
            End Get
            Set
                Me.identificationField = value
                Me.RaisePropertyChanged("identification")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>
        Public Property firstSurname() As String
            Get
                Return Me.firstSurnameField
            End Get
            Set
                Me.firstSurnameField = value
                Me.RaisePropertyChanged("firstSurname")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>
        Public Property secondSurname() As String
            Get
                Return Me.secondSurnameField
            End Get
            Set
                Me.secondSurnameField = value
                Me.RaisePropertyChanged("secondSurname")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("email")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
        Public Property phonePrefix() As String
            Get
                Return Me.phonePrefixField
            End Get
            Set
                Me.phonePrefixField = value
                Me.RaisePropertyChanged("phonePrefix")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>
        Public Property phoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                Me.phoneNumberField = value
                Me.RaisePropertyChanged("phoneNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>
        Public Property address() As PostalAddress
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("address")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Protected so that ContractParty setters can raise this class's event. Subclasses
            ' have no event of their own.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
