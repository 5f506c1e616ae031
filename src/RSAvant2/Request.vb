' Defines the request base that carries credentials for calls to the web service, plus the
' credentials type it holds. ApiRequest lists its derived request types with XmlInclude. That lets
' XmlSerializer write and read any of them where an ApiRequest is declared, tagging each with
' xsi:type. As a base-class member, authentication is serialized before any elements a derived
' type adds.
Imports System.Xml.Serialization

Namespace RSAvant2
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(Issuance)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(Preissuance)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(Quotation)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(PrepareQuoteStructure)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(PrepareCarQuoteRequestType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ProjectReport)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductCompanyApiRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(PersonDescriptorsApiRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductCommercialInfo)),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
Public Class ApiRequest
    Implements Global.System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A Nothing reference leaves the authentication element out entirely.
    ''' </summary>
    Private authenticationField As Authentication

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
    Public Property authentication() As Authentication
        Get
            Return Me.authenticationField
        End Get
        Set(ByVal value As Authentication)
            Me.authenticationField = value
            ' Fires after the reference is stored. Changes made inside the Authentication object
            ' raise that object's own event, not this one.
            Me.RaisePropertyChanged("authentication")
        End Set
    End Property

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected, so derived request types can raise notifications for their own properties through
    ''' this event, which they cannot raise directly.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>
Public Class Authentication
    Implements Global.System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Neither property carries an XmlElement attribute, so each is written as an element named
    ''' after the property, and a Nothing value is left out.
    ''' </summary>
    Private userField As String

    Private keyField As String

    '''<remarks/>
    Public Property user() As String
        Get
            Return Me.userField
        End Get
        Set(ByVal value As String)
            Me.userField = value
            Me.RaisePropertyChanged("user")
        End Set
    End Property

    '''<remarks/>
    Public Property key() As String
        Get
            Return Me.keyField
        End Get
        Set(ByVal value As String)
            Me.keyField = value
            Me.RaisePropertyChanged("key")
        End Set
    End Property

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Setting user or key raises a notification that names that property, after the field already
    ''' holds the new value.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
