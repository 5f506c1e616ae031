' Entity Framework entity classes for gestionseltefenModel, each bound to a model type through
' EdmEntityType and to its columns through EdmScalarProperty. Scalar setters report the change as
' starting, pass the value through StructuralObject.SetValidValue, store it in a private field and
' then report it as finished, so the context's change tracker sees each edit. Navigation
' properties keep no fields; they read and write through the RelationshipManager, keyed by
' association and end names that must match the model exactly. The Create factories fill only the
' non-nullable columns. DataContract with IsReference serializes each object once and refers back
' to it on later encounters.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.ComponentModel

''' <summary>
''' The string CodigoComarca is the key. The required CodigoProvincia sits beside the provincias
''' reference, and nothing in this class keeps the two in step.
''' </summary>
<Serializable(), DataContract(IsReference:=True), EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="comarcas")>
Public Class comarcas
    Inherits EntityObject

    ''' <summary>
    ''' Goes through the property setters, so validation applies and Nombre stays Nothing.
    ''' Createcomarcas("01", Nothing) throws a ConstraintException from SetValidValue when
    ''' CodigoProvincia is set.
    ''' </summary>
    Public Shared Function Createcomarcas(ByVal codigoComarca As String, ByVal codigoProvincia As String) As comarcas
        Dim comarcas As New comarcas()
        comarcas.CodigoComarca = codigoComarca
        comarcas.CodigoProvincia = codigoProvincia
        Return comarcas
    End Function

    ''' <summary>
    ''' EntityKeyProperty:=True marks the entity key, and IsNullable:=False matches the False flag
    ''' passed to SetValidValue below.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()>
    Public Property CodigoComarca() As String
        Get
            Return Me._CodigoComarca
        End Get
        Set(ByVal value As String)
            ' VB's = treats Nothing and "" as equal. On a new instance, assigning either of them
            ' leaves the field Nothing and skips both the notifications and the null check.
            ' Assigning the current key again raises no change at all.
            If Not (Me._CodigoComarca = value) Then
                Me.ReportPropertyChanging("CodigoComarca")
                ' The changing notification has already fired when a Nothing value is rejected
                ' here, so the exception leaves the field as it was after the change was
                ' announced.
                Me._CodigoComarca = StructuralObject.SetValidValue(value, False, "CodigoComarca")
                Me.ReportPropertyChanged("CodigoComarca")
            End If
        End Set
    End Property
    Private _CodigoComarca As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property CodigoProvincia() As String
        Get
            Return Me._CodigoProvincia
        End Get
        Set(ByVal value As String)
            ' Non-key setters have no equality guard and notify on every assignment, even of an
            ' equal value, so a no-op set on a tracked entity can still be reported as a change.
            Me.ReportPropertyChanging("CodigoProvincia")
            Me._CodigoProvincia = StructuralObject.SetValidValue(value, False, "CodigoProvincia")
            Me.ReportPropertyChanged("CodigoProvincia")
        End Set
    End Property
    Private _CodigoProvincia As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property Nombre() As String
        Get
            Return Me._Nombre
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Nombre")
            ' The True flag admits Nothing, and an empty string is stored as given.
            Me._Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            Me.ReportPropertyChanged("Nombre")
        End Set
    End Property
    Private _Nombre As String

    ''' <summary>
    ''' The value lives in the RelationshipManager under association comarcas_provincias, end
    ''' provincias. XmlIgnore and SoapIgnore keep it out of XML and SOAP output, while DataMember
    ''' keeps it in data-contract serialization.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("gestionseltefenModel", "comarcas_provincias", "provincias")>
    Public Property provincias() As provincias
        Get
            ' On an entity attached to a context with lazy loading on, as the context constructors
            ' set, reading Value can run a store query. On a detached entity it returns whatever
            ' was assigned, or Nothing.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of provincias)("gestionseltefenModel.comarcas_provincias", "provincias").Value
        End Get
        Set(ByVal value As provincias)
            ' Assigning Nothing removes the relationship, and assigning an entity replaces the
            ' current one.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of provincias)("gestionseltefenModel.comarcas_provincias", "provincias").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Hands out the EntityReference itself, so callers can call Load, check IsLoaded or set an
    ''' EntityKey without materializing the related object. Browsable(False) hides it from
    ''' designers.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property provinciasReference() As EntityReference(Of provincias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of provincias)("gestionseltefenModel.comarcas_provincias", "provincias")
        End Get
        Set(ByVal value As EntityReference(Of provincias))
            ' Nothing is ignored, so an absent serialized member keeps the manager's current
            ' reference. A non-null value is bound to this entity through
            ' InitializeRelatedReference.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of provincias)("gestionseltefenModel.comarcas_provincias", "provincias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection end of municipios_comarcas. The getter returns the live EntityCollection, so Add
    ''' and Remove on it change relationships directly.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("gestionseltefenModel", "municipios_comarcas", "municipios")>
    Public Property municipios() As EntityCollection(Of municipios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of municipios)("gestionseltefenModel.municipios_comarcas", "municipios")
        End Get
        Set(ByVal value As EntityCollection(Of municipios))
            ' Same guard as the reference setter: assigning Nothing leaves the existing collection
            ' in place.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of municipios)("gestionseltefenModel.municipios_comarcas", "municipios", value)
            End If
        End Set
    End Property

End Class

''' <summary>
''' Integer-keyed, with nullable idCompania and idRamo columns beside companias and ramos
''' references. None of these setters copies a value between an id column and its reference.
''' </summary>
<Serializable(), DataContract(IsReference:=True), EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="comisionescompanias")>
Public Class comisionescompanias
    Inherits EntityObject

    ''' <summary>
    ''' Only the key is required. Createcomisionescompanias(0) leaves the field at its default 0
    ''' without any notification, because the guard sees no change.
    ''' </summary>
    Public Shared Function Createcomisionescompanias(ByVal idComisionCompania As Integer) As comisionescompanias
        Dim comisionescompanias As New comisionescompanias()
        comisionescompanias.idComisionCompania = idComisionCompania
        Return comisionescompanias
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()>
    Public Property idComisionCompania() As Integer
        Get
            Return Me._idComisionCompania
        End Get
        Set(ByVal value As Integer)
            ' Same guard as the string key: reassigning the current id reports nothing.
            If Not (Me._idComisionCompania = value) Then
                Me.ReportPropertyChanging("idComisionCompania")
                ' The Integer overload takes no nullability flag, since an Integer cannot be
                ' Nothing.
                Me._idComisionCompania = StructuralObject.SetValidValue(value, "idComisionCompania")
                Me.ReportPropertyChanged("idComisionCompania")
            End If
        End Set
    End Property
    Private _idComisionCompania As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property idCompania() As Nullable(Of Integer)
        Get
            Return Me._idCompania
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idCompania")
            ' The Nullable(Of Integer) overload accepts Nothing, which matches IsNullable:=True in
            ' the attribute.
            Me._idCompania = StructuralObject.SetValidValue(value, "idCompania")
            Me.ReportPropertyChanged("idCompania")
        End Set
    End Property
    Private _idCompania As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property idRamo() As Nullable(Of Integer)
        Get
            Return Me._idRamo
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idRamo")
            Me._idRamo = StructuralObject.SetValidValue(value, "idRamo")
            Me.ReportPropertyChanged("idRamo")
        End Set
    End Property
    Private _idRamo As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property PorcentajeComisionEmision() As Nullable(Of Double)
        Get
            Return Me._PorcentajeComisionEmision
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeComisionEmision")
            ' The four percentage properties apply no range or sign check, so any Double is stored
            ' as given. Nothing stays distinct from 0.
            Me._PorcentajeComisionEmision = StructuralObject.SetValidValue(value, "PorcentajeComisionEmision")
            Me.ReportPropertyChanged("PorcentajeComisionEmision")
        End Set
    End Property
    Private _PorcentajeComisionEmision As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property PorcentajeComisionCartera() As Nullable(Of Double)
        Get
            Return Me._PorcentajeComisionCartera
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeComisionCartera")
            Me._PorcentajeComisionCartera = StructuralObject.SetValidValue(value, "PorcentajeComisionCartera")
            Me.ReportPropertyChanged("PorcentajeComisionCartera")
        End Set
    End Property
    Private _PorcentajeComisionCartera As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property PorcentajeComisionEmisionAgente() As Nullable(Of Double)
        Get
            Return Me._PorcentajeComisionEmisionAgente
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeComisionEmisionAgente")
            Me._PorcentajeComisionEmisionAgente = StructuralObject.SetValidValue(value, "PorcentajeComisionEmisionAgente")
            Me.ReportPropertyChanged("PorcentajeComisionEmisionAgente")
        End Set
    End Property
    Private _PorcentajeComisionEmisionAgente As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property PorcentajeComisionCarteraAgente() As Nullable(Of Double)
        Get
            Return Me._PorcentajeComisionCarteraAgente
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeComisionCarteraAgente")
            Me._PorcentajeComisionCarteraAgente = StructuralObject.SetValidValue(value, "PorcentajeComisionCarteraAgente")
            Me.ReportPropertyChanged("PorcentajeComisionCarteraAgente")
        End Set
    End Property
    Private _PorcentajeComisionCarteraAgente As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property FechaInicioCampana() As Nullable(Of Date)
        Get
            Return Me._FechaInicioCampana
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaInicioCampana")
            ' The campaign start and end are set independently, and nothing here requires the
            ' start to come before the end.
            Me._FechaInicioCampana = StructuralObject.SetValidValue(value, "FechaInicioCampana")
            Me.ReportPropertyChanged("FechaInicioCampana")
        End Set
    End Property
    Private _FechaInicioCampana As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property FechaFinCampana() As Nullable(Of Date)
        Get
            Return Me._FechaFinCampana
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaFinCampana")
            Me._FechaFinCampana = StructuralObject.SetValidValue(value, "FechaFinCampana")
            Me.ReportPropertyChanged("FechaFinCampana")
        End Set
    End Property
    Private _FechaFinCampana As Nullable(Of Date)

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("gestionseltefenModel", "comisionescompanias_companias", "companias")>
    Public Property companias() As companias
        Get
            ' End companias of comisionescompanias_companias. Its getter can lazy-load in the same
            ' way as the other reference getters.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.comisionescompanias_companias", "companias").Value
        End Get
        Set(ByVal value As companias)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.comisionescompanias_companias", "companias").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the raw reference for explicit loading or setting a key, as provinciasReference
    ''' does.
    ''' </summary>
    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property companiasReference() As EntityReference(Of companias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.comisionescompanias_companias", "companias")
        End Get
        Set(ByVal value As EntityReference(Of companias))
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of companias)("gestionseltefenModel.comisionescompanias_companias", "companias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This association name spells compañias with ñ, while the class and the companias association
    ''' do not. The strings must match the model's names character for character, so changing the
    ''' spelling here would break the relationship lookup.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("gestionseltefenModel", "comisionescompañias_ramos", "ramos")>
    Public Property ramos() As ramos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ramos)("gestionseltefenModel.comisionescompañias_ramos", "ramos").Value
        End Get
        Set(ByVal value As ramos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ramos)("gestionseltefenModel.comisionescompañias_ramos", "ramos").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property ramosReference() As EntityReference(Of ramos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ramos)("gestionseltefenModel.comisionescompañias_ramos", "ramos")
        End Get
        Set(ByVal value As EntityReference(Of ramos))
            ' Assigning Nothing is a no-op, so the existing ramos reference survives.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ramos)("gestionseltefenModel.comisionescompañias_ramos", "ramos", value)
            End If
        End Set
    End Property

End Class

''' <summary>
''' Integer-keyed. Its companias property goes through comisionlineacompania_compania, which is a
''' different association from the one comisionescompanias uses, so the two classes' companias links
''' are separate relationships.
''' </summary>
<Serializable(), DataContract(IsReference:=True), EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="comisionlineacompania")>
Public Class comisionlineacompania
    Inherits EntityObject

    ''' <summary>
    ''' Sets only the key, and every other column starts as Nothing.
    ''' </summary>
    Public Shared Function Createcomisionlineacompania(ByVal idComisionLineaCompania As Integer) As comisionlineacompania
        Dim comisionlineacompania As New comisionlineacompania()
        comisionlineacompania.idComisionLineaCompania = idComisionLineaCompania
        Return comisionlineacompania
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()>
    Public Property idComisionLineaCompania() As Integer
        Get
            Return Me._idComisionLineaCompania
        End Get
        Set(ByVal value As Integer)
            ' Key guard: assigning the current id raises no notification.
            If Not (Me._idComisionLineaCompania = value) Then
                Me.ReportPropertyChanging("idComisionLineaCompania")
                Me._idComisionLineaCompania = StructuralObject.SetValidValue(value, "idComisionLineaCompania")
                Me.ReportPropertyChanged("idComisionLineaCompania")
            End If
        End Set
    End Property
    Private _idComisionLineaCompania As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property idCompania() As Nullable(Of Integer)
        Get
            ' Plain nullable id. Setting it does not touch the companias reference below.
            Return Me._idCompania
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idCompania")
            Me._idCompania = StructuralObject.SetValidValue(value, "idCompania")
            Me.ReportPropertyChanged("idCompania")
        End Set
    End Property
    Private _idCompania As Nullable(Of Integer)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property fechaInicio() As Nullable(Of Date)
        Get
            Return Me._fechaInicio
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("fechaInicio")
            ' fechaInicio and fechaFinal are stored independently, with no ordering check between
            ' them.
            Me._fechaInicio = StructuralObject.SetValidValue(value, "fechaInicio")
            Me.ReportPropertyChanged("fechaInicio")
        End Set
    End Property
    Private _fechaInicio As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property fechaFinal() As Nullable(Of Date)
        Get
            Return Me._fechaFinal
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("fechaFinal")
            Me._fechaFinal = StructuralObject.SetValidValue(value, "fechaFinal")
            Me.ReportPropertyChanged("fechaFinal")
        End Set
    End Property
    Private _fechaFinal As Nullable(Of Date)

    ''' <summary>
    ''' Nullability is the only rule applied to codigoSELTEFEN and planLinea here. There is no
    ''' length or format check before the value reaches the store.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property codigoSELTEFEN() As String
        Get
            Return Me._codigoSELTEFEN
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("codigoSELTEFEN")
            Me._codigoSELTEFEN = StructuralObject.SetValidValue(value, True, "codigoSELTEFEN")
            Me.ReportPropertyChanged("codigoSELTEFEN")
        End Set
    End Property
    Private _codigoSELTEFEN As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property planLinea() As String
        Get
            Return Me._planLinea
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("planLinea")
            Me._planLinea = StructuralObject.SetValidValue(value, True, "planLinea")
            Me.ReportPropertyChanged("planLinea")
        End Set
    End Property
    Private _planLinea As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property porcentajeComision() As Nullable(Of Double)
        Get
            Return Me._porcentajeComision
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("porcentajeComision")
            ' porcentajeComision, porcentajeOGAS, porcentajeCGI and incentivos are nullable
            ' Doubles with no range check. A Nothing value is kept apart from 0.
            Me._porcentajeComision = StructuralObject.SetValidValue(value, "porcentajeComision")
            Me.ReportPropertyChanged("porcentajeComision")
        End Set
    End Property
    Private _porcentajeComision As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property porcentajeOGAS() As Nullable(Of Double)
        Get
            Return Me._porcentajeOGAS
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("porcentajeOGAS")
            Me._porcentajeOGAS = StructuralObject.SetValidValue(value, "porcentajeOGAS")
            Me.ReportPropertyChanged("porcentajeOGAS")
        End Set
    End Property
    Private _porcentajeOGAS As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property porcentajeCGI() As Nullable(Of Double)
        Get
            Return Me._porcentajeCGI
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("porcentajeCGI")
            Me._porcentajeCGI = StructuralObject.SetValidValue(value, "porcentajeCGI")
            Me.ReportPropertyChanged("porcentajeCGI")
        End Set
    End Property
    Private _porcentajeCGI As Nullable(Of Double)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property incentivos() As Nullable(Of Double)
        Get
            Return Me._incentivos
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("incentivos")
            Me._incentivos = StructuralObject.SetValidValue(value, "incentivos")
            Me.ReportPropertyChanged("incentivos")
        End Set
    End Property
    Private _incentivos As Nullable(Of Double)

    ''' <summary>
    ''' The association is named comisionlineacompania_compania, singular, while the end and
    ''' property are companias. Both strings must stay exactly as written.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("gestionseltefenModel", "comisionlineacompania_compania", "companias")>
    Public Property companias() As companias
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.comisionlineacompania_compania", "companias").Value
        End Get
        Set(ByVal value As companias)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.comisionlineacompania_compania", "companias").Value = value
        End Set
    End Property

    <BrowsableAttribute(False), DataMemberAttribute()>
    Public Property companiasReference() As EntityReference(Of companias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.comisionlineacompania_compania", "companias")
        End Get
        Set(ByVal value As EntityReference(Of companias))
            ' A null value is ignored, so deserialization that omits the member keeps the current
            ' reference.
            If (Not value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of companias)("gestionseltefenModel.comisionlineacompania_compania", "companias", value)
            End If
        End Set
    End Property

End Class

''' <summary>
''' Integer key plus two required strings. Two separate associations lead to the apuntes and
''' apuntesmodelo collections.
''' </summary>
<Serializable(), DataContract(IsReference:=True), EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="conceptosapuntes")>
Public Class conceptosapuntes
    Inherits EntityObject

    ''' <summary>
    ''' Both strings must be non-null: passing Nothing for concepto or codigo throws from the
    ''' setter. An empty string passes, because only nullity is checked.
    ''' </summary>
    Public Shared Function Createconceptosapuntes(ByVal idConcepto As Integer, ByVal concepto As String, ByVal codigo As String) As conceptosapuntes
        Dim conceptosapuntes As New conceptosapuntes()
        conceptosapuntes.idConcepto = idConcepto
        conceptosapuntes.Concepto = concepto
        conceptosapuntes.Codigo = codigo
        Return conceptosapuntes
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()>
    Public Property idConcepto() As Integer
        Get
            Return Me._idConcepto
        End Get
        Set(ByVal value As Integer)
            ' Reassigning the current idConcepto raises no notification. Any other value notifies
            ' once.
            If Not (Me._idConcepto = value) Then
                Me.ReportPropertyChanging("idConcepto")
                Me._idConcepto = StructuralObject.SetValidValue(value, "idConcepto")
                Me.ReportPropertyChanged("idConcepto")
            End If
        End Set
    End Property
    Private _idConcepto As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property Concepto() As String
        Get
            Return Me._Concepto
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Concepto")
            Me._Concepto = StructuralObject.SetValidValue(value, False, "Concepto")
            Me.ReportPropertyChanged("Concepto")
        End Set
    End Property
    Private _Concepto As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Codigo")
            ' Codigo is checked only for Nothing. Duplicate or empty codes are not rejected here.
            Me._Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String

    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("gestionseltefenModel", "apuntes_conceptosapuntes", "apuntes")>
    Public Property apuntes() As EntityCollection(Of apuntes)
        Get
            ' Read from the RelationshipManager on every call rather than cached. On an attached
            ' entity with lazy loading on, first use can load the collection from the store.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of apuntes)("gestionseltefenModel.apuntes_conceptosapuntes", "apuntes")
        End Get
        Set(ByVal value As EntityCollection(Of apuntes))
            If (Not value Is Nothing) Then
                ' Assigning Nothing keeps the current collection, and a non-null collection is
                ' bound through InitializeRelatedCollection.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of apuntes)("gestionseltefenModel.apuntes_conceptosapuntes", "apuntes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The association name apuntesmodelos_conceptosapuntes is plural, unlike the property and type
    ''' apuntesmodelo. The string must stay as written to resolve.
    ''' </summary>
    <XmlIgnore(), SoapIgnore(), DataMember(), EdmRelationshipNavigationProperty("gestionseltefenModel", "apuntesmodelos_conceptosapuntes", "apuntesmodelo")>
    Public Property apuntesmodelo() As EntityCollection(Of apuntesmodelo)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of apuntesmodelo)("gestionseltefenModel.apuntesmodelos_conceptosapuntes", "apuntesmodelo")
        End Get
        Set(ByVal value As EntityCollection(Of apuntesmodelo))
            If (Not value Is Nothing) Then
                ' Same null guard as the apuntes setter.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of apuntesmodelo)("gestionseltefenModel.apuntesmodelos_conceptosapuntes", "apuntesmodelo", value)
            End If
        End Set
    End Property

End Class

''' <summary>
''' Integer key idConexion, a required idMysql and nullable Usuario, ip and FechaHora. No navigation
''' properties are declared.
''' </summary>
<Serializable(), DataContract(IsReference:=True), EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="conexiones")>
Public Class conexiones
    Inherits EntityObject

    ''' <summary>
    ''' Both integers are required. Because idMysql has no equality guard, Createconexiones(5, 0)
    ''' still raises notifications for idMysql even though 0 is its default.
    ''' </summary>
    Public Shared Function Createconexiones(ByVal idConexion As Integer, ByVal idMysql As Integer) As conexiones
        Dim conexiones As New conexiones()
        conexiones.idConexion = idConexion
        conexiones.idMysql = idMysql
        Return conexiones
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False), DataMember()>
    Public Property idConexion() As Integer
        Get
            Return Me._idConexion
        End Get
        Set(ByVal value As Integer)
            ' Key guard: setting idConexion to its current value reports nothing.
            If Not (Me._idConexion = value) Then
                Me.ReportPropertyChanging("idConexion")
                Me._idConexion = StructuralObject.SetValidValue(value, "idConexion")
                Me.ReportPropertyChanged("idConexion")
            End If
        End Set
    End Property
    Private _idConexion As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property Usuario() As String
        Get
            Return Me._Usuario
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Usuario")
            ' Usuario and ip are only checked for nullability, and any text, including "", is
            ' stored.
            Me._Usuario = StructuralObject.SetValidValue(value, True, "Usuario")
            Me.ReportPropertyChanged("Usuario")
        End Set
    End Property
    Private _Usuario As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property ip() As String
        Get
            Return Me._ip
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ip")
            Me._ip = StructuralObject.SetValidValue(value, True, "ip")
            Me.ReportPropertyChanged("ip")
        End Set
    End Property
    Private _ip As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True), DataMember()>
    Public Property FechaHora() As Nullable(Of Date)
        Get
            Return Me._FechaHora
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaHora")
            ' FechaHora is stored exactly as assigned, and no conversion happens in this setter.
            Me._FechaHora = StructuralObject.SetValidValue(value, "FechaHora")
            Me.ReportPropertyChanged("FechaHora")
        End Set
    End Property
    Private _FechaHora As Nullable(Of Date)

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False), DataMember()>
    Public Property idMysql() As Integer
        Get
            Return Me._idMysql
        End Get
        Set(ByVal value As Integer)
            ' idMysql is not a key, so there is no guard: reassigning the same number still
            ' notifies, and SetValidValue here has no nullability flag.
            Me.ReportPropertyChanging("idMysql")
            Me._idMysql = StructuralObject.SetValidValue(value, "idMysql")
            Me.ReportPropertyChanged("idMysql")
        End Set
    End Property
    Private _idMysql As Integer

End Class
