' Maps a stored file record to an Entity Framework entity, with scalar properties for the key,
' description, date, type id, notes, file bytes, file name and application id, and navigation
' properties to the many entity sets linked to a file. Each scalar setter wraps its write in
' ReportPropertyChanging and ReportPropertyChanged so the owning object context can track edits.
' Navigation properties read and initialize relationships through the RelationshipManager by
' association name and role name. idFicheroEnc and the shared ObtieneidFichero form a pair: the
' first turns the key into an opaque token carrying a hash-based check, and the second reverses
' it, returning 0 on any mismatch or error.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsl5

''' <summary>
''' Serializable plus DataContract let both the binary formatter and data contract serializers
''' handle the entity, and IsReference true writes shared instances as references so cycles through
''' the navigation properties do not recurse forever. EdmEntityType binds the class to the entity
''' type ficheros in the gestionseltefenModel namespace, and these names must match the conceptual
''' model.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="ficheros")>
<DataContractAttribute(IsReference:=True)>
Public Class ficheros
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields are written only through the property setters, so every change passes through
    ''' the change-tracking calls; assigning a field directly would skip them and the context would
    ''' not see the edit.
    ''' </summary>
    Private _idFichero As Integer
    Private _Descripcion As String
    Private _Fecha As Nullable(Of DateTime)
    Private _idTipo As Nullable(Of Integer)
    Private _Observaciones As String
    ''' <summary>
    ''' Raw file content, which may be Nothing because the mapped property is nullable.
    ''' </summary>
    Private _Fichero As Byte()
    Private _NombreFichero As String
    Private _idAplicacion As Nullable(Of Integer)

    ''' <summary>
    ''' Builds an opaque token from the key. The id is zero-padded to eight characters, and the
    ''' SHA-1 hash is taken of the ASCII text SelteFen plus that padded id. The padded id followed
    ''' by the first hash byte as two lowercase hex digits is passed to crypt.FEncS with a positive
    ''' key. For idFichero 42 the plain text is 00000042 followed by those two hex characters, ten
    ''' characters in all. ObtieneidFichero undoes this with the same key negated.
    ''' </summary>
    ReadOnly Property idFicheroEnc As String
        Get
            Dim objAsciiEncoding As New System.Text.ASCIIEncoding()
            Dim bDatosFich As Byte()
            Dim objSha1Hash As New Security.Cryptography.SHA1CryptoServiceProvider()

            ' The prefix, padding and ASCII encoding must match ObtieneidFichero exactly, or the
            ' recomputed check there never agrees with the one made here.
            bDatosFich = objSha1Hash.ComputeHash(objAsciiEncoding.GetBytes("SelteFen" & idFichero.ToString.PadLeft(8, "0")))
            ' The format x2 always gives exactly two lowercase hex digits, which is the width
            ' ObtieneidFichero reads at offset 8.
            Return crypt.FEncS(idFichero.ToString.PadLeft(8, "0") & bDatosFich(0).ToString("x2"), "[AN]", "[AN]", 1973122213L)
        End Get
    End Property

    ''' <summary>
    ''' Reverses idFicheroEnc. It decodes the token with the negated key and splits the result into
    ''' the eight-character id and the two-character check. It then recomputes the check from the id
    ''' and returns the id only if the two agree. It returns 0 when the check differs or when any
    ''' step throws, so callers must treat 0 as no valid id.
    ''' </summary>
    Public Shared Function ObtieneidFichero(idEncriptado As String) As Integer
        Dim idFich As Integer
        Try
            Dim objAsciiEncoding As New System.Text.ASCIIEncoding()

            Dim Dto As String, sIdFich As String, clave As String

            ' Uses the same numeric key as idFicheroEnc but with the opposite sign; if the two
            ' drift apart, every token fails the check and yields 0.
            Dto = crypt.FEncS(idEncriptado, "[AN]", "[AN]", -1973122213L)
            ' A decoded string shorter than ten characters makes Substring throw, and the Catch
            ' below turns that into 0.
            sIdFich = Dto.Substring(0, 8)
            clave = Dto.Substring(8, 2)
            Dim bDatosFich As Byte()
            Dim objSha1Hash As New Security.Cryptography.SHA1CryptoServiceProvider()
            ' The check is recomputed from the id text exactly as decoded, before any numeric
            ' conversion, so leading zeros are part of what is hashed.
            bDatosFich = objSha1Hash.ComputeHash(objAsciiEncoding.GetBytes("SelteFen" & sIdFich))
            ' Only the first hash byte is compared. A token whose id part was altered returns 0
            ' here unless the altered id happens to produce the same byte.
            If bDatosFich(0).ToString("x2") <> clave Then Return 0
            ' CInt throws on an id part that is not numeric, and that also ends in 0 through the
            ' Catch.
            idFich = CInt(sIdFich)
        Catch ex As Exception
            Return 0
        End Try
        Return idFich
    End Function

    ''' <summary>
    ''' Factory that sets only the key; every other scalar keeps its default value and no
    ''' relationship is set up here.
    ''' </summary>
    Public Shared Function Createficheros(idFichero As Integer) As ficheros
        Dim objFicheros As ficheros = New ficheros
        objFicheros.idFichero = idFichero
        Return objFicheros
    End Function

    ''' <summary>
    ''' Entity key, marked non-nullable and EntityKeyProperty true, so it identifies the row for the
    ''' change tracker.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idFichero() As Integer
        Get
            Return _idFichero
        End Get
        Set(value As Integer)
            ' Unlike the other setters, this one skips notification when the value is unchanged,
            ' so assigning the same key is a no-op. Entity Framework rejects real key changes on
            ' tracked entities during ReportPropertyChanging.
            If Not (_idFichero = value) Then
                ' ReportPropertyChanging must run before the write and ReportPropertyChanged after
                ' it, so the tracker sees the old value first and then records the new one.
                ReportPropertyChanging("idFichero")
                _idFichero = StructuralObject.SetValidValue(value, "idFichero")
                ReportPropertyChanged("idFichero")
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
            ' There is no equality check here, so the change tracker is notified on every
            ' assignment, even when the text is the same.
            ReportPropertyChanging("Descripcion")
            ' The True argument allows Nothing, matching IsNullable true on the attribute;
            ' SetValidValue rejects Nothing when this flag is False.
            _Descripcion = StructuralObject.SetValidValue(value, True, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha() As Nullable(Of DateTime)
        Get
            Return _Fecha
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("Fecha")
            ' The nullable DateTime overload lets Nothing pass through, so a record may have no
            ' date.
            _Fecha = StructuralObject.SetValidValue(value, "Fecha")
            ReportPropertyChanged("Fecha")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipo() As Nullable(Of Integer)
        Get
            Return _idTipo
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idTipo")
            ' This stores the raw type id only; the enumeraciones navigation property reaches the
            ' related row through the ficheros_tipo association, and this setter does not touch
            ' that relationship.
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            ' Observaciones follows the same nullable-text rule as Descripcion, with no length or
            ' content validation in this class.
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fichero() As Byte()
        Get
            ' The value is read through GetValidValue rather than the field. Editing the bytes of
            ' a returned array never calls ReportPropertyChanging, so a content change must be
            ' made by assigning an array through the setter.
            Return StructuralObject.GetValidValue(_Fichero)
        End Get
        Set(value As Byte())
            ReportPropertyChanging("Fichero")
            ' Nothing is accepted because of the True flag, so a record can exist with a name and
            ' description but no file content.
            _Fichero = StructuralObject.SetValidValue(value, True, "Fichero")
            ReportPropertyChanged("Fichero")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NombreFichero() As String
        Get
            Return _NombreFichero
        End Get
        Set(value As String)
            ReportPropertyChanging("NombreFichero")
            ' The file name is kept apart from the bytes and is not validated here; Nothing is
            ' allowed.
            _NombreFichero = StructuralObject.SetValidValue(value, True, "NombreFichero")
            ReportPropertyChanged("NombreFichero")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAplicacion() As Nullable(Of Integer)
        Get
            Return _idAplicacion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAplicacion")
            ' Nullable Integer, so the record may have no application id.
            _idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            ReportPropertyChanged("idAplicacion")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep XML and SOAP serializers from walking this relationship.
    ''' DataMember still includes it in data contract serialization, where IsReference on the class
    ''' takes care of cycles.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "correos_ficheros", "correos")>
    Public Property correos() As EntityCollection(Of correos)
        Get
            ' The association is given as the namespace-qualified name from the model and the role
            ' as the target end. These strings are checked only at run time, so a mismatch fails
            ' when the property is read, not at compile time.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of correos)("gestionseltefenModel.correos_ficheros", "correos")
        End Get
        Set(value As EntityCollection(Of correos))
            ' A Nothing value is ignored, which leaves the collection held by the
            ' RelationshipManager in place. A non-null value is handed to
            ' InitializeRelatedCollection, which is how a deserializer restores the collection
            ' through this setter.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of correos)("gestionseltefenModel.correos_ficheros", "correos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "detallesfacturas_ficheros", "detallesfacturas")>
    Public Property detallesfacturas() As EntityCollection(Of detallesfacturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesfacturas)("gestionseltefenModel.detallesfacturas_ficheros", "detallesfacturas")
        End Get
        Set(value As EntityCollection(Of detallesfacturas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesfacturas)("gestionseltefenModel.detallesfacturas_ficheros", "detallesfacturas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizasagrario_ficheros", "documentospolizasagrario")>
    Public Property documentospolizasagrario() As EntityCollection(Of documentospolizasagrario)
        Get
            ' The association and role strings here must stay identical in the getter and the
            ' setter, or reads and restores address different relationships.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentospolizasagrario)("gestionseltefenModel.documentospolizasagrario_ficheros", "documentospolizasagrario")
        End Get
        Set(value As EntityCollection(Of documentospolizasagrario))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentospolizasagrario)("gestionseltefenModel.documentospolizasagrario_ficheros", "documentospolizasagrario", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizas_ficheos", "documentospolizassg")>
    Public Property documentospolizassg() As EntityCollection(Of documentospolizassg)
        Get
            ' The association string reads documentospolizas_ficheos and must stay exactly as the
            ' model declares it, even though it does not follow the property name.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentospolizassg)("gestionseltefenModel.documentospolizas_ficheos", "documentospolizassg")
        End Get
        Set(value As EntityCollection(Of documentospolizassg))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentospolizassg)("gestionseltefenModel.documentospolizas_ficheos", "documentospolizassg", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "DocumentosVarios_ficheros", "documentosvarios")>
    Public Property documentosvarios() As EntityCollection(Of documentosvarios)
        Get
            ' The association name is DocumentosVarios_ficheros with that capitalization, while
            ' the role documentosvarios is lowercase; both must match the model as written.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentosvarios)("gestionseltefenModel.DocumentosVarios_ficheros", "documentosvarios")
        End Get
        Set(value As EntityCollection(Of documentosvarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentosvarios)("gestionseltefenModel.DocumentosVarios_ficheros", "documentosvarios", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "ficheros_tipo", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            ' This is a single-valued end: it returns the Value of the EntityReference, which is
            ' Nothing when no related enumeraciones row has been loaded or attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.ficheros_tipo", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            ' Setting Value changes the relationship in the change tracker; the code here does not
            ' write idTipo, so the two are kept separately.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.ficheros_tipo", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself so callers can load or inspect the related enumeraciones
    ''' without going through Value; Browsable false hides it from designers and property grids.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.ficheros_tipo", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            ' As with the collections, Nothing is ignored, so the existing reference stays
            ' attached to the RelationshipManager.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.ficheros_tipo", "enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "expedientesagentes_ficheros", "expedientesagentes")>
    Public Property expedientesagentes() As EntityCollection(Of expedientesagentes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of expedientesagentes)("gestionseltefenModel.expedientesagentes_ficheros", "expedientesagentes")
        End Get
        Set(value As EntityCollection(Of expedientesagentes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of expedientesagentes)("gestionseltefenModel.expedientesagentes_ficheros", "expedientesagentes", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "facturas_DatosOriginales", "facturas")>
    Public Property facturas() As EntityCollection(Of facturas)
        Get
            ' For facturas the association is facturas_DatosOriginales; the string, not the
            ' property name, is what must match the model.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of facturas)("gestionseltefenModel.facturas_DatosOriginales", "facturas")
        End Get
        Set(value As EntityCollection(Of facturas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of facturas)("gestionseltefenModel.facturas_DatosOriginales", "facturas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "ficherosadjuntos_ficheros", "ficherosadjuntos")>
    Public Property ficherosadjuntos() As EntityCollection(Of ficherosadjuntos)
        Get
            ' The same getter and setter rules apply to this collection: the strings must match
            ' the model, and Nothing is ignored on assignment.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ficherosadjuntos)("gestionseltefenModel.ficherosadjuntos_ficheros", "ficherosadjuntos")
        End Get
        Set(value As EntityCollection(Of ficherosadjuntos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ficherosadjuntos)("gestionseltefenModel.ficherosadjuntos_ficheros", "ficherosadjuntos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionesrecibos_ficheros", "gestionesrecibos")>
    Public Property gestionesrecibos() As EntityCollection(Of gestionesrecibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionesrecibos)("gestionseltefenModel.gestionesrecibos_ficheros", "gestionesrecibos")
        End Get
        Set(value As EntityCollection(Of gestionesrecibos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionesrecibos)("gestionseltefenModel.gestionesrecibos_ficheros", "gestionesrecibos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionessiniestros_ficheros", "gestionessiniestros")>
    Public Property gestionessiniestros() As EntityCollection(Of gestionessiniestros)
        Get
            ' Each of these collection properties returns the live collection from the
            ' RelationshipManager, so adding to or removing from it changes the relationship
            ' rather than a copy.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionessiniestros)("gestionseltefenModel.gestionessiniestros_ficheros", "gestionessiniestros")
        End Get
        Set(value As EntityCollection(Of gestionessiniestros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionessiniestros)("gestionseltefenModel.gestionessiniestros_ficheros", "gestionessiniestros", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "gestionesvarias_ficheros", "gestionesvarias")>
    Public Property gestionesvarias() As EntityCollection(Of gestionesvarias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of gestionesvarias)("gestionseltefenModel.gestionesvarias_ficheros", "gestionesvarias")
        End Get
        Set(value As EntityCollection(Of gestionesvarias))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of gestionesvarias)("gestionseltefenModel.gestionesvarias_ficheros", "gestionesvarias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "informescontables_ficheros", "informescontables")>
    Public Property informescontables() As EntityCollection(Of informescontables)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of informescontables)("gestionseltefenModel.informescontables_ficheros", "informescontables")
        End Get
        Set(value As EntityCollection(Of informescontables))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of informescontables)("gestionseltefenModel.informescontables_ficheros", "informescontables", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "liquidacionesagentes_ficheros", "liquidacionesagentes")>
    Public Property liquidacionesagentes() As EntityCollection(Of liquidacionesagentes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of liquidacionesagentes)("gestionseltefenModel.liquidacionesagentes_ficheros", "liquidacionesagentes")
        End Get
        Set(value As EntityCollection(Of liquidacionesagentes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of liquidacionesagentes)("gestionseltefenModel.liquidacionesagentes_ficheros", "liquidacionesagentes", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "notificaciones_ficheros", "notificaciones")>
    Public Property notificaciones() As EntityCollection(Of notificaciones)
        Get
            ' Because DataMember is present, this collection travels with the entity in data
            ' contract serialization and is restored through the setter on the other side.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of notificaciones)("gestionseltefenModel.notificaciones_ficheros", "notificaciones")
        End Get
        Set(value As EntityCollection(Of notificaciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of notificaciones)("gestionseltefenModel.notificaciones_ficheros", "notificaciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "pagosliquidacionescias_ficheros", "pagosliquidacionescias")>
    Public Property pagosliquidacionescias() As EntityCollection(Of pagosliquidacionescias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of pagosliquidacionescias)("gestionseltefenModel.pagosliquidacionescias_ficheros", "pagosliquidacionescias")
        End Get
        Set(value As EntityCollection(Of pagosliquidacionescias))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of pagosliquidacionescias)("gestionseltefenModel.pagosliquidacionescias_ficheros", "pagosliquidacionescias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "plantillas_ficheros", "plantillas")>
    Public Property plantillas() As EntityCollection(Of plantillas)
        Get
            ' Reading this property does not query anything by itself in the code shown; what it
            ' holds depends on what has been loaded or attached for the association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of plantillas)("gestionseltefenModel.plantillas_ficheros", "plantillas")
        End Get
        Set(value As EntityCollection(Of plantillas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of plantillas)("gestionseltefenModel.plantillas_ficheros", "plantillas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizassg_ficheros", "polizassg")>
    Public Property polizassg() As EntityCollection(Of polizassg)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of polizassg)("gestionseltefenModel.polizassg_ficheros", "polizassg")
        End Get
        Set(value As EntityCollection(Of polizassg))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of polizassg)("gestionseltefenModel.polizassg_ficheros", "polizassg", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "procesos_ficheros", "procesos")>
    Public Property procesos() As EntityCollection(Of procesos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of procesos)("gestionseltefenModel.procesos_ficheros", "procesos")
        End Get
        Set(value As EntityCollection(Of procesos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of procesos)("gestionseltefenModel.procesos_ficheros", "procesos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "remesas_ficheros", "remesas")>
    Public Property remesas() As EntityCollection(Of remesas)
        Get
            ' Like the other collections, a non-null value assigned here goes to
            ' InitializeRelatedCollection under the remesas_ficheros association.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of remesas)("gestionseltefenModel.remesas_ficheros", "remesas")
        End Get
        Set(value As EntityCollection(Of remesas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of remesas)("gestionseltefenModel.remesas_ficheros", "remesas", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "tiposgestionsiniestros_ficheros", "tiposgestionsiniestros")>
    Public Property tiposgestionsiniestros() As EntityCollection(Of tiposgestionsiniestros)
        Get
            ' This is the last of the collection ends; any new association added to the model
            ' needs a property in this same form, with matching association and role strings.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tiposgestionsiniestros)("gestionseltefenModel.tiposgestionsiniestros_ficheros", "tiposgestionsiniestros")
        End Get
        Set(value As EntityCollection(Of tiposgestionsiniestros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tiposgestionsiniestros)("gestionseltefenModel.tiposgestionsiniestros_ficheros", "tiposgestionsiniestros", value)
            End If
        End Set
    End Property

End Class
