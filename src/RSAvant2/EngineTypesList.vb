' Defines XmlSerializer classes for a list of engine types in the service's car schema namespace.
' EngineTypesList holds an array of EngineType code and text pairs. Each setter stores its value,
' then raises PropertyChanged with the property's name.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace RSAvant2
'''<remarks/>
<Serializable(), GeneratedCode("System.Xml", "4.8.4161.0"), DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")> _
Partial Public Class EngineTypesList

    Implements INotifyPropertyChanged

    ''' <summary>
    ''' The XmlElement attribute writes the array without a wrapper, so each entry becomes a
    ''' repeated engineType element.
    ''' </summary>
    Private engineTypeField As EngineType()

    '''<remarks/>
    <XmlElement("engineType", Order:=0)>
    Public Property engineType() As EngineType()
        Get
            Return Me.engineTypeField
        End Get
        Set(ByVal value As EngineType())
            ' Only assigning a new array raises the change event.
            Me.engineTypeField = value
            Me.RaisePropertyChanged("engineType")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class

'''<remarks/>
<Serializable(), GeneratedCode("System.Xml", "4.8.4161.0"), DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")> _
Partial Public Class EngineType

    Implements INotifyPropertyChanged

    Private codeField As Integer

    Private valueField As String

    '''<remarks/>
    Public Property code() As Integer
        Get
            Return Me.codeField
        End Get
        Set(ByVal value As Integer)
            ' code has no Specified flag, so it is always written, and it reads back as 0 when
            ' missing.
            Me.codeField = value
            Me.RaisePropertyChanged("code")
        End Set
    End Property

    '''<remarks/>
    <XmlElement(IsNullable:=True)>
    Public Property value() As String
        Get
            ' Marked IsNullable, so a null value is written as an element with xsi:nil rather than
            ' left out.
            Return Me.valueField
        End Get
        Set(ByVal value As String)
            Me.valueField = value
            Me.RaisePropertyChanged("value")
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Does nothing when no handler is attached.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class
End Namespace
