' Defines the XML messages for a filtered vehicle-version query: a request that XmlSerializer
' writes as elements in the car schema namespace, and a response it fills from the reply. Each
' setter stores the value and then raises PropertyChanged with the property's own name. Optional
' numeric bounds each pair a value with a Specified flag, and that flag decides whether the
' element is written at all. The response holds a code plus one Item whose runtime type shows
' whether the reply was an error text or a version list.
Namespace RSAvant2

''' <summary>
''' Request body for filtering versions. The Order values on its properties fix the element sequence
''' from 0 to 7. XmlSerializer requires every serialized member to carry an Order once any one does,
''' so a new property needs the next number.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
Public Class getVersionsFilterRequest
    Inherits ApiRequest
    
    ''' <summary>
    ''' category and model have no Specified partner, so they are always written; an object left
    ''' unset sends 0 for both.
    ''' </summary>
    Private categoryField As Integer
    
    Private modelField As Integer
    
    Private minEnginePowerField As Integer
    
    ''' <summary>
    ''' An Integer cannot be Nothing, so this flag is kept apart from minEnginePowerField: setting
    ''' minEnginePower to 90 sends nothing unless this flag is also True.
    ''' </summary>
    Private minEnginePowerFieldSpecified As Boolean
    
    Private maxEnginePowerField As Integer
    
    Private maxEnginePowerFieldSpecified As Boolean
    
    Private minDisplacementField As Integer
    
    Private minDisplacementFieldSpecified As Boolean
    
    Private maxDisplacementField As Integer
    
    Private maxDisplacementFieldSpecified As Boolean
    
    Private typeListField() As String
    
    Private classListField() As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property category() As Integer
        Get
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = value
            Me.RaisePropertyChanged("category")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property model() As Integer
        Get
            Return Me.modelField
        End Get
        Set
            Me.modelField = value
            Me.RaisePropertyChanged("model")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property minEnginePower() As Integer
        Get
            Return Me.minEnginePowerField
        End Get
        Set
            Me.minEnginePowerField = value
            Me.RaisePropertyChanged("minEnginePower")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML. XmlSerializer finds it by the
    ''' minEnginePowerSpecified name pattern to decide whether to write minEnginePower, and sets it
    ''' to True on read when that element is present. The three other optional bounds below pair the
    ''' same way.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property minEnginePowerSpecified() As Boolean
        Get
            Return Me.minEnginePowerFieldSpecified
        End Get
        Set
            Me.minEnginePowerFieldSpecified = value
            Me.RaisePropertyChanged("minEnginePowerSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property maxEnginePower() As Integer
        Get
            Return Me.maxEnginePowerField
        End Get
        Set
            Me.maxEnginePowerField = value
            Me.RaisePropertyChanged("maxEnginePower")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property maxEnginePowerSpecified() As Boolean
        Get
            Return Me.maxEnginePowerFieldSpecified
        End Get
        Set
            Me.maxEnginePowerFieldSpecified = value
            Me.RaisePropertyChanged("maxEnginePowerSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property minDisplacement() As Integer
        Get
            Return Me.minDisplacementField
        End Get
        Set
            Me.minDisplacementField = value
            Me.RaisePropertyChanged("minDisplacement")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property minDisplacementSpecified() As Boolean
        Get
            Return Me.minDisplacementFieldSpecified
        End Get
        Set
            Me.minDisplacementFieldSpecified = value
            Me.RaisePropertyChanged("minDisplacementSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property maxDisplacement() As Integer
        Get
            Return Me.maxDisplacementField
        End Get
        Set
            Me.maxDisplacementField = value
            Me.RaisePropertyChanged("maxDisplacement")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property maxDisplacementSpecified() As Boolean
        Get
            Return Me.maxDisplacementFieldSpecified
        End Get
        Set
            Me.maxDisplacementFieldSpecified = value
            Me.RaisePropertyChanged("maxDisplacementSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as a typeList wrapper holding one base7Type element per string. With IsNullable
    ''' false, a Nothing entry is skipped rather than written as a nil element. A Nothing array
    ''' leaves out the wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=6),  _
     System.Xml.Serialization.XmlArrayItemAttribute("base7Type", IsNullable:=false)>  _
    Public Property typeList() As String()
        Get
            Return Me.typeListField
        End Get
        Set
            Me.typeListField = value
            Me.RaisePropertyChanged("typeList")
        End Set
    End Property
    
    ''' <summary>
    ''' Uses the same wrapper scheme as typeList, with base7Class as the item element name.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=7),  _
     System.Xml.Serialization.XmlArrayItemAttribute("base7Class", IsNullable:=false)>  _
    Public Property classList() As String()
        Get
            Return Me.classListField
        End Get
        Set
            Me.classListField = value
            Me.RaisePropertyChanged("classList")
        End Set
    End Property
End Class

''' <summary>
''' Reply to the filter request. It inherits straight from Object and implements
''' INotifyPropertyChanged itself, so it declares its own event and raiser.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
Public Class getVersionsFilterResponse
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private codeField As String
    
    Private itemField As Object
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property code() As String
        Get
            Return Me.codeField
        End Get
        Set
            Me.codeField = value
            Me.RaisePropertyChanged("code")
        End Set
    End Property
    
    ''' <summary>
    ''' Both choices share Order 1 and are told apart by type. On read, an error element becomes a
    ''' String and a versions element becomes a VehicleVersionsList, so callers test the runtime
    ''' type. On write, assigning any other type makes serialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("versions", GetType(VehicleVersionsList), Order:=1)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so setters can call this
    ''' unconditionally.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
