Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="documentospolizassg")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class documentospolizassg
    Inherits EntityObject

    ''' <summary>
    ''' Entity for one document of a policy. IsReference on the data contract keeps object identity
    ''' when serializing, so cycles such as document to policy and back to its documents serialize
    ''' once. The factory sets exactly the four properties mapped as non-nullable; every other
    ''' scalar starts as Nothing.
    ''' </summary>
    Public Shared Function Createdocumentospolizassg(idDocumento As Integer, idPoliza As Integer, obligatorio As Boolean, tipo As Integer) As documentospolizassg
        Dim documentospolizassg As New documentospolizassg()
        documentospolizassg.idDocumento = idDocumento
        documentospolizassg.idPoliza = idPoliza
        documentospolizassg.Obligatorio = obligatorio
        documentospolizassg.Tipo = tipo
        Return documentospolizassg
    End Function

    Private _idDocumento As Integer
    Private _Descripcion As String
    Private _idPoliza As Integer
    Private _idDocumentoASolicitar As Nullable(Of Integer)
    Private _idFichero As Nullable(Of Integer)
    Private _FechaComprobacion As Nullable(Of DateTime)
    Private _idUsuarioComprueba As Nullable(Of Integer)
    Private _idCorreoSeltefen As Nullable(Of Integer)
    Private _Obligatorio As Boolean
    Private _Fecha As Nullable(Of DateTime)
    Private _idUsuarioAdjuntaFichero As Nullable(Of Integer)
    Private _idRecibo As Nullable(Of Integer)
    Private _Codigo As String
    Private _Tipo As Integer
    Private _Hash As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idDocumento() As Integer
        Get
            Return _idDocumento
        End Get
        Set(value As Integer)
            ' The equality check keeps re-assigning the same key from reaching
            ' ReportPropertyChanging. Entity Framework rejects that call for a key property once
            ' the entity is tracked.
            If Not (_idDocumento = value) Then
                ReportPropertyChanging("idDocumento")
                _idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
                ReportPropertyChanged("idDocumento")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ' ReportPropertyChanging must come before the assignment and ReportPropertyChanged
            ' after it, with the same member name. Entity Framework captures the original value on
            ' the first call and throws if the pair does not match.
            ReportPropertyChanging("Descripcion")
            ' The True argument lets Descripcion be Nothing. With False, SetValidValue throws a
            ' ConstraintException on Nothing.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPoliza() As Integer
        Get
            Return _idPoliza
        End Get
        Set(value As Integer)
            ' Unlike idDocumento, this and the later setters have no equality check, so every
            ' assignment raises both change notifications even when the value is unchanged.
            ReportPropertyChanging("idPoliza")
            _idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
            ReportPropertyChanged("idPoliza")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idDocumentoASolicitar() As Nullable(Of Integer)
        Get
            Return _idDocumentoASolicitar
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idDocumentoASolicitar")
            _idDocumentoASolicitar = StructuralObject.SetValidValue(value, "idDocumentoASolicitar")
            ReportPropertyChanged("idDocumentoASolicitar")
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

    ''' <summary>
    ''' DocumentoComprobado reads this value and writes it together with idUsuarioComprueba. Setting
    ''' it here alone changes the checked state without recording a user.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaComprobacion() As Nullable(Of DateTime)
        Get
            Return _FechaComprobacion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaComprobacion")
            _FechaComprobacion = StructuralObject.SetValidValue(value, "FechaComprobacion")
            ReportPropertyChanged("FechaComprobacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioComprueba() As Nullable(Of Integer)
        Get
            Return _idUsuarioComprueba
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioComprueba")
            _idUsuarioComprueba = StructuralObject.SetValidValue(value, "idUsuarioComprueba")
            ReportPropertyChanged("idUsuarioComprueba")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCorreoSeltefen() As Nullable(Of Integer)
        Get
            Return _idCorreoSeltefen
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCorreoSeltefen")
            _idCorreoSeltefen = StructuralObject.SetValidValue(value, "idCorreoSeltefen")
            ReportPropertyChanged("idCorreoSeltefen")
        End Set
    End Property

    ''' <summary>
    ''' GeneraDocumentosASolicitar copies this from the requirement and may then reset it to False,
    ''' depending on the payment type.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Obligatorio() As Boolean
        Get
            Return _Obligatorio
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("Obligatorio")
            _Obligatorio = StructuralObject.SetValidValue(value, "Obligatorio")
            ReportPropertyChanged("Obligatorio")
        End Set
    End Property

    ''' <summary>
    ''' GeneraDocumentosASolicitar fills this with the creation time of the generated document.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha() As Nullable(Of DateTime)
        Get
            Return _Fecha
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("Fecha")
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioAdjuntaFichero() As Nullable(Of Integer)
        Get
            Return _idUsuarioAdjuntaFichero
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idUsuarioAdjuntaFichero")
            _idUsuarioAdjuntaFichero = StructuralObject.SetValidValue(value, "idUsuarioAdjuntaFichero")
            ReportPropertyChanged("idUsuarioAdjuntaFichero")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRecibo() As Nullable(Of Integer)
        Get
            Return _idRecibo
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idRecibo")
            _idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
            ReportPropertyChanged("idRecibo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ReportPropertyChanging("Codigo")
            ' Codigo accepts Nothing, like Descripcion and Hash.
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    ''' <summary>
    ''' Holds a TipoDocumentoEnum number, read back through DescripcionTipo. Values outside the enum
    ''' are accepted here.
    ''' </summary>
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

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Hash() As String
        Get
            Return _Hash
        End Get
        Set(value As String)
            ReportPropertyChanging("Hash")
            _Hash = StructuralObject.SetValidValue(value, True, "Hash")
            ReportPropertyChanged("Hash")
        End Set
    End Property

    ''' <summary>
    ''' Navigation properties are skipped by XML and SOAP serialization but kept for data-contract
    ''' serialization. The strings passed to the relationship manager must match the model's
    ''' relationship and role names exactly.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizas_correos", "correos")>
    Public Property correos() As correos
        Get
            ' The related entity is read through the relationship manager; the scalar id
            ' properties above are separate members of this class.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestionseltefenModel.documentospolizas_correos", "correos").Value
        End Get
        Set(value As correos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestionseltefenModel.documentospolizas_correos", "correos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden from designers and property grids. The data contract still carries it, so the related
    ''' key travels with a serialized document.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property correosReference() As EntityReference(Of correos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of correos)("gestionseltefenModel.documentospolizas_correos", "correos")
        End Get
        Set(value As EntityReference(Of correos))
            ' Assigning Nothing is ignored and leaves the relationship as it was. A non-null
            ' reference is adopted through InitializeRelatedReference.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of correos)("gestionseltefenModel.documentospolizas_correos", "correos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizas_documentosasolicitar", "documentosasolicitar")>
    Public Property documentosasolicitar() As documentosasolicitar
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of documentosasolicitar)("gestionseltefenModel.documentospolizas_documentosasolicitar", "documentosasolicitar").Value
        End Get
        Set(value As documentosasolicitar)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of documentosasolicitar)("gestionseltefenModel.documentospolizas_documentosasolicitar", "documentosasolicitar").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property documentosasolicitarReference() As EntityReference(Of documentosasolicitar)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of documentosasolicitar)("gestionseltefenModel.documentospolizas_documentosasolicitar", "documentosasolicitar")
        End Get
        Set(value As EntityReference(Of documentosasolicitar))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of documentosasolicitar)("gestionseltefenModel.documentospolizas_documentosasolicitar", "documentosasolicitar", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Both usuarios and usuarios1 target the same entity type. Only the relationship name, _01_ or
    ''' _02_, selects which association each one follows.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizas_01_usuarios", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.documentospolizas_01_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.documentospolizas_01_usuarios", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.documentospolizas_01_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.documentospolizas_01_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Uses the _02_ relationship; swapping the name strings between usuarios and usuarios1 would
    ''' silently exchange the two links.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizas_02_usuarios", "usuarios")>
    Public Property usuarios1() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.documentospolizas_02_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.documentospolizas_02_usuarios", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuarios1Reference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.documentospolizas_02_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.documentospolizas_02_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The relationship name is used exactly as the model declares it; altering the string breaks
    ''' the lookup at run time rather than at compile time.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizas_ficheos", "ficheros")>
    Public Property ficheros() As ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.documentospolizas_ficheos", "ficheros").Value
        End Get
        Set(value As ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.documentospolizas_ficheos", "ficheros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.documentospolizas_ficheos", "ficheros")
        End Get
        Set(value As EntityReference(Of ficheros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.documentospolizas_ficheos", "ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' GeneraDocumentosASolicitar links new documents through the policy's documentospolizassg
    ''' collection, which fills this reference from the other side.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizas_polizassg", "polizassg")>
    Public Property polizassg() As polizassg
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.documentospolizas_polizassg", "polizassg").Value
        End Get
        Set(value As polizassg)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.documentospolizas_polizassg", "polizassg").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property polizassgReference() As EntityReference(Of polizassg)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.documentospolizas_polizassg", "polizassg")
        End Get
        Set(value As EntityReference(Of polizassg))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of polizassg)("gestionseltefenModel.documentospolizas_polizassg", "polizassg", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizas_recibos", "recibos")>
    Public Property recibos() As recibos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("gestionseltefenModel.documentospolizas_recibos", "recibos").Value
        End Get
        Set(value As recibos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("gestionseltefenModel.documentospolizas_recibos", "recibos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property recibosReference() As EntityReference(Of recibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("gestionseltefenModel.documentospolizas_recibos", "recibos")
        End Get
        Set(value As EntityReference(Of recibos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of recibos)("gestionseltefenModel.documentospolizas_recibos", "recibos", value)
            End If
        End Set
    End Property
End Class
