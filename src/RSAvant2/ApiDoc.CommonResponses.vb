' Defines the request and response for listing payment types in the web-service schema namespace.
' Both take shared members and change notification from their base classes, adding only a user
' alias to the request and a choice element to the response.
Namespace RSAvant2

<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
Public Class getPaymentTypesRequest
    Inherits ProductCompanyApiRequest
    
    ''' <summary>
    ''' [alias] is bracketed because Alias is a Visual Basic keyword; the element name and the
    ''' change notification both use the plain name alias.
    ''' </summary>
    Private aliasField As UserIdentification
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property [alias]() As UserIdentification
        Get
            Return Me.aliasField
        End Get
        Set
            Me.aliasField = value
            Me.RaisePropertyChanged("alias")
        End Set
    End Property
End Class

<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2016/ws/XMLSchema")>  _
Public Class getPaymentTypesResponse
    Inherits ApiResponse
    
    Private itemField As Object
    
    ''' <summary>
    ''' Holds either an error String or a PaymentTypesApiList. The element name picks the type on
    ''' read, and the runtime type picks the element on write.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute("types", GetType(PaymentTypesApiList), Order:=0)>  _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
            Me.RaisePropertyChanged("Item")
        End Set
    End Property
End Class

End Namespace
