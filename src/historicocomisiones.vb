' Defines an Entity Framework entity for one commission history record that ties a policy to an
' agent and holds nullable commission, incentive, premium, date and settlement columns. Each
' scalar property wraps a private field and brackets every write with ReportPropertyChanging and
' ReportPropertyChanged so the owning context can track it. The agent and policy links go through
' the relationship manager by association name. The read-only helpers build on those links: two
' format text from the related agent or policy, one sums the agent amounts, and one queries the
' context for policies sharing this record's policy number. The shared factory fills only the
' three required integers.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports tsl5.Extensiones

''' <summary>
''' Entity mapped to the historicocomisiones entity type of gestionseltefenModel.
''' IsReference:=True makes DataContract serialization write each object once and refer back to
''' it, so links between records do not repeat them.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="historicocomisiones")>
<DataContractAttribute(IsReference:=True)>
Public Class historicocomisiones
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields for the mapped columns, written only by the property setters below so each
    ''' change is reported to change tracking. The nullable ones start as Nothing, so a new record
    ''' has no amounts, dates or texts until they are assigned.
    ''' </summary>
    Private _idHistoricoComisiones As Integer
    Private _idPolizaAgrario As Integer
    Private _idCodigoAgente As Integer
    Private _incentivoAgente As Nullable(Of Double)
    Private _comisionAgente As Nullable(Of Double)
    Private _comisionSeltefen As Nullable(Of Double)
    Private _incentivoSeltefen As Nullable(Of Double)
    Private _totalComisiones As Nullable(Of Double)
    Private _primaBaseDeCalculo As Nullable(Of Double)
    Private _fechaIncorporacion As Nullable(Of DateTime)
    Private _nombreFichero As String
    Private _fechaLiquidacion As Nullable(Of DateTime)
    Private _numeroLiquidacion As String
    Private _Ano As Nullable(Of Integer)
    Private _Mes As Nullable(Of Integer)
    Private _dia As Nullable(Of Integer)
    Private _Fase As String
    Private _comisionesNIFNuevo As Nullable(Of Double)
    Private _comisionesTomadorPropio As Nullable(Of Double)

    ''' <summary>
    ''' Adds the agent's commission and incentive, treating a missing value as zero: commission
    ''' 150.0 with incentive Nothing gives 150.0, and both Nothing give 0. It is computed on each
    ''' read and carries no Edm or DataMember attribute, so it is neither stored nor serialized.
    ''' </summary>
    Public ReadOnly Property TotalComisionAgente As Double
        Get
            Return If(comisionAgente, 0) + If(incentivoAgente, 0)
        End Get
    End Property

    ''' <summary>
    ''' Joins the related agent's code and name with a hyphen. It reads through the agentes
    ''' navigation property, so the agent must already be loaded or attached; if that reference is
    ''' Nothing the read throws NullReferenceException.
    ''' </summary>
    Public ReadOnly Property CodNomAgente As String
        Get
            Return Me.agentes.Codigo + "-" + Me.agentes.Nombre
        End Get
    End Property

    ''' <summary>
    ''' Follows two links, from this record to its policy and from the policy to its plan line, and
    ''' returns that plan line text; each link in the chain must be loaded, or the read throws
    ''' NullReferenceException.
    ''' </summary>
    Public ReadOnly Property PlanLinea As String
        Get
            Return Me.polizasagrario.planeslineas.planLinea
        End Get
    End Property

    ''' <summary>
    ''' Counts the rows in the context's polizasagrario set whose poliza equals the poliza of this
    ''' record's own policy, so the policy row itself is counted when stored: three stored rows
    ''' sharing that number give 3. The count is run again on every read rather than cached, and the
    ''' related policy must be loaded.
    ''' </summary>
    Public ReadOnly Property NumeroPolizas As Integer
        Get
            ' The object returned by ObtieneContexto must be a gestionseltefenEntities, or
            ' CType throws InvalidCastException.
            Dim lin As gestionseltefenEntities = CType(Me.ObtieneContexto(), gestionseltefenEntities)
            ' The comparison value comes from the loaded policy entity, not from idPolizaAgrario.
            Return lin.polizasagrario.Count(Function(x) x.poliza = Me.polizasagrario.poliza)
        End Get
    End Property

    ''' <summary>
    ''' Builds a detached record with only the three non-nullable integers set, assigned through the
    ''' properties so their setters run; every nullable column and both navigation links stay empty
    ''' until the caller fills them and adds the record to a context.
    ''' </summary>
    Public Shared Function Createhistoricocomisiones(idHistoricoComisiones As Integer, idPolizaAgrario As Integer, idCodigoAgente As Integer) As historicocomisiones
        Dim entidad As historicocomisiones = New historicocomisiones()
        entidad.idHistoricoComisiones = idHistoricoComisiones
        entidad.idPolizaAgrario = idPolizaAgrario
        entidad.idCodigoAgente = idCodigoAgente
        Return entidad
    End Function

    ''' <summary>
    ''' The entity key. Its setter reports a change only when the value differs, so re-assigning the
    ''' current key sends no notification; Entity Framework rejects key changes on an entity it is
    ''' tracking, so a different value belongs only on a record not yet attached.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idHistoricoComisiones() As Integer
        Get
            Return _idHistoricoComisiones
        End Get
        Set(value As Integer)
            If (Not _idHistoricoComisiones = value) Then
                ReportPropertyChanging("idHistoricoComisiones")
                _idHistoricoComisiones = StructuralObject.SetValidValue(value, "idHistoricoComisiones")
                ReportPropertyChanged("idHistoricoComisiones")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the key, this setter and the other scalar setters report a change on every
    ''' assignment, even when the new value equals the old one.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPolizaAgrario() As Integer
        Get
            Return _idPolizaAgrario
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idPolizaAgrario")
            _idPolizaAgrario = StructuralObject.SetValidValue(value, "idPolizaAgrario")
            ReportPropertyChanged("idPolizaAgrario")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCodigoAgente() As Integer
        Get
            Return _idCodigoAgente
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idCodigoAgente")
            _idCodigoAgente = StructuralObject.SetValidValue(value, "idCodigoAgente")
            ReportPropertyChanged("idCodigoAgente")
        End Set
    End Property

    ''' <summary>
    ''' Nullable amount columns; SetValidValue passes a Nullable(Of Double) through as given, so
    ''' Nothing is stored and read back as missing, which TotalComisionAgente treats as zero for
    ''' this and comisionAgente.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property incentivoAgente() As Nullable(Of Double)
        Get
            Return _incentivoAgente
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("incentivoAgente")
            _incentivoAgente = StructuralObject.SetValidValue(value, "incentivoAgente")
            ReportPropertyChanged("incentivoAgente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property comisionAgente() As Nullable(Of Double)
        Get
            Return _comisionAgente
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("comisionAgente")
            _comisionAgente = StructuralObject.SetValidValue(value, "comisionAgente")
            ReportPropertyChanged("comisionAgente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property comisionSeltefen() As Nullable(Of Double)
        Get
            Return _comisionSeltefen
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("comisionSeltefen")
            _comisionSeltefen = StructuralObject.SetValidValue(value, "comisionSeltefen")
            ReportPropertyChanged("comisionSeltefen")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property incentivoSeltefen() As Nullable(Of Double)
        Get
            Return _incentivoSeltefen
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("incentivoSeltefen")
            _incentivoSeltefen = StructuralObject.SetValidValue(value, "incentivoSeltefen")
            ReportPropertyChanged("incentivoSeltefen")
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of the other amount columns; nothing in this class computes it from
    ''' them or keeps it in step with them.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property totalComisiones() As Nullable(Of Double)
        Get
            Return _totalComisiones
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("totalComisiones")
            _totalComisiones = StructuralObject.SetValidValue(value, "totalComisiones")
            ReportPropertyChanged("totalComisiones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property primaBaseDeCalculo() As Nullable(Of Double)
        Get
            Return _primaBaseDeCalculo
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("primaBaseDeCalculo")
            _primaBaseDeCalculo = StructuralObject.SetValidValue(value, "primaBaseDeCalculo")
            ReportPropertyChanged("primaBaseDeCalculo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property fechaIncorporacion() As Nullable(Of DateTime)
        Get
            Return _fechaIncorporacion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("fechaIncorporacion")
            _fechaIncorporacion = StructuralObject.SetValidValue(value, "fechaIncorporacion")
            ReportPropertyChanged("fechaIncorporacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property nombreFichero() As String
        Get
            Return _nombreFichero
        End Get
        Set(value As String)
            ReportPropertyChanging("nombreFichero")
            ' The True argument marks the string as nullable for SetValidValue, so Nothing is
            ' accepted here; the same holds for numeroLiquidacion and Fase.
            _nombreFichero = StructuralObject.SetValidValue(value, True, "nombreFichero")
            ReportPropertyChanged("nombreFichero")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property fechaLiquidacion() As Nullable(Of DateTime)
        Get
            Return _fechaLiquidacion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("fechaLiquidacion")
            _fechaLiquidacion = StructuralObject.SetValidValue(value, "fechaLiquidacion")
            ReportPropertyChanged("fechaLiquidacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property numeroLiquidacion() As String
        Get
            Return _numeroLiquidacion
        End Get
        Set(value As String)
            ReportPropertyChanging("numeroLiquidacion")
            _numeroLiquidacion = StructuralObject.SetValidValue(value, True, "numeroLiquidacion")
            ReportPropertyChanged("numeroLiquidacion")
        End Set
    End Property

    ''' <summary>
    ''' Ano, Mes and dia are separate nullable integers with no range check here, so any integer,
    ''' including one outside calendar limits such as 13, is stored as given, and nothing ties them
    ''' to the two date columns.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Ano() As Nullable(Of Integer)
        Get
            Return _Ano
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("Ano")
            _Ano = StructuralObject.SetValidValue(value, "Ano")
            ReportPropertyChanged("Ano")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Mes() As Nullable(Of Integer)
        Get
            Return _Mes
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("Mes")
            _Mes = StructuralObject.SetValidValue(value, "Mes")
            ReportPropertyChanged("Mes")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property dia() As Nullable(Of Integer)
        Get
            Return _dia
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("dia")
            _dia = StructuralObject.SetValidValue(value, "dia")
            ReportPropertyChanged("dia")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fase() As String
        Get
            Return _Fase
        End Get
        Set(value As String)
            ReportPropertyChanging("Fase")
            _Fase = StructuralObject.SetValidValue(value, True, "Fase")
            ReportPropertyChanged("Fase")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property comisionesNIFNuevo() As Nullable(Of Double)
        Get
            Return _comisionesNIFNuevo
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("comisionesNIFNuevo")
            _comisionesNIFNuevo = StructuralObject.SetValidValue(value, "comisionesNIFNuevo")
            ReportPropertyChanged("comisionesNIFNuevo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property comisionesTomadorPropio() As Nullable(Of Double)
        Get
            Return _comisionesTomadorPropio
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("comisionesTomadorPropio")
            _comisionesTomadorPropio = StructuralObject.SetValidValue(value, "comisionesTomadorPropio")
            ReportPropertyChanged("comisionesTomadorPropio")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep XML and SOAP serializers from writing the related agent, while
    ''' DataMember still includes it in DataContract output, where IsReference lets an agent shared
    ''' by many records be written once.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "historicoComisiones_agente", "agentes")>
    Public Property agentes() As agentes
        Get
            ' Looks the reference up by association name and role, which must match the model text
            ' exactly; Value is Nothing when the agent has not been loaded or attached. Assigning
            ' Value in the setter changes which agent this record is linked to within the context.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.historicoComisiones_agente", "agentes").Value
        End Get
        Set(value As agentes)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.historicoComisiones_agente", "agentes").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the reference object itself, hidden from property grids by Browsable(False), so
    ''' callers can call Load or check IsLoaded before reading agentes.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property agentesReference() As EntityReference(Of agentes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of agentes)("gestionseltefenModel.historicoComisiones_agente", "agentes")
        End Get
        Set(value As EntityReference(Of agentes))
            ' A Nothing value is ignored, so this setter cannot clear the link; a non-null
            ' reference is handed to InitializeRelatedReference, which is how a deserialized
            ' reference is reconnected to this entity.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of agentes)("gestionseltefenModel.historicoComisiones_agente", "agentes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as agentes for the policy link; the association name here is
    ''' historicomisiones_polizasagrario and must match the model exactly as written.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "historicomisiones_polizasagrario", "polizasagrario")>
    Public Property polizasagrario() As polizasagrario
        Get
            ' PlanLinea and NumeroPolizas both read through this Value, so both fail when it is
            ' Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizasagrario)("gestionseltefenModel.historicomisiones_polizasagrario", "polizasagrario").Value
        End Get
        Set(value As polizasagrario)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizasagrario)("gestionseltefenModel.historicomisiones_polizasagrario", "polizasagrario").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property polizasagrarioReference() As EntityReference(Of polizasagrario)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizasagrario)("gestionseltefenModel.historicomisiones_polizasagrario", "polizasagrario")
        End Get
        Set(value As EntityReference(Of polizasagrario))
            ' As with agentesReference, Nothing is ignored rather than clearing the policy link.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of polizasagrario)("gestionseltefenModel.historicomisiones_polizasagrario", "polizasagrario", value)
            End If
        End Set
    End Property

End Class
