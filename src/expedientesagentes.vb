' Models one record of the expedientesagentes entity set in gestionseltefenModel as an Entity
' Framework EntityObject. It holds an integer key, a nullable description and date, three nullable
' integer ids, and single-valued links to agentes, ficheros and usuarios. The shared factory
' creates a detached instance with only the key filled, and everything else is set afterwards
' through properties. Each scalar setter writes its backing field between ReportPropertyChanging
' and ReportPropertyChanged, so the change tracker is told before and after the write; the key
' setter skips both calls when the value is unchanged. Each link is exposed twice, as the related
' entity and as its EntityReference, both fetched from the relationship manager with the same
' strings, so a change made through one shows through the other.
Option Strict Off

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' The EDM attribute binds this class to the model type by namespace and name, which must match the
''' conceptual model for query results to be materialized as this class. IsReference:=true makes
''' DataContract serialization preserve object identity, so an entity reached twice through its
''' links is written once and cyclic graphs do not recurse.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="expedientesagentes"),  _
 DataContract(IsReference:=true)>  _
Public Class expedientesagentes
    Inherits EntityObject
    
    #Region "Factory Method"
    
    ''' <summary>
    ''' Crear un nuevo objeto expedientesagentes.
    ''' </summary>
    ''' <param name="idExpediente">Valor inicial de la propiedad idExpediente.</param>
    Public Shared Function Createexpedientesagentes(ByVal idExpediente As Integer) As expedientesagentes
        ' The new instance is not attached to any context, so setting the key below is not subject
        ' to the restriction on changing the keys of tracked entities.
        Dim expedientesagentes As New expedientesagentes()
        ' Only the key is required. For example, Createexpedientesagentes(0) leaves the field at
        ' its default 0, so the setter's equality check skips the notifications, while
        ' Createexpedientesagentes(15) runs them and stores 15.
        expedientesagentes.idExpediente = idExpediente
        Return expedientesagentes
    End Function

    #End Region

    #Region "Propiedades primitivas"
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idExpediente As Integer
        Get
            Return Me._idExpediente
        End Get
        Set
            ' Entity Framework refuses a change to the key of an attached entity when that change
            ' is reported, so this guard turns an assignment of the current key into a no-op
            ' instead of an error.
            If (Me._idExpediente <> value) Then
                Me.ReportPropertyChanging("idExpediente")
                ' For an Integer, SetValidValue hands the value back unchanged, so 0 and negative
                ' values are stored as given.
                Me._idExpediente = StructuralObject.SetValidValue(value, "idExpediente")
                Me.ReportPropertyChanged("idExpediente")
            End If
        End Set
    End Property
    Private _idExpediente As Integer
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion As String
        Get
            Return Me._Descripcion
        End Get
        Set
            ' Unlike the key setter, there is no equality test here, so assigning the current text
            ' again still sends both notifications.
            Me.ReportPropertyChanging("Descripcion")
            ' The True argument matches IsNullable:=true and lets Nothing through; passing False
            ' would make SetValidValue throw a ConstraintException for Nothing. An empty string is
            ' stored as given.
            Me._Descripcion = StructuralObject.SetValidValue(value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Fecha As System.Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            ' A Nullable(Of Date) with no value is stored as is, and no range or time-of-day check
            ' happens here.
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As System.Nullable(Of Date)
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idFichero As System.Nullable(Of Integer)
        Get
            Return Me._idFichero
        End Get
        Set
            Me.ReportPropertyChanging("idFichero")
            ' Nothing and any integer are accepted; this setter does not check the value against
            ' other data.
            Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idAgente As System.Nullable(Of Integer)
        Get
            Return Me._idAgente
        End Get
        Set
            Me.ReportPropertyChanging("idAgente")
            Me._idAgente = StructuralObject.SetValidValue(value, "idAgente")
            Me.ReportPropertyChanged("idAgente")
        End Set
    End Property
    Private _idAgente As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idUsuario As System.Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As System.Nullable(Of Integer)

    #End Region

    #Region "Propiedades de navegación"
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "expedientesagentes_agentes", "agentes")>  _
    Public Property agentes As agentes
        Get
            ' The relationship string is the model namespace, a dot and the relationship name from
            ' the attribute, giving gestionseltefenModel.expedientesagentes_agentes, and agentes
            ' names the target role; both must match the model. Value is Nothing when the
            ' reference holds no entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.expedientesagentes_agentes", "agentes").Value
        End Get
        Set
            ' Setting Value relinks both ends of the relationship, and assigning Nothing removes
            ' the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.expedientesagentes_agentes", "agentes").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property agentesReference As EntityReference(Of agentes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.expedientesagentes_agentes", "agentes")
        End Get
        Set
            ' Nothing is ignored and the current reference stays in place. A non-null reference,
            ' such as one rebuilt by DataContract deserialization, is adopted through
            ' InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of agentes)("gestionseltefenModel.expedientesagentes_agentes", "agentes", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "expedientesagentes_ficheros", "ficheros")>  _
    Public Property ficheros As ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.expedientesagentes_ficheros", "ficheros").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.expedientesagentes_ficheros", "ficheros").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ficherosReference As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.expedientesagentes_ficheros", "ficheros")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.expedientesagentes_ficheros", "ficheros", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "expedientesagentes_usuarios", "usuarios")>  _
    Public Property usuarios As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.expedientesagentes_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.expedientesagentes_usuarios", "usuarios").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property usuariosReference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.expedientesagentes_usuarios", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.expedientesagentes_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    #End Region

End Class
