' Defines two Entity Framework entity classes of gestionseltefenModel that derive from
' EntityObject: one for address rows and one for rows describing documents to request. Each mapped
' scalar property wraps a private field. Its setter calls ReportPropertyChanging, then
' SetValidValue, then ReportPropertyChanged, so the change tracker and bound controls see every
' write. Each navigation property hands its work to the RelationshipManager, which finds the
' related end by association name and role name. The shared Create functions fill only the
' non-nullable values. A few unmapped properties carry computed or in-memory values that are never
' stored. Option Strict Off allows late binding and implicit narrowing conversions in this file.
Option Strict Off

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' Entity Framework entity for one row of the direcciones entity set in gestionseltefenModel.
''' Every name string in this class must match the model exactly. IsReference:=true makes
''' DataContract serialization keep object identity, so an address reached again through a cycle
''' (address to agent and back) is written once as a reference and does not recurse.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="direcciones"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class direcciones
    Inherits EntityObject
    
    ''' <summary>
    ''' Backing field of the entity key. It defaults to 0, and code should write it only through
    ''' idDireccion so the tracker is told.
    ''' </summary>
    Private _idDireccion As Integer
    
    Private _Direccion As String
    
    ''' <summary>
    ''' A Nullable with no value stands for NULL in the column. This field is kept apart from the
    ''' entidades navigation property, and nothing in this class copies one into the other.
    ''' </summary>
    Private _idEntidad As Nullable(Of Integer)
    
    Private _CodigoPostal As String
    
    ''' <summary>
    ''' Holds the code that PoblacionTmp and ProvinciaTmp pass on for lookup, so a change here
    ''' changes what both return on their next read.
    ''' </summary>
    Private _CodigoMunicipio As String
    
    Private _idTipo As Nullable(Of Integer)
    
    ''' <summary>
    ''' Worked out on every read by passing CodigoMunicipio to municipios.ObtienePoblacion. It has
    ''' no backing field, no EDM attribute and no DataMember, so Entity Framework does not map it
    ''' and DataContract output leaves it out. Nothing is cached: two reads make two calls.
    ''' </summary>
    ReadOnly Property PoblacionTmp As String
        Get
            Return municipios.ObtienePoblacion(CodigoMunicipio)
        End Get
    End Property
    
    ''' <summary>
    ''' Works the same way as PoblacionTmp but calls ObtieneProvincia. Both properties pass the same
    ''' CodigoMunicipio, even when it is Nothing.
    ''' </summary>
    ReadOnly Property ProvinciaTmp As String
        Get
            Return municipios.ObtieneProvincia(CodigoMunicipio)
        End Get
    End Property
    
    '''<summary>
    '''Create a new direcciones object.
    '''</summary>
    '''<param name="idDireccion">Initial value of the idDireccion property.</param>
    Public Shared Function Createdirecciones(idDireccion As Integer) As direcciones
        ' Only the key is set here. The nullable columns keep their defaults, and the new object
        ' is not in any context until a caller adds it.
        Dim Direcciones As New direcciones()
        ' Worked example: a new object already holds 0, so Createdirecciones(0) fails the
        ' inequality test in the setter and no change events fire. Createdirecciones(5) goes
        ' through both notifications and stores 5.
        Direcciones.idDireccion = idDireccion
        Return Direcciones
    End Function
    
    '''<summary>
    '''There are no comments for idDireccion in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idDireccion() As Integer
        Get
            Return Me._idDireccion
        End Get
        Set
            ' The guard turns assigning the current key into a no-op. Entity Framework refuses a
            ' key change on an entity attached to a context, so real key changes only work on
            ' detached objects such as new ones.
            If (Me._idDireccion <> value) Then
                ' Changing must come before the write and Changed after it. That lets the tracker
                ' record the old value and then mark the property modified, and it raises
                ' PropertyChanging and PropertyChanged in that order for bound UI.
                Me.ReportPropertyChanging("idDireccion")
                ' For a non-nullable Integer, SetValidValue returns the value as it is.
                Me._idDireccion = StructuralObject.SetValidValue(value, "idDireccion")
                Me.ReportPropertyChanged("idDireccion")
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for Direccion in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()>  _
    Public Property Direccion() As String
        Get
            Return Me._Direccion
        End Get
        Set
            ' Unlike the key, this setter has no equality check. Assigning the same text still
            ' raises both notifications, so an attached entity reports this property as changed.
            Me.ReportPropertyChanging("Direccion")
            ' The true argument tells SetValidValue that Nothing is allowed, which matches
            ' IsNullable:=true. With false, a Nothing value would throw instead of being stored.
            Me._Direccion = StructuralObject.SetValidValue(value, true, "Direccion")
            Me.ReportPropertyChanged("Direccion")
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for IdEntidad in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()>  _
    Public Property idEntidad() As Nullable(Of Integer)
        Get
            Return Me._idEntidad
        End Get
        Set
            ' Assigning Nothing stores an empty Nullable, that is NULL. This overload needs no
            ' nullability flag because the type itself can hold no value.
            Me.ReportPropertyChanging("idEntidad")
            Me._idEntidad = StructuralObject.SetValidValue(value, "idEntidad")
            Me.ReportPropertyChanged("idEntidad")
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for CodigoPostal in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()>  _
    Public Property CodigoPostal() As String
        Get
            Return Me._CodigoPostal
        End Get
        Set
            Me.ReportPropertyChanging("CodigoPostal")
            ' Follows the same rules as Direccion. The postal code is kept as text, so leading
            ' zeros such as 01234 survive, and no numeric or length check happens here.
            Me._CodigoPostal = StructuralObject.SetValidValue(value, true, "CodigoPostal")
            Me.ReportPropertyChanged("CodigoPostal")
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for CodigoMunicipio in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()>  _
    Public Property CodigoMunicipio() As String
        Get
            Return Me._CodigoMunicipio
        End Get
        Set
            Me.ReportPropertyChanging("CodigoMunicipio")
            ' Each write changes what PoblacionTmp and ProvinciaTmp return. Only the name
            ' CodigoMunicipio is reported, so views bound to those two read-only properties are
            ' not told to refresh.
            Me._CodigoMunicipio = StructuralObject.SetValidValue(value, true, "CodigoMunicipio")
            Me.ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for idTipo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()>  _
    Public Property idTipo() As Nullable(Of Integer)
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            ' Stored apart from the enumeraciones reference that follows direcciones_tipos.
            ' Setting one does not set the other in this class.
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for agentes in the schema.
    '''</summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "agentes_direcciones", "agentes")>  _
    Public Property agentes() As EntityCollection(Of agentes)
        Get
            ' GetRelatedCollection returns the collection the RelationshipManager keeps for this
            ' association and role, so the getter returns that object rather than a new one. It
            ' holds only what has been loaded or attached, so an empty collection does not show
            ' that no agentes exist in the database. XmlIgnore and SoapIgnore keep XmlSerializer
            ' out of this graph. DataMember keeps it in DataContract output, where IsReference
            ' handles the cycles.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of agentes)("gestionseltefenModel.agentes_direcciones", "agentes")
        End Get
        Set
            ' Only a non-Nothing collection is passed to InitializeRelatedCollection, which ties a
            ' collection built elsewhere, for example by deserialization, to this object's
            ' manager. Assigning Nothing is ignored, and the current collection stays.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of agentes)("gestionseltefenModel.agentes_direcciones", "agentes", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for companias in the schema.
    '''</summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "compañias_direcciones", "companias")>  _
    Public Property companias() As EntityCollection(Of companias)
        Get
            ' The association name holds a ñ and the role name does not. Both are matched as exact
            ' strings against the model, so neither may be respelled when edited.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of companias)("gestionseltefenModel.compañias_direcciones", "companias")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of companias)("gestionseltefenModel.compañias_direcciones", "companias", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for entidades in the schema.
    '''</summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "direcciones_entidades", "entidades")>  _
    Public Property entidades() As entidades
        Get
            ' A single-valued end: this returns the Value of the EntityReference. Value is Nothing
            ' when the related entidades is neither loaded nor attached, so Nothing here does not
            ' prove the row has no related entity.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.direcciones_entidades", "entidades").Value
        End Get
        Set
            ' Assigning an object sets or replaces the related entity, and assigning Nothing
            ' removes the relationship. This setter does not write idEntidad.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.direcciones_entidades", "entidades").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Browsable(false) hides the raw EntityReference from designers and property grids. Code uses
    ''' it for Load, IsLoaded or EntityKey, which the entidades property cannot expose. Calls on the
    ''' returned object act on this entity's own relationship.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property entidadesReference() As EntityReference(Of entidades)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.direcciones_entidades", "entidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                ' InitializeRelatedReference ties a reference built elsewhere, such as one rebuilt
                ' by DataContract deserialization, to this object. Nothing is ignored, so an
                ' absent member does not wipe the existing reference.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("gestionseltefenModel.direcciones_entidades", "entidades", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for municipios in the schema.
    '''</summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "direcciones_municipios", "municipios")>  _
    Public Property municipios() As municipios
        Get
            ' Same rules as entidades, through direcciones_municipios. Whether this reference is
            ' loaded has no effect on the CodigoMunicipio field, which the computed properties
            ' read instead.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("gestionseltefenModel.direcciones_municipios", "municipios").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("gestionseltefenModel.direcciones_municipios", "municipios").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property municipiosReference() As EntityReference(Of municipios)
        Get
            ' Returns the manager's reference object for direcciones_municipios, which gives
            ' access to Load and EntityKey for the municipality.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("gestionseltefenModel.direcciones_municipios", "municipios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of municipios)("gestionseltefenModel.direcciones_municipios", "municipios", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for enumeraciones in the schema.
    '''</summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "direcciones_tipos", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            ' Follows direcciones_tipos. The related enumeraciones object and the idTipo field are
            ' set independently.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.direcciones_tipos", "enumeraciones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.direcciones_tipos", "enumeraciones").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            ' Exposes the same direcciones_tipos end as an EntityReference for loading or reading
            ' its key.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.direcciones_tipos", "enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.direcciones_tipos", "enumeraciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for entidades1 in the schema.
    '''</summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "entidades_DireccionPrincipal", "entidades")>  _
    Public Property entidades1() As EntityCollection(Of entidades)
        Get
            ' A second link to entidades through a different association,
            ' entidades_DireccionPrincipal, and it returns many rows. The singular entidades
            ' property follows direcciones_entidades instead. The two ends are independent, and
            ' one entidades object can appear through both.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of entidades)("gestionseltefenModel.entidades_DireccionPrincipal", "entidades")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of entidades)("gestionseltefenModel.entidades_DireccionPrincipal", "entidades", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for entidadespolizas in the schema.
    '''</summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "entidadespolizas_direccion", "entidadespolizas")>  _
    Public Property entidadespolizas() As EntityCollection(Of entidadespolizas)
        Get
            ' Holds the entidadespolizas related through entidadespolizas_direccion; the same
            ' collection rules apply as for agentes.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of entidadespolizas)("gestionseltefenModel.entidadespolizas_direccion", "entidadespolizas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of entidadespolizas)("gestionseltefenModel.entidadespolizas_direccion", "entidadespolizas", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for siniestros_eiac in the schema.
    '''</summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_siniestroseac_direcciones", "siniestros_eiac")>  _
    Public Property siniestros_eiac() As EntityCollection(Of siniestros_eiac)
        Get
            ' The association string fk_siniestroseac_direcciones differs in spelling from the
            ' role siniestros_eiac. Each must match the model as written.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of siniestros_eiac)("gestionseltefenModel.fk_siniestroseac_direcciones", "siniestros_eiac")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of siniestros_eiac)("gestionseltefenModel.fk_siniestroseac_direcciones", "siniestros_eiac", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for polizasagrario in the schema.
    '''</summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizasagrario_direcciones_01_Asegurado", "polizasagrario")>  _
    Public Property polizasagrario() As EntityCollection(Of polizasagrario)
        Get
            ' Only polizasagrario related through polizasagrario_direcciones_01_Asegurado appear
            ' here. Links to addresses through any other association are not in this collection.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of polizasagrario)("gestionseltefenModel.polizasagrario_direcciones_01_Asegurado", "polizasagrario")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of polizasagrario)("gestionseltefenModel.polizasagrario_direcciones_01_Asegurado", "polizasagrario", value)
            End If
        End Set
    End Property
    
End Class

'''<summary>
'''There are no comments for documentosasolicitar in the schema.
'''</summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="documentosasolicitar"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class documentosasolicitar
    Inherits EntityObject
    
    ''' <summary>
    ''' Plain field with no EDM or DataMember attribute. It is not mapped to a column and is left
    ''' out of DataContract output. As a private field of a Serializable class, binary serialization
    ''' still writes it. Entities built by a query start with False.
    ''' </summary>
    Private _ElementoComprobado As Boolean
    
    ''' <summary>
    ''' Key backing field. Its setter skips equal values the same way idDireccion does.
    ''' </summary>
    Private _idDocumento As Integer
    
    Private _idRamo As Integer
    
    Private _idTipo As Integer
    
    ''' <summary>
    ''' The only nullable scalar in this class. It is the one string passed to SetValidValue with
    ''' true.
    ''' </summary>
    Private _Observaciones As String
    
    Private _SolicitarAAgente As Boolean
    
    Private _EnviarEmailASeltefen As Boolean
    
    Private _Obligatorio As Boolean
    
    ''' <summary>
    ''' The setter writes the field directly without the ReportPropertyChanging and
    ''' ReportPropertyChanged pair. The tracker never sees the change, the entity is not marked
    ''' modified, and bound controls get no PropertyChanged event.
    ''' </summary>
    Property ElementoComprobado As Boolean
        Get
            Return _ElementoComprobado
        End Get
        Set(value As Boolean)
            _ElementoComprobado = value
        End Set
    End Property
    
    '''<summary>
    '''Create a new documentosasolicitar object.
    '''</summary>
    '''<param name="idDocumento">Initial value of the idDocumento property.</param>
    '''<param name="idRamo">Initial value of the idRamo property.</param>
    '''<param name="idTipo">Initial value of the idTipo property.</param>
    '''<param name="solicitarAAgente">Initial value of the SolicitarAAgente property.</param>
    '''<param name="enviarEmailASeltefen">Initial value of the EnviarEmailASeltefen property.</param>
    '''<param name="obligatorio">Initial value of the Obligatorio property.</param>
    Public Shared Function Createdocumentosasolicitar(idDocumento As Integer, idRamo As Integer, idTipo As Integer, solicitarAAgente As Boolean, enviarEmailASeltefen As Boolean, obligatorio As Boolean) As documentosasolicitar
        ' Sets all six non-nullable values. Observaciones stays Nothing and ElementoComprobado
        ' stays False. Example: Createdocumentosasolicitar(0, 3, 2, True, False, True) leaves
        ' idDocumento at 0 with no events, because the key setter skips equal values. The other
        ' five values then go through their setters and raise notifications, even the False flag.
        Dim documentosasolicitar As New documentosasolicitar()
        documentosasolicitar.idDocumento = idDocumento
        documentosasolicitar.idRamo = idRamo
        documentosasolicitar.idTipo = idTipo
        documentosasolicitar.SolicitarAAgente = solicitarAAgente
        documentosasolicitar.EnviarEmailASeltefen = enviarEmailASeltefen
        documentosasolicitar.Obligatorio = obligatorio
        Return documentosasolicitar
    End Function
    
    '''<summary>
    '''There are no comments for idDocumento in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idDocumento() As Integer
        Get
            Return Me._idDocumento
        End Get
        Set
            If (Me._idDocumento <> value) Then
                Me.ReportPropertyChanging("idDocumento")
                Me._idDocumento = StructuralObject.SetValidValue(value, "idDocumento")
                Me.ReportPropertyChanged("idDocumento")
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for idRamo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idRamo() As Integer
        Get
            Return Me._idRamo
        End Get
        Set
            ' A non-key, non-nullable column with no equality guard. The ramos reference through
            ' documentosasolicitar_ramos is kept separately and is not set from this value.
            Me.ReportPropertyChanging("idRamo")
            Me._idRamo = StructuralObject.SetValidValue(value, "idRamo")
            Me.ReportPropertyChanged("idRamo")
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for idTipo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTipo() As Integer
        Get
            Return Me._idTipo
        End Get
        Set
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for Observaciones in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), _
     DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for SolicitarAAgente in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SolicitarAAgente() As Boolean
        Get
            Return Me._SolicitarAAgente
        End Get
        Set
            Me.ReportPropertyChanging("SolicitarAAgente")
            ' SetValidValue returns the Boolean unchanged. Because the column is
            ' IsNullable:=false, False is a stored value and never means a missing one.
            Me._SolicitarAAgente = StructuralObject.SetValidValue(value, "SolicitarAAgente")
            Me.ReportPropertyChanged("SolicitarAAgente")
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for EnviarEmailASeltefen in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property EnviarEmailASeltefen() As Boolean
        Get
            Return Me._EnviarEmailASeltefen
        End Get
        Set
            Me.ReportPropertyChanging("EnviarEmailASeltefen")
            Me._EnviarEmailASeltefen = StructuralObject.SetValidValue(value, "EnviarEmailASeltefen")
            Me.ReportPropertyChanged("EnviarEmailASeltefen")
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for Obligatorio in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Obligatorio() As Boolean
        Get
            Return Me._Obligatorio
        End Get
        Set
            Me.ReportPropertyChanging("Obligatorio")
            Me._Obligatorio = StructuralObject.SetValidValue(value, "Obligatorio")
            Me.ReportPropertyChanged("Obligatorio")
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for ramos in the schema.
    '''</summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentosasolicitar_ramos", "ramos")>  _
    Public Property ramos() As ramos
        Get
            ' Returns the Value of the documentosasolicitar_ramos reference. It is Nothing when
            ' the ramos row is neither loaded nor attached, and it is not derived from idRamo.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ramos)("gestionseltefenModel.documentosasolicitar_ramos", "ramos").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ramos)("gestionseltefenModel.documentosasolicitar_ramos", "ramos").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ramosReference() As EntityReference(Of ramos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ramos)("gestionseltefenModel.documentosasolicitar_ramos", "ramos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                ' Nothing is ignored, so a deserialized object with no reference member keeps the
                ' reference its own manager already holds.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ramos)("gestionseltefenModel.documentosasolicitar_ramos", "ramos", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for enumeraciones in the schema.
    '''</summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentosasolicitar_tipo", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            ' Follows documentosasolicitar_tipo, an association distinct from the
            ' direcciones_tipos that the address class uses, although both point to enumeraciones.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.documentosasolicitar_tipo", "enumeraciones").Value
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.documentosasolicitar_tipo", "enumeraciones").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.documentosasolicitar_tipo", "enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.documentosasolicitar_tipo", "enumeraciones", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for documentospolizassg in the schema.
    '''</summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizas_documentosasolicitar", "documentospolizassg")>  _
    Public Property documentospolizassg() As EntityCollection(Of documentospolizassg)
        Get
            ' Lists the documentospolizassg related through
            ' documentospolizas_documentosasolicitar. It holds only loaded or attached rows, and
            ' assigning Nothing to it is ignored.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of documentospolizassg)("gestionseltefenModel.documentospolizas_documentosasolicitar", "documentospolizassg")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of documentospolizassg)("gestionseltefenModel.documentospolizas_documentosasolicitar", "documentospolizassg", value)
            End If
        End Set
    End Property
    
End Class
