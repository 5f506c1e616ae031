' Maps the entidadesrelacionadas entity, which ties together two entidades rows: a required
' idEntidadPadre and a nullable idEntidadHijo column, with two reference navigations to entidades
' over separate associations. Both navigations read and write through the RelationshipManager with
' the same role name, so the association string alone decides which link each property edits.
' Scalar setters report every write to the change tracker, and only the key setter skips an
' unchanged value. Createentidadesrelacionadas sets just the key and idEntidadPadre.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="entidadesrelacionadas"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class entidadesrelacionadas
    Inherits EntityObject
    
    ''' <summary>
    ''' Only the key and idEntidadPadre are required, so idEntidadHijo and Observaciones start as
    ''' Nothing and both navigation references start empty.
    ''' </summary>
    Public Shared Function Createentidadesrelacionadas(ByVal idEntidadRelacionada As Integer, ByVal idEntidadPadre As Integer) As entidadesrelacionadas
        Dim entidadesrelacionadas As New entidadesrelacionadas()
        entidadesrelacionadas.idEntidadRelacionada = idEntidadRelacionada
        entidadesrelacionadas.idEntidadPadre = idEntidadPadre
        Return entidadesrelacionadas
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idEntidadRelacionada() As Integer
        Get
            Return Me._idEntidadRelacionada
        End Get
        Set
            ' On a new instance the key field is 0, so passing 0 reports no change; passing 12
            ' reports one change.
            If (Me._idEntidadRelacionada <> value) Then
                Me.ReportPropertyChanging("idEntidadRelacionada")
                Me._idEntidadRelacionada = StructuralObject.SetValidValue(value, "idEntidadRelacionada")
                Me.ReportPropertyChanged("idEntidadRelacionada")
            End If
        End Set
    End Property
    Private _idEntidadRelacionada As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idEntidadPadre() As Integer
        Get
            Return Me._idEntidadPadre
        End Get
        Set
            ' idEntidadPadre is a plain Integer. In Visual Basic, assigning Nothing to it stores 0
            ' rather than clearing it.
            Me.ReportPropertyChanging("idEntidadPadre")
            Me._idEntidadPadre = StructuralObject.SetValidValue(value, "idEntidadPadre")
            Me.ReportPropertyChanged("idEntidadPadre")
        End Set
    End Property
    Private _idEntidadPadre As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idEntidadHijo() As Nullable(Of Integer)
        Get
            Return Me._idEntidadHijo
        End Get
        Set
            Me.ReportPropertyChanging("idEntidadHijo")
            ' Nullable(Of Integer) passes through SetValidValue unchanged, so Nothing clears this
            ' column without error.
            Me._idEntidadHijo = StructuralObject.SetValidValue(value, "idEntidadHijo")
            Me.ReportPropertyChanged("idEntidadHijo")
        End Set
    End Property
    Private _idEntidadHijo As Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            ' True accepts Nothing for Observaciones; with false the setter would throw
            ' ConstraintException instead.
            Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    
    ''' <summary>
    ''' Navigation over entidadesrelacionadas_01_entidadespadre. It and entidades1 both target
    ''' entidades with role name entidades, so swapping the association strings would make each
    ''' property edit the other link.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "entidadesrelacionadas_01_entidadespadre", "entidades")>  _
    Public Property entidades() As entidades
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.entidadesrelacionadas_01_entidadespadre", "entidades").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.entidadesrelacionadas_01_entidadespadre", "entidades").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property entidadesReference() As EntityReference(Of entidades)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.entidadesrelacionadas_01_entidadespadre", "entidades")
        End Get
        Set
            ' Nothing is ignored and the existing reference stays; a non-null value is attached
            ' through InitializeRelatedReference, the path a deserialized reference takes.
            If (value Is Nothing)=false Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("gestionseltefenModel.entidadesrelacionadas_01_entidadespadre", "entidades", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Navigation over entidadesrelacionadas_02_entidadeshijo. Assigning Nothing here removes only
    ''' this link and leaves the entidadesrelacionadas_01_entidadespadre link untouched.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "entidadesrelacionadas_02_entidadeshijo", "entidades")>  _
    Public Property entidades1() As entidades
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.entidadesrelacionadas_02_entidadeshijo", "entidades").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.entidadesrelacionadas_02_entidadeshijo", "entidades").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property entidades1Reference() As EntityReference(Of entidades)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.entidadesrelacionadas_02_entidadeshijo", "entidades")
        End Get
        Set
            If (value Is Nothing)=false Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("gestionseltefenModel.entidadesrelacionadas_02_entidadeshijo", "entidades", value)
            End If
        End Set
    End Property
    
End Class
