' Defines the request for listing the versions of one model, sent as model, engineType and
' category elements in that order.
Namespace RSAvant2

<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/car/XMLSchema")>  _
Public Class getVersionsRequest
    Inherits ApiRequest
    
    ''' <summary>
    ''' None of the three Integer fields has a Specified flag, so all three elements are always
    ''' sent, carrying 0 when never set. Setters report changes through RaisePropertyChanged from
    ''' ApiRequest.
    ''' </summary>
    Private modelField As Integer
    
    Private engineTypeField As Integer
    
    Private categoryField As Integer
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property model() As Integer
        Get
            Return Me.modelField
        End Get
        Set
            Me.modelField = value
            Me.RaisePropertyChanged("model")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property engineType() As Integer
        Get
            Return Me.engineTypeField
        End Get
        Set
            Me.engineTypeField = value
            Me.RaisePropertyChanged("engineType")
        End Set
    End Property
    
    ''' <summary>
    ''' category is Order 2 here but Order 0 in getVersionsFilterRequest, so the two requests list
    ''' their shared elements in a different sequence.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property category() As Integer
        Get
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = value
            Me.RaisePropertyChanged("category")
        End Set
    End Property
End Class

End Namespace
