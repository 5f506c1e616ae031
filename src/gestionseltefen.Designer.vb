Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' No description available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="gestionesrecibos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class gestionesrecibos
    Inherits EntityObject
    #Region "Factory Method"

    ''' <summary>
    ''' Create a new gestionesrecibos object.
    ''' </summary>
    ''' <param name="idGestionRecibo">Initial value of the idGestionRecibo property.</param>
    Public Shared Function Creategestionesrecibos(idGestionRecibo As Integer) As gestionesrecibos
        Dim gestionesrecibos As New gestionesrecibos()
        gestionesrecibos.idGestionRecibo = idGestionRecibo
        Return gestionesrecibos
    End Function

    #End Region
    #Region "Primitive Properties"

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idGestionRecibo() As Integer
        Get
            Return Me._idGestionRecibo
        End Get
        Set(value As Integer)
            If Me._idGestionRecibo <> value Then
                Me.ReportPropertyChanging("idGestionRecibo")
                Me._idGestionRecibo = StructuralObject.SetValidValue(value, "idGestionRecibo")
                Me.ReportPropertyChanged("idGestionRecibo")
            End If
        End Set
    End Property
    Private _idGestionRecibo As Integer

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha() As Nullable(Of Date)
        Get
            Return Me._Fecha
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Nullable(Of Date)

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property GestionesRealizadas() As String
        Get
            Return Me._GestionesRealizadas
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("GestionesRealizadas")
            Me._GestionesRealizadas = StructuralObject.SetValidValue(value, True, "GestionesRealizadas")
            Me.ReportPropertyChanged("GestionesRealizadas")
        End Set
    End Property
    Private _GestionesRealizadas As String

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuario() As Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Nullable(Of Integer)

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRecibo() As Nullable(Of Integer)
        Get
            Return Me._idRecibo
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idRecibo")
            Me._idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
            Me.ReportPropertyChanged("idRecibo")
        End Set
    End Property
    Private _idRecibo As Nullable(Of Integer)

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tipo() As Nullable(Of Integer)
        Get
            Return Me._Tipo
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Nullable(Of Integer)

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FormaComunicacion() As Nullable(Of Integer)
        Get
            Return Me._FormaComunicacion
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("FormaComunicacion")
            Me._FormaComunicacion = StructuralObject.SetValidValue(value, "FormaComunicacion")
            Me.ReportPropertyChanged("FormaComunicacion")
        End Set
    End Property
    Private _FormaComunicacion As Nullable(Of Integer)

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFichero() As Nullable(Of Integer)
        Get
            Return Me._idFichero
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As Nullable(Of Integer)

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idMensaje() As Nullable(Of Integer)
        Get
            Return Me._idMensaje
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idMensaje")
            Me._idMensaje = StructuralObject.SetValidValue(value, "idMensaje")
            Me.ReportPropertyChanged("idMensaje")
        End Set
    End Property
    Private _idMensaje As Nullable(Of Integer)

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCorreo() As Nullable(Of Integer)
        Get
            Return Me._idCorreo
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idCorreo")
            Me._idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
            Me.ReportPropertyChanged("idCorreo")
        End Set
    End Property
    Private _idCorreo As Nullable(Of Integer)

    #End Region
    #Region "Navigation Properties"

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionesrecibos_correos", "correos")>
    Public Property correos() As correos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestionseltefenModel.gestionesrecibos_correos", "correos").Value
        End Get
        Set(value As correos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestionseltefenModel.gestionesrecibos_correos", "correos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property correosReference() As EntityReference(Of correos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestionseltefenModel.gestionesrecibos_correos", "correos")
        End Get
        Set(value As EntityReference(Of correos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of correos)("gestionseltefenModel.gestionesrecibos_correos", "correos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionesrecibos_ficheros", "ficheros")>
    Public Property ficheros() As ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.gestionesrecibos_ficheros", "ficheros").Value
        End Get
        Set(value As ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.gestionesrecibos_ficheros", "ficheros").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.gestionesrecibos_ficheros", "ficheros")
        End Get
        Set(value As EntityReference(Of ficheros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.gestionesrecibos_ficheros", "ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionesrecibos_mensajes", "mensajes")>
    Public Property mensajes() As mensajes
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of mensajes)("gestionseltefenModel.gestionesrecibos_mensajes", "mensajes").Value
        End Get
        Set(value As mensajes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of mensajes)("gestionseltefenModel.gestionesrecibos_mensajes", "mensajes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property mensajesReference() As EntityReference(Of mensajes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of mensajes)("gestionseltefenModel.gestionesrecibos_mensajes", "mensajes")
        End Get
        Set(value As EntityReference(Of mensajes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of mensajes)("gestionseltefenModel.gestionesrecibos_mensajes", "mensajes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionesrecibos_recibos", "recibos")>
    Public Property recibos() As recibos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("gestionseltefenModel.gestionesrecibos_recibos", "recibos").Value
        End Get
        Set(value As recibos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("gestionseltefenModel.gestionesrecibos_recibos", "recibos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property recibosReference() As EntityReference(Of recibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("gestionseltefenModel.gestionesrecibos_recibos", "recibos")
        End Get
        Set(value As EntityReference(Of recibos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of recibos)("gestionseltefenModel.gestionesrecibos_recibos", "recibos", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionesrecibos_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.gestionesrecibos_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.gestionesrecibos_usuarios", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.gestionesrecibos_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.gestionesrecibos_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    #End Region
End Class

''' <summary>
''' No description available.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="gestionessiniestros")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class gestionessiniestros
    Inherits EntityObject
    #Region "Factory Method"

    ''' <summary>
    ''' Create a new gestionessiniestros object.
    ''' </summary>
    ''' <param name="idGestionSiniestro">Initial value of the idGestionSiniestro property.</param>
    ''' <param name="idSiniestro">Initial value of the idSiniestro property.</param>
    Public Shared Function Creategestionessiniestros(idGestionSiniestro As Integer, idSiniestro As Integer) As gestionessiniestros
        Dim gestionessiniestros As New gestionessiniestros()
        gestionessiniestros.idGestionSiniestro = idGestionSiniestro
        gestionessiniestros.idSiniestro = idSiniestro
        Return gestionessiniestros
    End Function

    #End Region
    #Region "Primitive Properties"

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idGestionSiniestro() As Integer
        Get
            Return Me._idGestionSiniestro
        End Get
        Set(value As Integer)
            If Me._idGestionSiniestro <> value Then
                Me.ReportPropertyChanging("idGestionSiniestro")
                Me._idGestionSiniestro = StructuralObject.SetValidValue(value, "idGestionSiniestro")
                Me.ReportPropertyChanged("idGestionSiniestro")
            End If
        End Set
    End Property
    Private _idGestionSiniestro As Integer

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipo() As Nullable(Of Integer)
        Get
            Return Me._idTipo
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As Nullable(Of Integer)

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaIntroduccion() As Nullable(Of Date)
        Get
            Return Me._FechaIntroduccion
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaIntroduccion")
            Me._FechaIntroduccion = StructuralObject.SetValidValue(value, "FechaIntroduccion")
            Me.ReportPropertyChanged("FechaIntroduccion")
        End Set
    End Property
    Private _FechaIntroduccion As Nullable(Of Date)

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property GestionesRealizadas() As String
        Get
            Return Me._GestionesRealizadas
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("GestionesRealizadas")
            Me._GestionesRealizadas = StructuralObject.SetValidValue(value, True, "GestionesRealizadas")
            Me.ReportPropertyChanged("GestionesRealizadas")
        End Set
    End Property
    Private _GestionesRealizadas As String

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaRecordatorio() As Nullable(Of Date)
        Get
            Return Me._FechaRecordatorio
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaRecordatorio")
            Me._FechaRecordatorio = StructuralObject.SetValidValue(value, "FechaRecordatorio")
            Me.ReportPropertyChanged("FechaRecordatorio")
        End Set
    End Property
    Private _FechaRecordatorio As Nullable(Of Date)

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaRealizacionAccion() As Nullable(Of Date)
        Get
            Return Me._FechaRealizacionAccion
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaRealizacionAccion")
            Me._FechaRealizacionAccion = StructuralObject.SetValidValue(value, "FechaRealizacionAccion")
            Me.ReportPropertyChanged("FechaRealizacionAccion")
        End Set
    End Property
    Private _FechaRealizacionAccion As Nullable(Of Date)

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFichero() As Nullable(Of Integer)
        Get
            Return Me._idFichero
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = StructuralObject.SetValidValue(value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As Nullable(Of Integer)

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idSiniestro() As Integer
        Get
            Return Me._idSiniestro
        End Get
        Set(value As Integer)
            Me.ReportPropertyChanging("idSiniestro")
            Me._idSiniestro = StructuralObject.SetValidValue(value, "idSiniestro")
            Me.ReportPropertyChanged("idSiniestro")
        End Set
    End Property
    Private _idSiniestro As Integer

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioCreador() As Nullable(Of Integer)
        Get
            Return Me._idUsuarioCreador
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idUsuarioCreador")
            Me._idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            Me.ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property
    Private _idUsuarioCreador As Nullable(Of Integer)

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioModificador() As Nullable(Of Integer)
        Get
            Return Me._idUsuarioModificador
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idUsuarioModificador")
            Me._idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            Me.ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property
    Private _idUsuarioModificador As Nullable(Of Integer)

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaModificacion() As Nullable(Of Date)
        Get
            Return Me._FechaModificacion
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaModificacion")
            Me._FechaModificacion = StructuralObject.SetValidValue(value, "FechaModificacion")
            Me.ReportPropertyChanged("FechaModificacion")
        End Set
    End Property
    Private _FechaModificacion As Nullable(Of Date)

    #End Region
    #Region "Navigation Properties"

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionessiniestros_ficheros", "ficheros")>
    Public Property ficheros() As ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.gestionessiniestros_ficheros", "ficheros").Value
        End Get
        Set(value As ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.gestionessiniestros_ficheros", "ficheros").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.gestionessiniestros_ficheros", "ficheros")
        End Get
        Set(value As EntityReference(Of ficheros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.gestionessiniestros_ficheros", "ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionessiniestros_siniestros", "siniestros")>
    Public Property siniestros() As siniestros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros)("gestionseltefenModel.gestionessiniestros_siniestros", "siniestros").Value
        End Get
        Set(value As siniestros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros)("gestionseltefenModel.gestionessiniestros_siniestros", "siniestros").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property siniestrosReference() As EntityReference(Of siniestros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros)("gestionseltefenModel.gestionessiniestros_siniestros", "siniestros")
        End Get
        Set(value As EntityReference(Of siniestros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of siniestros)("gestionseltefenModel.gestionessiniestros_siniestros", "siniestros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionessiniestros_tiposgestionsiniestros", "tiposgestionsiniestros")>
    Public Property tiposgestionsiniestros() As tiposgestionsiniestros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposgestionsiniestros)("gestionseltefenModel.gestionessiniestros_tiposgestionsiniestros", "tiposgestionsiniestros").Value
        End Get
        Set(value As tiposgestionsiniestros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposgestionsiniestros)("gestionseltefenModel.gestionessiniestros_tiposgestionsiniestros", "tiposgestionsiniestros").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property tiposgestionsiniestrosReference() As EntityReference(Of tiposgestionsiniestros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposgestionsiniestros)("gestionseltefenModel.gestionessiniestros_tiposgestionsiniestros", "tiposgestionsiniestros")
        End Get
        Set(value As EntityReference(Of tiposgestionsiniestros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tiposgestionsiniestros)("gestionseltefenModel.gestionessiniestros_tiposgestionsiniestros", "tiposgestionsiniestros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionessiniestros_usuariocreador", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.gestionessiniestros_usuariocreador", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.gestionessiniestros_usuariocreador", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.gestionessiniestros_usuariocreador", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.gestionessiniestros_usuariocreador", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionessiniestros_usuariomodificador", "usuarios")>
    Public Property usuarios1() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.gestionessiniestros_usuariomodificador", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.gestionessiniestros_usuariomodificador", "usuarios").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No description available.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuarios1Reference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.gestionessiniestros_usuariomodificador", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.gestionessiniestros_usuariomodificador", "usuarios", value)
            End If
        End Set
    End Property

    #End Region
End Class
