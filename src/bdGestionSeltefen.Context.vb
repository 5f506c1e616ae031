' Defines an Entity Framework entity for a notification record. Each scalar property stores its
' value in a private field and raises ReportPropertyChanging and ReportPropertyChanged around
' every write, so the object context can track edits. Createnotificaciones fills the non-nullable
' columns. The computed Notificado flag reads and writes FechaNotificado, so sending state lives
' in one mapped column. The ficheros navigation and its reference both go through the
' RelationshipManager under the same association name and role. The two nested enums name integer
' codes, but Tipo and TipoEntidad are stored as plain integers.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Maps the class to the notificaciones entity type in the gestionseltefenModel namespace.
''' IsReference:=True makes the data contract serializer preserve object identity, so shared or
''' cyclic references survive serialization.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="notificaciones")>
<DataContractAttribute(IsReference:=True)>
Public Class notificaciones
    Inherits EntityObject

#Region "Enumerados"
    ''' <summary>
    ''' Named notification type codes; only one member, with value 1, is defined.
    ''' </summary>
    Public Enum TipoNotificacionEnum
        AVISO_AGENTE_RECIBOS_BAJA = 1
    End Enum
    ''' <summary>
    ''' Entity kind codes 1 to 3, with an explicit Integer base type.
    ''' </summary>
    Public Enum TipoEntidadEnum As Integer
        USUARIO = 1
        AGENTE = 2
        SUBAGENTE = 3
    End Enum
#End Region

#Region "Propiedades calculadas"

    ' >>>Propiedades calculadas<<<

    ' Indica si la notificación está enviada o no
    Public Property Notificado() As Boolean
        Get
            ' True exactly when a notification date is present; no separate flag is stored, so it
            ' cannot drift from the mapped column.
            Return Me.FechaNotificado.HasValue
        End Get
        Set(value As Boolean)
            ' True stamps the current local time (Now), overwriting any earlier date. False clears
            ' the date. The CType cast is needed because If(value, Now, Nothing) would infer
            ' DateTime and turn Nothing into DateTime.MinValue instead of an empty value.
            Me.FechaNotificado = If(value, Now, CType(Nothing, Nullable(Of DateTime)))
        End Set
    End Property

#End Region

#Region "Factory Method"

    ''' <summary>
    ''' Sets every non-nullable column. FechaNotificado and idFichero stay Nothing, so a new
    ''' notification starts with Notificado False and no file.
    ''' </summary>
    Public Shared Function Createnotificaciones(idNotificacion As Integer, tipo As Integer, descripcion As String, fechaCreacion As DateTime, idEntidad As Integer, tipoEntidad As Integer) As notificaciones
        Dim notificaciones As notificaciones = New notificaciones
        notificaciones.idNotificacion = idNotificacion
        notificaciones.Tipo = tipo
        notificaciones.Descripcion = descripcion
        notificaciones.FechaCreacion = fechaCreacion
        notificaciones.idEntidad = idEntidad
        notificaciones.TipoEntidad = tipoEntidad
        Return notificaciones
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' Backing fields; only _FechaNotificado and _idFichero are nullable, matching the
    ''' IsNullable:=True attributes on their properties.
    ''' </summary>
    Private _idNotificacion As Integer
    Private _Tipo As Integer
    Private _Descripcion As String
    Private _FechaCreacion As DateTime
    Private _FechaNotificado As Nullable(Of DateTime)
    Private _idEntidad As Integer
    Private _TipoEntidad As Integer
    Private _idFichero As Nullable(Of Integer)

    ''' <summary>
    ''' Marks idNotificacion as the entity key.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idNotificacion() As Integer
        Get
            Return _idNotificacion
        End Get
        Set(value As Integer)
            ' Only the key setter skips the change report when the value is unchanged; every other
            ' setter reports a change even when the same value is assigned.
            If (_idNotificacion <> value) Then
                ReportPropertyChanging("idNotificacion")
                _idNotificacion = StructuralObject.SetValidValue(value, "idNotificacion")
                ReportPropertyChanged("idNotificacion")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Tipo() As Integer
        Get
            Return _Tipo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            ' The False argument marks the string as non-nullable, so assigning Nothing fails
            ' validation instead of being stored.
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaCreacion() As DateTime
        Get
            Return _FechaCreacion
        End Get
        Set(value As DateTime)
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
        End Set
    End Property

    ''' <summary>
    ''' Nullable column that backs Notificado; Nothing means not yet sent.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaNotificado() As Nullable(Of DateTime)
        Get
            Return _FechaNotificado
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaNotificado")
            _FechaNotificado = StructuralObject.SetValidValue(value, "FechaNotificado")
            ReportPropertyChanged("FechaNotificado")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idEntidad() As Integer
        Get
            Return _idEntidad
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idEntidad")
            _idEntidad = StructuralObject.SetValidValue(value, "idEntidad")
            ReportPropertyChanged("idEntidad")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TipoEntidad() As Integer
        Get
            Return _TipoEntidad
        End Get
        Set(value As Integer)
            ReportPropertyChanging("TipoEntidad")
            _TipoEntidad = StructuralObject.SetValidValue(value, "TipoEntidad")
            ReportPropertyChanged("TipoEntidad")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFichero() As Nullable(Of Integer)
        Get
            Return _idFichero
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFichero")
            _idFichero = StructuralObject.SetValidValue(value, "idFichero")
            ReportPropertyChanged("idFichero")
        End Set
    End Property

#End Region

#Region "Navigation Properties"

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "notificaciones_ficheros", "ficheros")>
    Public Property ficheros() As ficheros
        Get
            ' Reads the Value of the reference for the notificaciones_ficheros association. It can
            ' be Nothing when there is no related file or it has not been loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.notificaciones_ficheros", "ficheros").Value
        End Get
        Set(value As ficheros)
            ' Assigning through the same reference replaces the related file, and Nothing removes
            ' the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.notificaciones_ficheros", "ficheros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            ' Exposes the reference object itself, for example to load the related file or read
            ' its key without touching Value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.notificaciones_ficheros", "ficheros")
        End Get
        Set(value As EntityReference(Of ficheros))
            ' Nothing is ignored, leaving the current reference in place. Otherwise the supplied
            ' reference is attached under the same association and role.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.notificaciones_ficheros", "ficheros", value)
            End If
        End Set
    End Property

#End Region

End Class
