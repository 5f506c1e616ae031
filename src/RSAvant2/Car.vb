' Holds three XML data contracts: extra history about a car's earlier insurance, the identity of a
' user and an organization, and a car version reference given either as a number or as a code.
' Each class keeps one private backing field per property. Each setter stores the value and then
' raises PropertyChanged through that class's own RaisePropertyChanged, so listeners always see
' the stored state. XmlSerializer writes the elements in the Order given on each property. For
' most value-typed properties, a paired Specified flag decides whether the element appears at all.
Namespace RSAvant2
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
Public Class ComplementaryData
    Implements Global.System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Has no Specified partner, so this element is always written. An unset value is written as
    ''' the minimum date, and DataType date keeps only the day, dropping any time part.
    ''' </summary>
    Private efectDateField As Date
    
    ''' <summary>
    ''' String fields need no Specified flag, because a Nothing value is simply left out of the XML.
    ''' </summary>
    Private previousPlateField As String
    
    Private previousPolicyField As String
    
    ''' <summary>
    ''' An Integer starts at 0, which cannot be told apart from a real value, so
    ''' previousCompanyFieldSpecified decides whether it is sent.
    ''' </summary>
    Private previousCompanyField As Integer
    
    ''' <summary>
    ''' XmlSerializer writes previousCompany only while this flag is True, and sets it to True when
    ''' it reads the element. Assigning previousCompany does not touch the flag. For example,
    ''' previousCompany = 5 with this flag still False produces output with no previousCompany
    ''' element.
    ''' </summary>
    Private previousCompanyFieldSpecified As Boolean
    
    Private previousCompanyDGSField As String
    
    Private yearsInPreviousCompanyField As Integer
    
    Private yearsInPreviousCompanyFieldSpecified As Boolean
    
    Private yearsWithoutAccidentField As Integer
    
    Private yearsWithoutAccidentFieldSpecified As Boolean
    
    Private lastTwoYearsAccidentsField As Integer
    
    Private lastTwoYearsAccidentsFieldSpecified As Boolean
    
    ''' <summary>
    ''' The Double follows the same Specified rule as the integers, so a price, even 0.0, is sent
    ''' only when referencePriceSpecified is True.
    ''' </summary>
    Private referencePriceField As Double
    
    Private referencePriceFieldSpecified As Boolean
    
    Private totalYearsInsuredField As Integer
    
    Private totalYearsInsuredFieldSpecified As Boolean
    
    ''' <summary>
    ''' This field and yearsWithoutAccidentsNumField are written as their own elements at Order 10
    ''' and 11. Nothing in this class keeps them in step with yearsInPreviousCompany or
    ''' yearsWithoutAccident.
    ''' </summary>
    Private yearsInPreviousCompanyNumField As Integer
    
    Private yearsInPreviousCompanyNumFieldSpecified As Boolean
    
    Private yearsWithoutAccidentsNumField As Integer
    
    Private yearsWithoutAccidentsNumFieldSpecified As Boolean
    
    ''' <summary>
    ''' Once any member uses Order, XmlSerializer requires it on every serialized member. A property
    ''' added to this class therefore needs its own Order value after 12.
    ''' </summary>
    Private lastFiveYearsAccidentsField As Integer
    
    Private lastFiveYearsAccidentsFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0, DataType:="date")>  _
    Public Property efectDate() As Date
        Get
            Return Me.efectDateField
        End Get
        Set
            Me.efectDateField = value
            ' Handlers run after the field is written, so they read the new value. The event fires
            ' on every assignment, including one that stores an equal value.
            Me.RaisePropertyChanged("efectDate")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property previousPlate() As String
        Get
            Return Me.previousPlateField
        End Get
        Set
            Me.previousPlateField = value
            Me.RaisePropertyChanged("previousPlate")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property previousPolicy() As String
        Get
            Return Me.previousPolicyField
        End Get
        Set
            Me.previousPolicyField = value
            Me.RaisePropertyChanged("previousPolicy")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property previousCompany() As Integer
        Get
            Return Me.previousCompanyField
        End Get
        Set
            Me.previousCompanyField = value
            Me.RaisePropertyChanged("previousCompany")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property previousCompanySpecified() As Boolean
        Get
            Return Me.previousCompanyFieldSpecified
        End Get
        Set
            ' Raises a notification under its own name, separate from the one for previousCompany.
            ' A listener that tracks whether the value will be sent must watch this name as well.
            Me.previousCompanyFieldSpecified = value
            Me.RaisePropertyChanged("previousCompanySpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property previousCompanyDGS() As String
        Get
            Return Me.previousCompanyDGSField
        End Get
        Set
            Me.previousCompanyDGSField = value
            Me.RaisePropertyChanged("previousCompanyDGS")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property yearsInPreviousCompany() As Integer
        Get
            Return Me.yearsInPreviousCompanyField
        End Get
        Set
            Me.yearsInPreviousCompanyField = value
            Me.RaisePropertyChanged("yearsInPreviousCompany")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property yearsInPreviousCompanySpecified() As Boolean
        Get
            Return Me.yearsInPreviousCompanyFieldSpecified
        End Get
        Set
            Me.yearsInPreviousCompanyFieldSpecified = value
            Me.RaisePropertyChanged("yearsInPreviousCompanySpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property yearsWithoutAccident() As Integer
        Get
            Return Me.yearsWithoutAccidentField
        End Get
        Set
            Me.yearsWithoutAccidentField = value
            Me.RaisePropertyChanged("yearsWithoutAccident")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property yearsWithoutAccidentSpecified() As Boolean
        Get
            Return Me.yearsWithoutAccidentFieldSpecified
        End Get
        Set
            Me.yearsWithoutAccidentFieldSpecified = value
            Me.RaisePropertyChanged("yearsWithoutAccidentSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property lastTwoYearsAccidents() As Integer
        Get
            Return Me.lastTwoYearsAccidentsField
        End Get
        Set
            Me.lastTwoYearsAccidentsField = value
            Me.RaisePropertyChanged("lastTwoYearsAccidents")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property lastTwoYearsAccidentsSpecified() As Boolean
        Get
            Return Me.lastTwoYearsAccidentsFieldSpecified
        End Get
        Set
            Me.lastTwoYearsAccidentsFieldSpecified = value
            Me.RaisePropertyChanged("lastTwoYearsAccidentsSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property referencePrice() As Double
        Get
            Return Me.referencePriceField
        End Get
        Set
            Me.referencePriceField = value
            Me.RaisePropertyChanged("referencePrice")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property referencePriceSpecified() As Boolean
        Get
            Return Me.referencePriceFieldSpecified
        End Get
        Set
            Me.referencePriceFieldSpecified = value
            Me.RaisePropertyChanged("referencePriceSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property totalYearsInsured() As Integer
        Get
            Return Me.totalYearsInsuredField
        End Get
        Set
            Me.totalYearsInsuredField = value
            Me.RaisePropertyChanged("totalYearsInsured")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property totalYearsInsuredSpecified() As Boolean
        Get
            Return Me.totalYearsInsuredFieldSpecified
        End Get
        Set
            Me.totalYearsInsuredFieldSpecified = value
            Me.RaisePropertyChanged("totalYearsInsuredSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property yearsInPreviousCompanyNum() As Integer
        Get
            Return Me.yearsInPreviousCompanyNumField
        End Get
        Set
            Me.yearsInPreviousCompanyNumField = value
            Me.RaisePropertyChanged("yearsInPreviousCompanyNum")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property yearsInPreviousCompanyNumSpecified() As Boolean
        Get
            Return Me.yearsInPreviousCompanyNumFieldSpecified
        End Get
        Set
            Me.yearsInPreviousCompanyNumFieldSpecified = value
            Me.RaisePropertyChanged("yearsInPreviousCompanyNumSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property yearsWithoutAccidentsNum() As Integer
        Get
            Return Me.yearsWithoutAccidentsNumField
        End Get
        Set
            Me.yearsWithoutAccidentsNumField = value
            Me.RaisePropertyChanged("yearsWithoutAccidentsNum")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property yearsWithoutAccidentsNumSpecified() As Boolean
        Get
            Return Me.yearsWithoutAccidentsNumFieldSpecified
        End Get
        Set
            Me.yearsWithoutAccidentsNumFieldSpecified = value
            Me.RaisePropertyChanged("yearsWithoutAccidentsNumSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property lastFiveYearsAccidents() As Integer
        Get
            Return Me.lastFiveYearsAccidentsField
        End Get
        Set
            Me.lastFiveYearsAccidentsField = value
            Me.RaisePropertyChanged("lastFiveYearsAccidents")
        End Set
    End Property
    
    '''<remarks/>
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
    
    ''' <summary>
    ''' Backs INotifyPropertyChanged; each setter above raises it with its own property name as the
    ''' argument.
    ''' </summary>
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected, so only this class and its subclasses raise the event. RaiseEvent does nothing
    ''' when no handler is attached, so no null check is needed. Each caller must pass the exact
    ''' property name, because listeners identify the changed property by this string.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
Public Class UserIdentification
    Implements Global.System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' userAlias has no IsNullable, so Nothing leaves its element out, unlike organizationAlias.
    ''' </summary>
    Private userAliasField As String
    
    ''' <summary>
    ''' IsNullable on the property means a Nothing value is written as an empty element marked
    ''' xsi:nil="true" rather than left out, and such an element reads back as Nothing.
    ''' </summary>
    Private organizationAliasField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property userAlias() As String
        Get
            Return Me.userAliasField
        End Get
        Set
            Me.userAliasField = value
            Me.RaisePropertyChanged("userAlias")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
    Public Property organizationAlias() As String
        Get
            Return Me.organizationAliasField
        End Get
        Set
            Me.organizationAliasField = value
            Me.RaisePropertyChanged("organizationAlias")
        End Set
    End Property
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Same notification helper as in ComplementaryData, raised by both setters of this class.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
Public Class Base7Version
    Implements Global.System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds one of two alternatives, and the runtime type picks the element name. Item = 123
    ''' writes avantVersionCode, a String writes base7code, and Nothing writes neither. Any other
    ''' type makes serialization throw InvalidOperationException. On reading, the element name
    ''' decides whether an Integer or a String is stored.
    ''' </summary>
    Private itemField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("avantVersionCode", GetType(Integer), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("base7code", GetType(String), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            ' Both alternatives share Order 0 because this choice ever writes at most one element.
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raised only when Item itself is replaced, since the stored Integer or String cannot change
    ''' in place.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

End Class

End Namespace
