Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="plantillas"),
 Serializable(),
 DataContract(IsReference:=True)>
Public Class plantillas
    Inherits EntityObject

    Public ReadOnly Property Plantilla As Byte()
        Get
            If Not ficheros Is Nothing Then
                Return ficheros.Fichero
            Else
                Return Nothing
            End If
        End Get
    End Property

#Region " Factoría "

    ''' <summary>
    ''' Crear un nuevo objeto plantillas.
    ''' </summary>
    ''' <param name="idPlantilla">Valor inicial de la propiedad idPlantilla.</param>
    Public Shared Function Createplantillas(ByVal idPlantilla As Int32) As plantillas
        Dim plantillas As New plantillas()
        plantillas.idPlantilla = idPlantilla
        Return plantillas
    End Function

#End Region

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     DataMember()>
    Public Property idPlantilla As Global.System.Int32
        Get
            Return Me._idPlantilla
        End Get
        Set
            If Me._idPlantilla <> value Then
                Me.ReportPropertyChanging("idPlantilla")
                Me._idPlantilla = StructuralObject.SetValidValue(value, "idPlantilla")
                Me.ReportPropertyChanged("idPlantilla")
            End If
        End Set
    End Property
    Private _idPlantilla As Global.System.Int32

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMember()>
    Public Property Codigo As Global.System.String
        Get
            Return Me._Codigo
        End Get
        Set
            Me.ReportPropertyChanging("Codigo")
            Me._Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As Global.System.String

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMember()>
    Public Property Descripcion As Global.System.String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMember()>
    Public Property idTipo As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMember()>
    Public Property Observaciones As Global.System.String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As Global.System.String

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMember()>
    Public Property idGrupo As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idGrupo
        End Get
        Set
            Me.ReportPropertyChanging("idGrupo")
            Me._idGrupo = StructuralObject.SetValidValue(value, "idGrupo")
            Me.ReportPropertyChanged("idGrupo")
        End Set
    End Property
    Private _idGrupo As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMember()>
    Public Property Oculta As Global.System.Nullable(Of Global.System.Boolean)
        Get
            Return Me._Oculta
        End Get
        Set
            Me.ReportPropertyChanging("Oculta")
            Me._Oculta = StructuralObject.SetValidValue(value, "Oculta")
            Me.ReportPropertyChanged("Oculta")
        End Set
    End Property
    Private _Oculta As Global.System.Nullable(Of Global.System.Boolean)

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMember()>
    Public Property TipoListado As Global.System.Nullable(Of Global.System.Boolean)
        Get
            Return Me._TipoListado
        End Get
        Set
            Me.ReportPropertyChanging("TipoListado")
            Me._TipoListado = StructuralObject.SetValidValue(value, "TipoListado")
            Me.ReportPropertyChanged("TipoListado")
        End Set
    End Property
    Private _TipoListado As Global.System.Nullable(Of Global.System.Boolean)

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMember()>
    Public Property idPermiso As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idPermiso
        End Get
        Set
            Me.ReportPropertyChanging("idPermiso")
            Me._idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
            Me.ReportPropertyChanged("idPermiso")
        End Set
    End Property
    Private _idPermiso As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=True),
     DataMember()>
    Public Property idFichero As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idFichero
        End Get
        Set
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As Global.System.Nullable(Of Global.System.Int32)

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "plantillas_grupo", "enumeraciones")>
    Public Property enumeraciones As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.plantillas_grupo", "enumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.plantillas_grupo", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <BrowsableAttribute(False),
     DataMemberAttribute()>
    Public Property enumeracionesReference As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.plantillas_grupo", "enumeraciones")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.plantillas_grupo", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "plantillas_tipo", "enumeraciones")>
    Public Property enumeraciones1 As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.plantillas_tipo", "enumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.plantillas_tipo", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <BrowsableAttribute(False),
     DataMemberAttribute()>
    Public Property enumeraciones1Reference As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.plantillas_tipo", "enumeraciones")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.plantillas_tipo", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "plantillas_ficheros", "ficheros")>
    Public Property ficheros As ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.plantillas_ficheros", "ficheros").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.plantillas_ficheros", "ficheros").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <BrowsableAttribute(False),
     DataMemberAttribute()>
    Public Property ficherosReference As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.plantillas_ficheros", "ficheros")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.plantillas_ficheros", "ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <XmlIgnoreAttribute(),
     SoapIgnoreAttribute(),
     DataMemberAttribute(),
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "plantillas_permisos", "permisos")>
    Public Property permisos As permisos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("gestionseltefenModel.plantillas_permisos", "permisos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("gestionseltefenModel.plantillas_permisos", "permisos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No hay documentación disponible de la propiedad.
    ''' </summary>
    <BrowsableAttribute(False),
     DataMemberAttribute()>
    Public Property permisosReference As EntityReference(Of permisos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of permisos)("gestionseltefenModel.plantillas_permisos", "permisos")
        End Get
        Set
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of permisos)("gestionseltefenModel.plantillas_permisos", "permisos", value)
            End If
        End Set
    End Property

End Class
