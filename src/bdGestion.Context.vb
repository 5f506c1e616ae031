' Maps one process record onto an Entity Framework ObjectContext entity whose private fields sit
' behind tracked properties. Each scalar setter wraps its assignment in ReportPropertyChanging and
' ReportPropertyChanged so the context's state manager records the edit. Each navigation property
' reads and writes through the RelationshipManager, keyed by an association name and a target
' role. Permiso is the one member outside the model: on every read it gets a
' gestionseltefenEntities context from the entity and passes idPermiso and the current user id to
' Utilidades.ObtienePermisos. Createprocesos is the shortcut for building a new instance with only
' its key set.
Option Strict Off
Option Explicit On

Imports System.Data.Entity.Core.Objects.DataClasses
Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsWPF

''' <summary>
''' EdmEntityType ties the class to the "procesos" type in the conceptual model namespace.
''' DataContract with IsReference True keeps object identity when serialized, so an entity and the
''' related entities that point back to it do not loop forever.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="procesos")>
<DataContract(IsReference:=True)>
Public Class procesos
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the entity key. Its default of 0 stays until Createprocesos or the setter
    ''' assigns it.
    ''' </summary>
    Private _idProceso As Integer
    Private _Descripcion As String
    Private _Accion As String
    ''' <summary>
    ''' These nullable ids may be Nothing, matching IsNullable True on their properties.
    ''' </summary>
    Private _idTipo As Nullable(Of Integer)
    Private _idSubtipo As Nullable(Of Integer)
    Private _idPermiso As Nullable(Of Integer)
    Private _idFichero As Nullable(Of Integer)
    Private _Observaciones As String
    Private _Orden As Nullable(Of Integer)

#Region "Propiedades"

    ''' <summary>
    ''' Computed on each read and never cached, so it reflects the current idPermiso and user. It
    ''' needs a reachable context, and a Nothing idPermiso is passed through unchanged to
    ''' ObtienePermisos.
    ''' </summary>
    Public ReadOnly Property Permiso As tsWPF.Permisos
        Get
            Dim pContexto As gestionseltefenEntities = Me.ObtieneContexto
            Return Utilidades.ObtienePermisos(pContexto, Me.idPermiso, Utilidades.dsc.idUsuario)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Sets only the key. The strings and nullable ids stay Nothing until assigned, which the model
    ''' allows because they are all marked nullable.
    ''' </summary>
    Public Shared Function Createprocesos(idProceso As Integer) As procesos
        Dim e As New procesos()
        e.idProceso = idProceso
        Return e
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idProceso As Integer
        Get
            Return _idProceso
        End Get
        Set(value As Integer)
            ' Only the key setter skips notifications when the value is unchanged. The other
            ' setters report a change even when the same value is assigned again.
            If Not (_idProceso = value) Then
                ReportPropertyChanging("idProceso")
                ' On an entity the context already tracks, EF rejects a change to a key property
                ' at ReportPropertyChanging, so an existing entity's key cannot be changed this
                ' way.
                _idProceso = StructuralObject.SetValidValue(value, "idProceso")
                ReportPropertyChanged("idProceso")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Descripcion As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            ' The True argument declares the string nullable, so Nothing is stored as is; with
            ' False, SetValidValue would reject it.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Accion As String
        Get
            Return _Accion
        End Get
        Set(value As String)
            ReportPropertyChanging("Accion")
            _Accion = StructuralObject.SetValidValue(value, True, "Accion")
            ReportPropertyChanged("Accion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idTipo As Nullable(Of Integer)
        Get
            Return _idTipo
        End Get
        Set(value As Nullable(Of Integer))
            ' Nullable integer values pass through SetValidValue unchanged. The call exists for
            ' the same tracking pattern as the other setters.
            ReportPropertyChanging("idTipo")
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idSubtipo As Nullable(Of Integer)
        Get
            Return _idSubtipo
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idSubtipo")
            _idSubtipo = StructuralObject.SetValidValue(value, "idSubtipo")
            ReportPropertyChanged("idSubtipo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idPermiso As Nullable(Of Integer)
        Get
            Return _idPermiso
        End Get
        Set(value As Nullable(Of Integer))
            ' idPermiso is the value the computed Permiso property sends to ObtienePermisos, so
            ' changing it changes what Permiso returns on its next read.
            ReportPropertyChanging("idPermiso")
            _idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
            ReportPropertyChanged("idPermiso")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idFichero As Nullable(Of Integer)
        Get
            Return _idFichero
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFichero")
            _idFichero = StructuralObject.SetValidValue(value, "idFichero")
            ReportPropertyChanged("idFichero")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Orden As Nullable(Of Integer)
        Get
            Return _Orden
        End Get
        Set(value As Nullable(Of Integer))
            ' Orden is a plain nullable number here, and nothing in this class sorts by it.
            ReportPropertyChanging("Orden")
            _Orden = StructuralObject.SetValidValue(value, "Orden")
            ReportPropertyChanged("Orden")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep XML and SOAP serializers from following the relationship,
    ''' while DataMember still includes it in data contract serialization.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "procesos_01_Tipo", "enumeraciones")>
    Public Property enumeraciones As enumeraciones
        Get
            ' Looks up the reference by association and role name and returns its Value, which is
            ' Nothing when no related enumeraciones entity is held in the reference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.procesos_01_Tipo", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.procesos_01_Tipo", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the raw EntityReference for loading or inspection, hidden from property grids by
    ''' Browsable(False).
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property enumeracionesReference As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.procesos_01_Tipo", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            ' A Nothing assignment is ignored rather than clearing the reference. A non-Nothing
            ' reference is installed through InitializeRelatedReference, for example when
            ' deserialization rebuilds the object graph.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.procesos_01_Tipo", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' A second link to the same enumeraciones type. It differs from the first only by the
    ''' association name procesos_02_SubTipo, because both use the role name "enumeraciones", so the
    ''' two string literals must not be swapped.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "procesos_02_SubTipo", "enumeraciones")>
    Public Property enumeraciones1 As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.procesos_02_SubTipo", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.procesos_02_SubTipo", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Raw reference for the second enumeraciones link, following the same pattern as
    ''' enumeracionesReference.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property enumeraciones1Reference As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.procesos_02_SubTipo", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.procesos_02_SubTipo", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation to the related ficheros entity through the procesos_ficheros association.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "procesos_ficheros", "ficheros")>
    Public Property ficheros As ficheros
        Get
            ' Returns Nothing when no related ficheros entity is present in the reference.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.procesos_ficheros", "ficheros").Value
        End Get
        Set(value As ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.procesos_ficheros", "ficheros").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property ficherosReference As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.procesos_ficheros", "ficheros")
        End Get
        Set(value As EntityReference(Of ficheros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.procesos_ficheros", "ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Relationship navigation to the related permisos entity, which is separate from the computed
    ''' Permiso property above that goes through Utilidades.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "procesos_permisos", "permisos")>
    Public Property permisos As permisos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("gestionseltefenModel.procesos_permisos", "permisos").Value
        End Get
        Set(value As permisos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("gestionseltefenModel.procesos_permisos", "permisos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property permisosReference As EntityReference(Of permisos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("gestionseltefenModel.procesos_permisos", "permisos")
        End Get
        Set(value As EntityReference(Of permisos))
            ' As with the other reference setters, a Nothing assignment leaves the existing
            ' permisos reference untouched.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of permisos)("gestionseltefenModel.procesos_permisos", "permisos", value)
            End If
        End Set
    End Property

End Class
