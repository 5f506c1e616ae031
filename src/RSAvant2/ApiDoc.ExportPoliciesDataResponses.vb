' Defines the messages for exporting policy data: a request whose optional filters each pair a
' value with a Specified flag, and a response returning either an error text or the exported
' content as bytes. XmlSerializer writes the request elements in Order 0 to 7 and skips any
' optional element whose flag is False, so callers must set both the value and its flag. Setters
' store the value and then raise PropertyChanged with the matching name. The request does this
' through its base class and the response through its own event.
Namespace RSAvant2

''' <summary>
''' Only companies lacks a Specified flag. Each other filter can be left out entirely, which is the
''' only way to omit a Date, Integer or Boolean element, since those types cannot hold Nothing.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
Public Class exportPoliciesDataRequest
    Inherits ApiRequest
    
    Private organizationIdField As Integer
    
    Private organizationIdFieldSpecified As Boolean
    
    Private fromDateField As Date
    
    Private fromDateFieldSpecified As Boolean
    
    Private toDateField As Date
    
    Private toDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' With its flag, this Boolean filter has three states: omitted, false or true. Setting
    ''' includeChildOrganizations to False alone sends nothing, because the flag starts as False.
    ''' </summary>
    Private includeChildOrganizationsField As Boolean
    
    Private includeChildOrganizationsFieldSpecified As Boolean
    
    Private productIdField As Integer
    
    Private productIdFieldSpecified As Boolean
    
    Private companiesField() As Integer
    
    Private quotationIdField As Integer
    
    Private quotationIdFieldSpecified As Boolean
    
    Private exportBlockedField As Boolean
    
    Private exportBlockedFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property organizationId() As Integer
        Get
            Return Me.organizationIdField
        End Get
        Set
            Me.organizationIdField = value
            Me.RaisePropertyChanged("organizationId")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer finds this flag through the organizationIdSpecified naming pattern and sets it
    ''' to True on read when the element is present. XmlIgnore keeps the flag itself out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property organizationIdSpecified() As Boolean
        Get
            Return Me.organizationIdFieldSpecified
        End Get
        Set
            Me.organizationIdFieldSpecified = value
            Me.RaisePropertyChanged("organizationIdSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' DataType date writes only the calendar day as an xs:date value, so any time-of-day part of
    ''' fromDate is dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)>  _
    Public Property fromDate() As Date
        Get
            Return Me.fromDateField
        End Get
        Set
            Me.fromDateField = value
            Me.RaisePropertyChanged("fromDate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property fromDateSpecified() As Boolean
        Get
            Return Me.fromDateFieldSpecified
        End Get
        Set
            Me.fromDateFieldSpecified = value
            Me.RaisePropertyChanged("fromDateSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' toDate uses the same day-only format, and the Order numbers keep fromDate before toDate in
    ''' the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
    Public Property toDate() As Date
        Get
            Return Me.toDateField
        End Get
        Set
            Me.toDateField = value
            Me.RaisePropertyChanged("toDate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property toDateSpecified() As Boolean
        Get
            Return Me.toDateFieldSpecified
        End Get
        Set
            Me.toDateFieldSpecified = value
            Me.RaisePropertyChanged("toDateSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property includeChildOrganizations() As Boolean
        Get
            Return Me.includeChildOrganizationsField
        End Get
        Set
            Me.includeChildOrganizationsField = value
            Me.RaisePropertyChanged("includeChildOrganizations")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property includeChildOrganizationsSpecified() As Boolean
        Get
            Return Me.includeChildOrganizationsFieldSpecified
        End Get
        Set
            Me.includeChildOrganizationsFieldSpecified = value
            Me.RaisePropertyChanged("includeChildOrganizationsSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property productId() As Integer
        Get
            Return Me.productIdField
        End Get
        Set
            Me.productIdField = value
            Me.RaisePropertyChanged("productId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property productIdSpecified() As Boolean
        Get
            Return Me.productIdFieldSpecified
        End Get
        Set
            Me.productIdFieldSpecified = value
            Me.RaisePropertyChanged("productIdSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as a companies wrapper holding one company element per Integer. A Nothing array
    ''' omits the wrapper, while an empty array writes it with no children.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
     System.Xml.Serialization.XmlArrayItemAttribute("company", IsNullable:=false)>  _
    Public Property companies() As Integer()
        Get
            Return Me.companiesField
        End Get
        Set
            Me.companiesField = value
            Me.RaisePropertyChanged("companies")
        End Set
    End Property
    
    ''' <summary>
    ''' quotationId keeps Order 6 so it follows companies; changing an Order value changes the
    ''' element sequence the service receives.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property quotationId() As Integer
        Get
            Return Me.quotationIdField
        End Get
        Set
            Me.quotationIdField = value
            Me.RaisePropertyChanged("quotationId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property quotationIdSpecified() As Boolean
        Get
            Return Me.quotationIdFieldSpecified
        End Get
        Set
            Me.quotationIdFieldSpecified = value
            Me.RaisePropertyChanged("quotationIdSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Like includeChildOrganizations, exportBlocked is written only when exportBlockedSpecified is
    ''' True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property exportBlocked() As Boolean
        Get
            Return Me.exportBlockedField
        End Get
        Set
            Me.exportBlockedField = value
            Me.RaisePropertyChanged("exportBlocked")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property exportBlockedSpecified() As Boolean
        Get
            Return Me.exportBlockedFieldSpecified
        End Get
        Set
            Me.exportBlockedFieldSpecified = value
            Me.RaisePropertyChanged("exportBlockedSpecified")
        End Set
    End Property
End Class

''' <summary>
''' Reply to the export request. It inherits straight from Object and declares its own
''' PropertyChanged event, and code is written before the Item choice.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.codeoscopic.com/avant/2011/ws/XMLSchema")>  _
Public Class exportPoliciesDataResponse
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
    ''' The two choices share Order 1 and differ in type. A data element is decoded from base64 into
    ''' a Byte array and an error element becomes a String, so the caller checks which type Item
    ''' holds before using it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("data", GetType(Byte()), DataType:="base64Binary", Order:=1),  _
     System.Xml.Serialization.XmlElementAttribute("error", GetType(String), Order:=1)>  _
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
    ''' Wraps the property name in PropertyChangedEventArgs; with no subscriber, RaiseEvent has no
    ''' effect.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
