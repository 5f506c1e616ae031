' Maps the reply to a car-quote preparation. Item holds either an error text or a url, and both
' are Strings, so a separate ItemElementName records which element the text belongs to.
Namespace RSAvant2

<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
Public Class prepareCarQuoteResponse
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private codeField As String
    
    Private itemField As String
    
    ''' <summary>
    ''' This must be set to the matching ItemChoiceType2 member before serializing, because
    ''' XmlSerializer names the written element from this value rather than from Item's type.
    ''' </summary>
    Private itemElementNameField As ItemChoiceType2
    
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
    ''' XmlChoiceIdentifier points to ItemElementName. On read, the serializer fills that property
    ''' with the element it met, so reading Item alone cannot tell an error from a url.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("url", GetType(String), Order:=1),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")>  _
    Public Property Item() As String
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore overrides the XmlElement here, so this selector is never written as an element of
    ''' its own.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2),  _
     System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ItemElementName() As ItemChoiceType2
        Get
            Return Me.itemElementNameField
        End Get
        Set
            Me.itemElementNameField = value
            Me.RaisePropertyChanged("ItemElementName")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
