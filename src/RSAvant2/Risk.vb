' Models the insured risk as an abstract XML type, and a car that fills it in with vehicle,
' location and people details. Risk holds no data itself. It supplies the PropertyChanged event
' and the RaisePropertyChanged helper that each Car setter calls after storing its field. Its
' XmlInclude for Car lets XmlSerializer write a Car wherever a Risk is declared, marked with
' xsi:type. Car's elements come out in Order 0 to 11, and its nested objects are written as child
' elements by their own types.
Namespace RSAvant2
''' <summary>
''' Representa el riesgo asegurado
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(Car)),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
Public MustInherit Class Risk
    Implements Global.System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Declared once here so Car and any other subclass share a single event. A subclass cannot
    ''' raise an inherited event directly, hence the protected helper below.
    ''' </summary>
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Called by each Car setter after the field is written. RaiseEvent does nothing when no
    ''' handler is attached.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
''' <summary>
''' Representa un automovil
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
Public Class Car
    Inherits Risk
    
    ''' <summary>
    ''' Nothing leaves the base7 element out. When present, it carries either avantVersionCode or
    ''' base7code, chosen by the type of its Item.
    ''' </summary>
    Private base7Field As Base7Version
    
    ''' <summary>
    ''' IsNullable makes a Nothing plate appear as an xsi:nil element instead of being left out.
    ''' </summary>
    Private plateField As String
    
    ''' <summary>
    ''' A nullable date combined with IsNullable and a Specified flag gives three outputs. With the
    ''' flag False, the element is omitted. With the flag True and Nothing, an xsi:nil element is
    ''' written. With the flag True and a date, only the day is written.
    ''' </summary>
    Private matriculationDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Assigning matriculationDate does not set this flag. A caller storing a date must also set
    ''' matriculationDateSpecified to True, or the date is not sent. Reading the element sets the
    ''' flag to True.
    ''' </summary>
    Private matriculationDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Has no Specified flag, so purchaseDate is always written, as the minimum date if it was
    ''' never assigned.
    ''' </summary>
    Private purchaseDateField As Date
    
    Private postalCodeField As String
    
    Private townField As String
    
    ''' <summary>
    ''' trailer, garageType and yearKilometers are value types without Specified flags, so they are
    ''' always written, as False or 0 when unset.
    ''' </summary>
    Private trailerField As Boolean
    
    Private garageTypeField As Integer
    
    Private yearKilometersField As Integer
    
    ''' <summary>
    ''' owner, habitualDriver and occasionalDriver are written only when they are not Nothing, each
    ''' under its own element name.
    ''' </summary>
    Private ownerField As Person
    
    Private habitualDriverField As PersonDriver
    
    Private occasionalDriverField As PersonDriver
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property base7() As Base7Version
        Get
            Return Me.base7Field
        End Get
        Set
            Me.base7Field = value
            ' Replacing base7 raises a notification for base7 only. A change made inside the
            ' Base7Version object raises that object's event, not Car's.
            Me.RaisePropertyChanged("base7")
        End Set
    End Property
    
    '''<remarks/>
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
    
    '''<remarks/>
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
    
    '''<remarks/>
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
    
    '''<remarks/>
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
    
    '''<remarks/>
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
    
    '''<remarks/>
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
    
    '''<remarks/>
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property garageType() As Integer
        Get
            Return Me.garageTypeField
        End Get
        Set
            Me.garageTypeField = value
            Me.RaisePropertyChanged("garageType")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property yearKilometers() As Integer
        Get
            Return Me.yearKilometersField
        End Get
        Set
            Me.yearKilometersField = value
            Me.RaisePropertyChanged("yearKilometers")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property owner() As Person
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
            Me.RaisePropertyChanged("owner")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property habitualDriver() As PersonDriver
        Get
            Return Me.habitualDriverField
        End Get
        Set
            ' Nothing here ties habitualDriver to occasionalDriver or owner. Assigning the same
            ' object to two of them writes its data twice, because XmlSerializer does not share
            ' references.
            Me.habitualDriverField = value
            Me.RaisePropertyChanged("habitualDriver")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property occasionalDriver() As PersonDriver
        Get
            Return Me.occasionalDriverField
        End Get
        Set
            Me.occasionalDriverField = value
            Me.RaisePropertyChanged("occasionalDriver")
        End Set
    End Property
    
End Class
End Namespace
