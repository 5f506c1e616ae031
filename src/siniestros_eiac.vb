' Maps one row of the siniestros_eiac table in gestionseltefenModel to an Entity Framework
' EntityObject. Its columns are change-tracked scalar properties, and its foreign-key links are
' navigation properties resolved through the RelationshipManager. Every scalar setter passes the
' value through StructuralObject.SetValidValue between ReportPropertyChanging and
' ReportPropertyChanged, so the object context sees each edit. Two local enums turn the stored
' integers PosicionSiniestro and SituacionSeltefen into readable text. Two shared helpers
' translate ProcesosEIAC_V6 values into the numbers that this entity or the enumeraciones list
' store, and Createsiniestros_eiac fills every column that may not be null.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports ProcesosEIAC_V6

''' <summary>
''' These attributes tie the class to the entity type siniestros_eiac in the gestionseltefenModel
''' conceptual model, so both names must match the model exactly for EF to map it. DataContract with
''' IsReference:=True makes DataContractSerializer write each object once and refer back to it, so
''' the graph from this entity to its child collections and back can be serialized without looping.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="siniestros_eiac")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Public Class siniestros_eiac
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>
    ''' Create a new siniestros_eiac object.
    ''' </summary>
    ''' <param name="idSiniestroEIAC">Initial value of the idSiniestroEIAC property.</param>
    ''' <param name="numeroPoliza">Initial value of the NumeroPoliza property.</param>
    ''' <param name="idSiniestroEntidad">Initial value of the idSiniestroEntidad property.</param>
    ''' <param name="fechaDeclaracion">Initial value of the FechaDeclaracion property.</param>
    ''' <param name="fechaOcurrencia">Initial value of the FechaOcurrencia property.</param>
    ''' <param name="posicionSiniestro">Initial value of the PosicionSiniestro property.</param>
    ''' <param name="descripcionSiniestro">Initial value of the DescripcionSiniestro property.</param>
    ''' <param name="tipologiaSiniestro">Initial value of the TipologiaSiniestro property.</param>
    ''' <param name="idCompania">Initial value of the idCompania property.</param>
    Public Shared Function Createsiniestros_eiac(idSiniestroEIAC As Int32, numeroPoliza As String, idSiniestroEntidad As String, fechaDeclaracion As Date, fechaOcurrencia As Date, posicionSiniestro As Int32, descripcionSiniestro As String, tipologiaSiniestro As Int32, idCompania As Int32) As siniestros_eiac
        ' The entity is built through the property setters rather than the fields, so each value
        ' is checked by SetValidValue. Passing Nothing for numeroPoliza, idSiniestroEntidad or
        ' descripcionSiniestro raises a ConstraintException here, before the object is returned.
        ' Nullable columns such as idSiniestro, idPoliza or the two amounts are left as Nothing.
        Dim siniestros_eiac As New siniestros_eiac()
        ' The key setter skips equal values, so an idSiniestroEIAC of 0 on a new object leaves the
        ' field at its default and raises no change events.
        siniestros_eiac.idSiniestroEIAC = idSiniestroEIAC
        siniestros_eiac.NumeroPoliza = numeroPoliza
        siniestros_eiac.idSiniestroEntidad = idSiniestroEntidad
        siniestros_eiac.FechaDeclaracion = fechaDeclaracion
        siniestros_eiac.FechaOcurrencia = fechaOcurrencia
        siniestros_eiac.PosicionSiniestro = posicionSiniestro
        siniestros_eiac.DescripcionSiniestro = descripcionSiniestro
        siniestros_eiac.TipologiaSiniestro = tipologiaSiniestro
        siniestros_eiac.idCompania = idCompania
        Return siniestros_eiac
    End Function

#End Region
#Region "Primitive Properties"

    ''' <summary>
    ''' EntityKeyProperty:=True marks this as the single column EF uses to build the EntityKey that
    ''' identifies the row in the context.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
            <DataMemberAttribute()> _
    Public Property idSiniestroEIAC() As Int32
        Get
            Return _idSiniestroEIAC
        End Get
        Set(value As Int32)
            ' This key setter is the only one that compares before reporting. Assigning the value
            ' it already holds raises neither ReportPropertyChanging nor ReportPropertyChanged, so
            ' rewriting an unchanged key is not treated as an edit. The other setters report on
            ' every assignment, even of an equal value.
            If _idSiniestroEIAC <> value Then
                ' Changing is reported before the field is written and Changed after it. The
                ' context is told the property is about to change while the old value is still in
                ' place, then told that the new value is stored.
                ReportPropertyChanging("idSiniestroEIAC")
                ' For an Int32, SetValidValue returns the value as given. The call keeps the same
                ' shape as the nullable and string columns.
                _idSiniestroEIAC = StructuralObject.SetValidValue(value, "idSiniestroEIAC")
                ReportPropertyChanged("idSiniestroEIAC")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The backing field starts at 0, the Int32 default, until the factory or a setter assigns a
    ''' key.
    ''' </summary>
    Private _idSiniestroEIAC As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
            <DataMemberAttribute()> _
    Public Property idSiniestro() As Nullable(Of Int32)
        Get
            Return _idSiniestro
        End Get
        Set(value As Nullable(Of Int32))
            ' Nothing is a valid value for this Nullable(Of Int32) column, matching
            ' IsNullable:=True, so the property can be cleared as well as set.
            ReportPropertyChanging("idSiniestro")
            _idSiniestro = StructuralObject.SetValidValue(value, "idSiniestro")
            ReportPropertyChanged("idSiniestro")
        End Set
    End Property
    Private _idSiniestro As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
            <DataMemberAttribute()> _
    Public Property idPoliza() As Nullable(Of Int32)
        Get
            Return _idPoliza
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idPoliza")
            _idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
            ReportPropertyChanged("idPoliza")
        End Set
    End Property
    Private _idPoliza As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
            <DataMemberAttribute()> _
    Public Property NumeroPoliza() As String
        Get
            Return _NumeroPoliza
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroPoliza")
            ' The False argument marks the column as non-nullable. SetValidValue throws
            ' ConstraintException when value is Nothing, and because the throw comes before the
            ' assignment, the field keeps its previous value. ReportPropertyChanging has already
            ' run at that point.
            _NumeroPoliza = StructuralObject.SetValidValue(value, False, "NumeroPoliza")
            ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property
    Private _NumeroPoliza As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
            <DataMemberAttribute()> _
    Public Property NumeroSuplemento() As String
        Get
            Return _NumeroSuplemento
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroSuplemento")
            ' Passing True lets Nothing through, matching IsNullable:=True on the attribute, so
            ' this string may be cleared to Nothing.
            _NumeroSuplemento = StructuralObject.SetValidValue(value, True, "NumeroSuplemento")
            ReportPropertyChanged("NumeroSuplemento")
        End Set
    End Property
    Private _NumeroSuplemento As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
            <DataMemberAttribute()> _
    Public Property idFicheroCompania() As Nullable(Of Int32)
        Get
            Return _idFicheroCompania
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idFicheroCompania")
            ' The column is nullable. The same association is also reachable as an object through
            ' the ficheroscompanias navigation property further down.
            _idFicheroCompania = StructuralObject.SetValidValue(value, "idFicheroCompania")
            ReportPropertyChanged("idFicheroCompania")
        End Set
    End Property
    Private _idFicheroCompania As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
            <DataMemberAttribute()> _
    Public Property idSiniestroEntidad() As String
        Get
            Return _idSiniestroEntidad
        End Get
        Set(value As String)
            ReportPropertyChanging("idSiniestroEntidad")
            ' Like NumeroPoliza, this string column is non-nullable: Nothing raises
            ' ConstraintException and leaves the old value in place.
            _idSiniestroEntidad = StructuralObject.SetValidValue(value, False, "idSiniestroEntidad")
            ReportPropertyChanged("idSiniestroEntidad")
        End Set
    End Property
    Private _idSiniestroEntidad As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
            <DataMemberAttribute()> _
    Public Property FechaDeclaracion() As Date
        Get
            Return _FechaDeclaracion
        End Get
        Set(value As Date)
            ReportPropertyChanging("FechaDeclaracion")
            ' Date is a value type and can never be Nothing, so an unassigned FechaDeclaracion
            ' stays at the Date default. SetValidValue does not reject that default.
            _FechaDeclaracion = StructuralObject.SetValidValue(value, "FechaDeclaracion")
            ReportPropertyChanged("FechaDeclaracion")
        End Set
    End Property
    Private _FechaDeclaracion As Date

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
            <DataMemberAttribute()> _
    Public Property FechaOcurrencia() As Date
        Get
            Return _FechaOcurrencia
        End Get
        Set(value As Date)
            ReportPropertyChanging("FechaOcurrencia")
            ' This column follows the same rule as FechaDeclaracion: it is required in the model
            ' but cannot hold Nothing.
            _FechaOcurrencia = StructuralObject.SetValidValue(value, "FechaOcurrencia")
            ReportPropertyChanged("FechaOcurrencia")
        End Set
    End Property
    Private _FechaOcurrencia As Date

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
            <DataMemberAttribute()> _
    Public Property PosicionSiniestro() As Int32
        Get
            Return _PosicionSiniestro
        End Get
        Set(value As Int32)
            ReportPropertyChanging("PosicionSiniestro")
            ' Stores the integer that DescripcionPosicionSiniestro reads as
            ' ClavesPosicionSiniestroEnum and that ObtienePosicionSiniestroV6 produces. Any Int32
            ' is accepted here, including numbers with no enum member.
            _PosicionSiniestro = StructuralObject.SetValidValue(value, "PosicionSiniestro")
            ReportPropertyChanged("PosicionSiniestro")
        End Set
    End Property
    Private _PosicionSiniestro As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
            <DataMemberAttribute()> _
    Public Property DescripcionSiniestro() As String
        Get
            Return _DescripcionSiniestro
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionSiniestro")
            ' The description is non-nullable in the same way as NumeroPoliza: Nothing raises
            ' ConstraintException.
            _DescripcionSiniestro = StructuralObject.SetValidValue(value, False, "DescripcionSiniestro")
            ReportPropertyChanged("DescripcionSiniestro")
        End Set
    End Property
    Private _DescripcionSiniestro As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
            <DataMemberAttribute()> _
    Public Property TipologiaSiniestro() As Int32
        Get
            Return _TipologiaSiniestro
        End Get
        Set(value As Int32)
            ReportPropertyChanging("TipologiaSiniestro")
            _TipologiaSiniestro = StructuralObject.SetValidValue(value, "TipologiaSiniestro")
            ReportPropertyChanged("TipologiaSiniestro")
        End Set
    End Property
    Private _TipologiaSiniestro As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
            <DataMemberAttribute()> _
    Public Property ImporteIndemnizacion() As Nullable(Of Double)
        Get
            Return _ImporteIndemnizacion
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ImporteIndemnizacion")
            ' Nothing is stored as given and stays distinct from 0. Callers reading the amount
            ' must check HasValue before using Value.
            _ImporteIndemnizacion = StructuralObject.SetValidValue(value, "ImporteIndemnizacion")
            ReportPropertyChanged("ImporteIndemnizacion")
        End Set
    End Property
    Private _ImporteIndemnizacion As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
            <DataMemberAttribute()> _
    Public Property ImporteReserva() As Nullable(Of Double)
        Get
            Return _ImporteReserva
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ImporteReserva")
            _ImporteReserva = StructuralObject.SetValidValue(value, "ImporteReserva")
            ReportPropertyChanged("ImporteReserva")
        End Set
    End Property
    Private _ImporteReserva As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
            <DataMemberAttribute()> _
    Public Property idLugarSiniestro() As Nullable(Of Int32)
        Get
            Return _idLugarSiniestro
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idLugarSiniestro")
            ' This nullable column is set independently of the direcciones navigation property,
            ' which reads its row through the RelationshipManager.
            _idLugarSiniestro = StructuralObject.SetValidValue(value, "idLugarSiniestro")
            ReportPropertyChanged("idLugarSiniestro")
        End Set
    End Property
    Private _idLugarSiniestro As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
            <DataMemberAttribute()> _
    Public Property idCompania() As Int32
        Get
            Return _idCompania
        End Get
        Set(value As Int32)
            ReportPropertyChanging("idCompania")
            ' The column is non-nullable, so the factory requires an idCompania. The companias
            ' navigation property is resolved separately through the RelationshipManager.
            _idCompania = StructuralObject.SetValidValue(value, "idCompania")
            ReportPropertyChanged("idCompania")
        End Set
    End Property
    Private _idCompania As Int32

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
            <DataMemberAttribute()> _
    Public Property SituacionSeltefen() As Nullable(Of Int32)
        Get
            Return _SituacionSeltefen
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("SituacionSeltefen")
            ' This holds a SituacionSeltefenENUM number. FechaSituacion and idUsuarioSituacion are
            ' set through their own properties and are not kept in step with this value here.
            _SituacionSeltefen = StructuralObject.SetValidValue(value, "SituacionSeltefen")
            ReportPropertyChanged("SituacionSeltefen")
        End Set
    End Property
    ''' <summary>
    ''' The raw number is kept here, and DescripcionSituacionSeltefen casts it to
    ''' SituacionSeltefenENUM only when read.
    ''' </summary>
    Private _SituacionSeltefen As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
            <DataMemberAttribute()> _
    Public Property FechaSituacion() As Nullable(Of Date)
        Get
            Return _FechaSituacion
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaSituacion")
            ' This column accepts Nothing. Like every scalar setter here, it raises both change
            ' notifications even when the value is unchanged.
            _FechaSituacion = StructuralObject.SetValidValue(value, "FechaSituacion")
            ReportPropertyChanged("FechaSituacion")
        End Set
    End Property
    Private _FechaSituacion As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
            <DataMemberAttribute()> _
    Public Property idUsuarioSituacion() As Nullable(Of Int32)
        Get
            Return _idUsuarioSituacion
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idUsuarioSituacion")
            _idUsuarioSituacion = StructuralObject.SetValidValue(value, "idUsuarioSituacion")
            ReportPropertyChanged("idUsuarioSituacion")
        End Set
    End Property
    Private _idUsuarioSituacion As Nullable(Of Int32)

#End Region
#Region "Navigation Properties"

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the XML and SOAP serializers from walking into related rows.
    ''' DataMember still lets DataContractSerializer include them, and IsReference on the class
    ''' keeps the resulting cycles finite.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
            <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "FK_accionessiniestroseiac_siniestroseiac", "accionessiniestros_eiac")> _
    Public Property accionessiniestros_eiac() As EntityCollection(Of accionessiniestros_eiac)
        Get
            ' The first string is the namespace-qualified association name and the second is the
            ' role of the target end. Both must match the model exactly as written or the
            ' RelationshipManager throws at runtime. The getter returns the live EntityCollection,
            ' so adding to or removing from it changes which rows are linked to this entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of accionessiniestros_eiac)("gestionseltefenModel.FK_accionessiniestroseiac_siniestroseiac", "accionessiniestros_eiac")
        End Get
        Set(value As EntityCollection(Of accionessiniestros_eiac))
            ' Assigning Nothing is ignored rather than clearing the collection. A non-Nothing
            ' collection is attached through InitializeRelatedCollection, the path EF uses to
            ' restore a related collection, for example when a serialized graph is read back.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of accionessiniestros_eiac)("gestionseltefenModel.FK_accionessiniestroseiac_siniestroseiac", "accionessiniestros_eiac", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
            <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_actualizacionessiniestroseiac_siniestroseiac", "actualizacionessiniestros_eiac")> _
    Public Property actualizacionessiniestros_eiac() As EntityCollection(Of actualizacionessiniestros_eiac)
        Get
            ' This collection follows the same pattern as accionessiniestros_eiac, with its own
            ' association name, which must change together in the getter and the setter.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of actualizacionessiniestros_eiac)("gestionseltefenModel.fk_actualizacionessiniestroseiac_siniestroseiac", "actualizacionessiniestros_eiac")
        End Get
        Set(value As EntityCollection(Of actualizacionessiniestros_eiac))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of actualizacionessiniestros_eiac)("gestionseltefenModel.fk_actualizacionessiniestroseiac_siniestroseiac", "actualizacionessiniestros_eiac", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
            <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_siniestoreseiac_companias", "companias")> _
    Public Property companias() As companias
        Get
            ' Reads the single related companias through its EntityReference. Value is Nothing
            ' when no related row is loaded or attached, so callers may need
            ' companiasReference.Load first.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.fk_siniestoreseiac_companias", "companias").Value
        End Get
        Set(value As companias)
            ' Unlike the Reference setter, this setter has no Nothing check. Assigning Nothing
            ' sets Value to Nothing and removes the link to the company.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.fk_siniestoreseiac_companias", "companias").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides the reference object from designers and property grids. It is the
    ''' handle for Load, IsLoaded and EntityKey on the same association that companias reads
    ''' through.
    ''' </summary>
    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property companiasReference() As EntityReference(Of companias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.fk_siniestoreseiac_companias", "companias")
        End Get
        Set(value As EntityReference(Of companias))
            ' The guard matches the collection setters: Nothing is ignored, and a non-Nothing
            ' reference is attached with InitializeRelatedReference.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of companias)("gestionseltefenModel.fk_siniestoreseiac_companias", "companias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
            <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_siniestroseac_direcciones", "direcciones")> _
    Public Property direcciones() As direcciones
        Get
            ' This reference follows the same pattern as companias, through the association
            ' fk_siniestroseac_direcciones spelled as it stands. Value is Nothing until a
            ' direcciones row is loaded or attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of direcciones)("gestionseltefenModel.fk_siniestroseac_direcciones", "direcciones").Value
        End Get
        Set(value As direcciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of direcciones)("gestionseltefenModel.fk_siniestroseac_direcciones", "direcciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property direccionesReference() As EntityReference(Of direcciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of direcciones)("gestionseltefenModel.fk_siniestroseac_direcciones", "direcciones")
        End Get
        Set(value As EntityReference(Of direcciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of direcciones)("gestionseltefenModel.fk_siniestroseac_direcciones", "direcciones", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
            <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_estadossiniestroseiac_siniestroseiac", "estadossiniestros_eiac")> _
    Public Property estadossiniestros_eiac() As EntityCollection(Of estadossiniestros_eiac)
        Get
            ' The getter returns the live collection of estadossiniestros_eiac rows for this
            ' entity, with the same string-matching rule as the other associations.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of estadossiniestros_eiac)("gestionseltefenModel.fk_estadossiniestroseiac_siniestroseiac", "estadossiniestros_eiac")
        End Get
        Set(value As EntityCollection(Of estadossiniestros_eiac))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of estadossiniestros_eiac)("gestionseltefenModel.fk_estadossiniestroseiac_siniestroseiac", "estadossiniestros_eiac", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
            <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_expedientessiniestroseiac_siniestroseiac", "expedientessiniestros_eiac")> _
    Public Property expedientessiniestros_eiac() As EntityCollection(Of expedientessiniestros_eiac)
        Get
            ' The related expedientessiniestros_eiac rows come back as a live EntityCollection,
            ' and changes to it alter the links saved with the context.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of expedientessiniestros_eiac)("gestionseltefenModel.fk_expedientessiniestroseiac_siniestroseiac", "expedientessiniestros_eiac")
        End Get
        Set(value As EntityCollection(Of expedientessiniestros_eiac))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of expedientessiniestros_eiac)("gestionseltefenModel.fk_expedientessiniestroseiac_siniestroseiac", "expedientessiniestros_eiac", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
            <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_siniestroseiac_ficheroscompania", "ficheroscompanias")> _
    Public Property ficheroscompanias() As ficheroscompanias
        Get
            ' Here the association name (fk_siniestroseiac_ficheroscompania) and the role name
            ' (ficheroscompanias) differ. The getter, this setter and ficheroscompaniasReference
            ' all use the same pair and must change together.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheroscompanias)("gestionseltefenModel.fk_siniestroseiac_ficheroscompania", "ficheroscompanias").Value
        End Get
        Set(value As ficheroscompanias)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheroscompanias)("gestionseltefenModel.fk_siniestroseiac_ficheroscompania", "ficheroscompanias").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property ficheroscompaniasReference() As EntityReference(Of ficheroscompanias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheroscompanias)("gestionseltefenModel.fk_siniestroseiac_ficheroscompania", "ficheroscompanias")
        End Get
        Set(value As EntityReference(Of ficheroscompanias))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheroscompanias)("gestionseltefenModel.fk_siniestroseiac_ficheroscompania", "ficheroscompanias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
            <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_pagossiniestroseiac_siniestroseiac", "pagossiniestros_eiac")> _
    Public Property pagossiniestros_eiac() As EntityCollection(Of pagossiniestros_eiac)
        Get
            ' This collection follows the same pattern as the other child collections: the getter
            ' returns the live EntityCollection, and the setter only initializes when given a
            ' non-Nothing value.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of pagossiniestros_eiac)("gestionseltefenModel.fk_pagossiniestroseiac_siniestroseiac", "pagossiniestros_eiac")
        End Get
        Set(value As EntityCollection(Of pagossiniestros_eiac))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of pagossiniestros_eiac)("gestionseltefenModel.fk_pagossiniestroseiac_siniestroseiac", "pagossiniestros_eiac", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
            <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_siniestroseiac_polizassg", "polizassg")> _
    Public Property polizassg() As polizassg
        Get
            ' The polizassg row is resolved through its EntityReference. Value is Nothing if
            ' nothing is loaded or attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.fk_siniestroseiac_polizassg", "polizassg").Value
        End Get
        Set(value As polizassg)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.fk_siniestroseiac_polizassg", "polizassg").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property polizassgReference() As EntityReference(Of polizassg)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizassg)("gestionseltefenModel.fk_siniestroseiac_polizassg", "polizassg")
        End Get
        Set(value As EntityReference(Of polizassg))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of polizassg)("gestionseltefenModel.fk_siniestroseiac_polizassg", "polizassg", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
            <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_siniestroseiac_siniestros", "siniestros")> _
    Public Property siniestros() As siniestros
        Get
            ' The related siniestros row is reached through fk_siniestroseiac_siniestros. Setting
            ' it to Nothing through the plain setter clears the link.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros)("gestionseltefenModel.fk_siniestroseiac_siniestros", "siniestros").Value
        End Get
        Set(value As siniestros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros)("gestionseltefenModel.fk_siniestroseiac_siniestros", "siniestros").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property siniestrosReference() As EntityReference(Of siniestros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros)("gestionseltefenModel.fk_siniestroseiac_siniestros", "siniestros")
        End Get
        Set(value As EntityReference(Of siniestros))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of siniestros)("gestionseltefenModel.fk_siniestroseiac_siniestros", "siniestros", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
            <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_siniestroseiac_usuarios", "usuarios")> _
    Public Property usuarios() As usuarios
        Get
            ' The related usuarios row is reached through fk_siniestroseiac_usuarios, following
            ' the same load-before-read rule as the other references.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.fk_siniestroseiac_usuarios", "usuarios").Value
        End Get
        Set(value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.fk_siniestroseiac_usuarios", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)> _
    <DataMemberAttribute()> _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.fk_siniestroseiac_usuarios", "usuarios")
        End Get
        Set(value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.fk_siniestroseiac_usuarios", "usuarios", value)
            End If
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The numbers are what PosicionSiniestro stores, so renumbering a member changes the meaning
    ''' of values already saved. The names are shown through ToString in
    ''' DescripcionPosicionSiniestro, so renaming one changes the displayed text. The value 99 is
    ''' the fallback produced by ObtienePosicionSiniestroV6.
    ''' </summary>
    Public Enum ClavesPosicionSiniestroEnum
        CULPA = 1
        RECLAMACIÓN = 2
        INDETERMINADO = 3
        NO_APLICA = 4
        DESCONOCIDA = 99
    End Enum


    Public ReadOnly Property DescripcionPosicionSiniestro As String
        Get
            ' The integer is cast to the enum, the member name is taken, and underscores become
            ' spaces. PosicionSiniestro = 4 gives NO_APLICA, then "NO APLICA", and 2 gives
            ' "RECLAMACIÓN". The cast does not reject numbers with no member, so 7 comes back as
            ' "7".
            Return CType(Me.PosicionSiniestro, ClavesPosicionSiniestroEnum).ToString.Replace("_", " ")
        End Get
    End Property

    ''' <summary>
    ''' Translates a ProcesosEIAC_V6 claves_posicionsiniestro into the number stored in
    ''' PosicionSiniestro. It returns Integer so the result can be assigned straight to that
    ''' property.
    ''' </summary>
    Public Shared Function ObtienePosicionSiniestroV6(Clave As claves_posicionsiniestro) As Integer
        Try
            Select Case Clave
                Case claves_posicionsiniestro.CULPA
                    Return ClavesPosicionSiniestroEnum.CULPA
                ' The two enums name their members differently, so the cases pair them by meaning:
                ' NO_CULPABLE becomes RECLAMACIÓN (2) and INDETERMINADA becomes INDETERMINADO (3).
                Case claves_posicionsiniestro.NO_CULPABLE
                    Return ClavesPosicionSiniestroEnum.RECLAMACIÓN
                Case claves_posicionsiniestro.INDETERMINADA
                    Return ClavesPosicionSiniestroEnum.INDETERMINADO
                Case claves_posicionsiniestro.NO_APLICA
                    Return ClavesPosicionSiniestroEnum.NO_APLICA
                Case Else
                    ' Any claves_posicionsiniestro value not listed above falls back to
                    ' DESCONOCIDA (99).
                    Return ClavesPosicionSiniestroEnum.DESCONOCIDA
            End Select
        Catch ex As Exception
            ' The catch also returns 99, so the function never lets an exception out and always
            ' returns one of the five ClavesPosicionSiniestroEnum numbers.
            Return ClavesPosicionSiniestroEnum.DESCONOCIDA
        End Try

    End Function

    ''' <summary>
    ''' SituacionSeltefen stores these numbers as review states, and DescripcionSituacionSeltefen
    ''' names them. The gaps between groups (1–2, 10–12, 100, 200) are part of the stored values, so
    ''' members must keep their numbers.
    ''' </summary>
    Public Enum SituacionSeltefenENUM
        NUEVO = 1
        MODIFICADO = 2
        POLIZA_NO_ENCONTRADA = 10
        SINIESTRO_NO_ENCONTRADO = 11
        VARIOS_SINIESTROS_POSIBLES = 12
        VISUALIZADO = 100
        DESCARTADO = 200
    End Enum

    ''' <summary>
    ''' Gives the text form of the review state held in SituacionSeltefen.
    ''' </summary>
    Public ReadOnly Property DescripcionSituacionSeltefen As String
        Get
            ' A null SituacionSeltefen gives an empty string. Otherwise the name is taken with
            ' underscores replaced: 11 becomes "SINIESTRO NO ENCONTRADO" and 100 becomes
            ' "VISUALIZADO". A stored number with no member, such as 3, comes back as "3".
            Return If(SituacionSeltefen.HasValue, CType(SituacionSeltefen.Value, SituacionSeltefenENUM).ToString.Replace("_", " "), "")
        End Get
    End Property

    ''' <summary>
    ''' Chooses a payment-type code from the ProcesosEIAC_V6 payment form, then returns the
    ''' idEnumeracion of the matching enumeraciones entry. The return type is Object, so callers
    ''' receive the id boxed and must convert it.
    ''' </summary>
    Public Shared Function ObtenerTipoPagoV6(formaPago As tipo_formapago, tiposPago As List(Of enumeraciones)) As Object

        ' "TIPP.CO" is the default. It is kept when formaPago is Nothing, when ClaseFormaPago
        ' matches neither listed case, or when reading it throws, because the Catch leaves the
        ' default in place.
        Dim TipoPago As String = "TIPP.CO"

        If formaPago IsNot Nothing Then
            Try
                ' TALON_CIA maps to "TIPP.CIA" and BANCO to "TIPP.BA". Every other class resets
                ' the code to "TIPP.CO".
                Select Case formaPago.ClaseFormaPago
                    Case claves_formapago.TALON_CIA
                        TipoPago = "TIPP.CIA"
                    Case claves_formapago.BANCO
                        TipoPago = "TIPP.BA"
                    Case Else
                        TipoPago = "TIPP.CO"
                End Select
            Catch

            End Try


        End If

        ' tiposPago must not be Nothing and must hold an entry for the chosen code, because First
        ' throws InvalidOperationException when none matches. If several entries share a code, the
        ' earliest in list order wins. For example, a formaPago whose ClaseFormaPago is BANCO
        ' gives "TIPP.BA", and the result is the idEnumeracion of the first entry whose Codigo is
        ' "TIPP.BA".
        Return tiposPago.First(Function(x) x.Codigo = TipoPago).idEnumeracion

    End Function

End Class
