' Maps the epiban entity, an integer key identidad with a nullable IBAN string, as a
' change-tracked EntityObject with no navigation properties.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="epiban"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class epiban
    Inherits EntityObject
    
    ''' <summary>
    ''' Only the key is required, so IBAN starts as Nothing. Createepiban(0) leaves _identidad at
    ''' its default 0, so the key setter's guard skips notification.
    ''' </summary>
    Public Shared Function Createepiban(ByVal identidad As Integer) As epiban
        Dim epiban As New epiban()
        epiban.identidad = identidad
        Return epiban
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property identidad() As Integer
        Get
            Return Me._identidad
        End Get
        Set
            If (Me._identidad <> value) Then
                Me.ReportPropertyChanging("identidad")
                Me._identidad = StructuralObject.SetValidValue(value, "identidad")
                Me.ReportPropertyChanged("identidad")
            End If
        End Set
    End Property
    Private _identidad As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property IBAN() As String
        Get
            Return Me._IBAN
        End Get
        Set
            Me.ReportPropertyChanging("IBAN")
            ' True accepts Nothing. SetValidValue checks only for a null value and does not look
            ' at the string's content or length.
            Me._IBAN = StructuralObject.SetValidValue(value, true, "IBAN")
            Me.ReportPropertyChanged("IBAN")
        End Set
    End Property
    Private _IBAN As String
    
End Class
