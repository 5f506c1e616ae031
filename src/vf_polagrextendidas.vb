' Maps one row of the vf_polagrextendidas type in the gestionseltefenModel conceptual model onto
' an Entity Framework EntityObject, whose scalar properties the ObjectContext change tracker
' watches. Every setter calls ReportPropertyChanging, stores the value through
' StructuralObject.SetValidValue, then calls ReportPropertyChanged. Only the key setter skips
' those calls when the value is unchanged. idPolizaAgrario is the sole entity key and the only
' non-nullable member, and Createvf_polagrextendidas sets just that key. No property reads or
' derives from another, so totals, differences and premiums hold whatever the query or caller
' supplied.
Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' NamespaceName and Name must match the model metadata exactly, because they tell Entity Framework
''' which conceptual type this class materializes. IsReference:=true makes DataContractSerializer
''' write each instance once and refer back to it afterwards, so an object reached twice in a graph
''' is not duplicated.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vf_polagrextendidas")> _
<Serializable()> _
<DataContractAttribute(IsReference:=true)> _
Public Class vf_polagrextendidas
    Inherits EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new vf_polagrextendidas object.
    '''</summary>
    '''<param name="idPolizaAgrario">Initial value of the idPolizaAgrario property.</param>
    Public Shared Function Createvf_polagrextendidas(idPolizaAgrario As Integer) As vf_polagrextendidas
        ' The key is the only argument because it is the only property that cannot be Nothing;
        ' every other backing field keeps its default until assigned. Example:
        ' Createvf_polagrextendidas(17) gives idPolizaAgrario = 17, with referenciaHP Nothing and
        ' hectareas holding no value.
        Dim vf_polagrextendidas As New vf_polagrextendidas()
        ' This assignment goes through the guarded key setter. A key of 0 equals the field's
        ' default, so it raises no notifications, while 17 raises both the changing and the
        ' changed call.
        vf_polagrextendidas.idPolizaAgrario = idPolizaAgrario
        Return vf_polagrextendidas
    End Function
    #End Region
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' EntityKeyProperty:=true makes this the identity the ObjectStateManager uses to tell
    ''' instances apart, so one context cannot track two objects with the same idPolizaAgrario.
    ''' IsNullable:=false matches the plain Integer type, which cannot hold Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),DataMemberAttribute()> _
    Public Property idPolizaAgrario As Integer
        Get
            ' Getters return the backing field directly, with no loading or notification, so
            ' reading a property never changes tracking state.
            Return Me._idPolizaAgrario
        End Get
        Set
            ' Because of this equality guard, assigning the value the object already holds does
            ' nothing. Entity Framework rejects changes to key members of an attached entity, so
            ' reassigning an unchanged key stays harmless. Example: setting 17 on an object that
            ' already holds 17 skips all three calls below.
            If (Me._idPolizaAgrario <> Value) Then
                ' The changing call, the store and the changed call must stay in this order. The
                ' tracker expects a changing notification for a member before the matching changed
                ' notification, so it can capture the old value first.
                Me.ReportPropertyChanging("idPolizaAgrario")
                ' The Integer overload takes no allowNull flag because an Integer can never be
                ' Nothing. The name string must equal the property name exactly, here and in both
                ' Report calls, or tracking refers to the wrong member.
                Me._idPolizaAgrario = StructuralObject.SetValidValue(Value, "idPolizaAgrario")
                Me.ReportPropertyChanged("idPolizaAgrario")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The backing field holds 0 on an instance built with New alone, until the factory or the
    ''' setter assigns a key.
    ''' </summary>
    Private _idPolizaAgrario As Integer
    
    ''' <summary>
    ''' IsNullable:=true, here and on every later property, declares a column that accepts null. It
    ''' matches the String and Nullable types used from here to the end of the class.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property referenciaHP As String
        Get
            ' Before any assignment this returns Nothing, not an empty string, so callers that
            ' concatenate or measure it must handle Nothing.
            Return Me._referenciaHP
        End Get
        Set
            ' This setter has no equality check, unlike the key's. Assigning the same text again
            ' still raises both notifications for referenciaHP.
            Me.ReportPropertyChanging("referenciaHP")
            ' The True argument is allowNull, so Nothing is stored as is; with False,
            ' SetValidValue would throw a ConstraintException on Nothing. No trimming, length or
            ' format check happens here.
            Me._referenciaHP = StructuralObject.SetValidValue(Value, True, "referenciaHP")
            Me.ReportPropertyChanged("referenciaHP")
        End Set
    End Property
    Private _referenciaHP As String
    
    ''' <summary>
    ''' Nullable(Of Date) lets fechaPropuesta be absent. Reading .Value on an empty instance throws
    ''' InvalidOperationException, so callers test HasValue first.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property fechaPropuesta As global.System.Nullable(Of Date)
        Get
            Return Me._fechaPropuesta
        End Get
        Set
            Me.ReportPropertyChanging("fechaPropuesta")
            ' The lowercase value is the same implicit setter parameter as Value elsewhere,
            ' because Visual Basic identifiers are case-insensitive. The Nullable overload passes
            ' an empty Nullable through unchanged.
            Me._fechaPropuesta = StructuralObject.SetValidValue(value, "fechaPropuesta")
            Me.ReportPropertyChanged("fechaPropuesta")
        End Set
    End Property
    Private _fechaPropuesta As global.System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property poliza As String
        Get
            Return Me._poliza
        End Get
        Set
            Me.ReportPropertyChanging("poliza")
            ' poliza is stored as text, so leading zeros and letters survive a round trip. Nothing
            ' here ties it to idPolizaAgrario, which stays the sole key.
            Me._poliza = StructuralObject.SetValidValue(Value, True, "poliza")
            Me.ReportPropertyChanged("poliza")
        End Set
    End Property
    Private _poliza As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property fechaPoliza As global.System.Nullable(Of Date)
        Get
            Return Me._fechaPoliza
        End Get
        Set
            Me.ReportPropertyChanging("fechaPoliza")
            ' fechaPoliza and fechaPropuesta are independent: no order between the two dates is
            ' enforced, and a row may carry either, both or neither.
            Me._fechaPoliza = StructuralObject.SetValidValue(value, "fechaPoliza")
            Me.ReportPropertyChanged("fechaPoliza")
        End Set
    End Property
    Private _fechaPoliza As global.System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property idPlanLinea As global.System.Nullable(Of Integer)
        Get
            Return Me._idPlanLinea
        End Get
        Set
            Me.ReportPropertyChanging("idPlanLinea")
            ' Changing idPlanLinea does not refresh PlanLinea or PlanLineaDescripcion, because
            ' each setter touches only its own field. An object edited in memory can therefore
            ' show text that belongs to a different id.
            Me._idPlanLinea = StructuralObject.SetValidValue(value, "idPlanLinea")
            Me.ReportPropertyChanged("idPlanLinea")
        End Set
    End Property
    Private _idPlanLinea As global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property PlanLineaDescripcion As String
        Get
            Return Me._PlanLineaDescripcion
        End Get
        Set
            Me.ReportPropertyChanging("PlanLineaDescripcion")
            Me._PlanLineaDescripcion = StructuralObject.SetValidValue(Value, True, "PlanLineaDescripcion")
            Me.ReportPropertyChanged("PlanLineaDescripcion")
        End Set
    End Property
    Private _PlanLineaDescripcion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property PlanLinea As String
        Get
            Return Me._PlanLinea
        End Get
        Set
            Me.ReportPropertyChanging("PlanLinea")
            ' PlanLinea and PlanLineaDescripcion are separate nullable strings, so one may be
            ' filled while the other is Nothing.
            Me._PlanLinea = StructuralObject.SetValidValue(Value, True, "PlanLinea")
            Me.ReportPropertyChanged("PlanLinea")
        End Set
    End Property
    Private _PlanLinea As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property idColectivo As global.System.Nullable(Of Integer)
        Get
            Return Me._idColectivo
        End Get
        Set
            Me.ReportPropertyChanging("idColectivo")
            ' idColectivo and Colectivo follow the same pairing as the plan fields. An empty
            ' idColectivo with a non-empty Colectivo is accepted, since each setter checks only
            ' its own value.
            Me._idColectivo = StructuralObject.SetValidValue(value, "idColectivo")
            Me.ReportPropertyChanged("idColectivo")
        End Set
    End Property
    Private _idColectivo As global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property Colectivo As String
        Get
            Return Me._Colectivo
        End Get
        Set
            Me.ReportPropertyChanging("Colectivo")
            Me._Colectivo = StructuralObject.SetValidValue(Value, True, "Colectivo")
            Me.ReportPropertyChanged("Colectivo")
        End Set
    End Property
    Private _Colectivo As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property idAgente As global.System.Nullable(Of Integer)
        Get
            Return Me._idAgente
        End Get
        Set
            Me.ReportPropertyChanging("idAgente")
            ' idAgente, Agente and CodigoAgente are three columns with no cross-check between
            ' them.
            Me._idAgente = StructuralObject.SetValidValue(value, "idAgente")
            Me.ReportPropertyChanged("idAgente")
        End Set
    End Property
    Private _idAgente As global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property Agente As String
        Get
            Return Me._Agente
        End Get
        Set
            Me.ReportPropertyChanging("Agente")
            Me._Agente = StructuralObject.SetValidValue(Value, True, "Agente")
            Me.ReportPropertyChanged("Agente")
        End Set
    End Property
    Private _Agente As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property CodigoAgente As String
        Get
            Return Me._CodigoAgente
        End Get
        Set
            Me.ReportPropertyChanging("CodigoAgente")
            ' CodigoAgente is a String, so a code such as "007" keeps its leading zeros instead of
            ' becoming 7.
            Me._CodigoAgente = StructuralObject.SetValidValue(Value, True, "CodigoAgente")
            Me.ReportPropertyChanged("CodigoAgente")
        End Set
    End Property
    Private _CodigoAgente As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property idCia As global.System.Nullable(Of Integer)
        Get
            Return Me._idCia
        End Get
        Set
            Me.ReportPropertyChanging("idCia")
            ' This class declares no navigation properties, so idCia is only a number here.
            ' Reaching the related record takes a separate query on this value.
            Me._idCia = StructuralObject.SetValidValue(value, "idCia")
            Me.ReportPropertyChanged("idCia")
        End Set
    End Property
    Private _idCia As global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property Compania As String
        Get
            Return Me._Compania
        End Get
        Set
            Me.ReportPropertyChanging("Compania")
            Me._Compania = StructuralObject.SetValidValue(Value, True, "Compania")
            Me.ReportPropertyChanged("Compania")
        End Set
    End Property
    Private _Compania As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property idTomador As global.System.Nullable(Of Integer)
        Get
            Return Me._idTomador
        End Get
        Set
            Me.ReportPropertyChanging("idTomador")
            ' idTomador and idAsegurado are separate nullable ids. Nothing here requires them to
            ' differ or to match.
            Me._idTomador = StructuralObject.SetValidValue(value, "idTomador")
            Me.ReportPropertyChanged("idTomador")
        End Set
    End Property
    Private _idTomador As global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property Tomador As String
        Get
            Return Me._Tomador
        End Get
        Set
            Me.ReportPropertyChanging("Tomador")
            Me._Tomador = StructuralObject.SetValidValue(Value, True, "Tomador")
            Me.ReportPropertyChanged("Tomador")
        End Set
    End Property
    Private _Tomador As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property CIFTomador As String
        Get
            Return Me._CIFTomador
        End Get
        Set
            Me.ReportPropertyChanging("CIFTomador")
            ' CIFTomador is free text: the setter runs no format or check-digit validation on the
            ' identifier.
            Me._CIFTomador = StructuralObject.SetValidValue(Value, True, "CIFTomador")
            Me.ReportPropertyChanged("CIFTomador")
        End Set
    End Property
    Private _CIFTomador As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property idAsegurado As global.System.Nullable(Of Integer)
        Get
            Return Me._idAsegurado
        End Get
        Set
            Me.ReportPropertyChanging("idAsegurado")
            ' Setting idAsegurado leaves Asegurado, CIFAsegurado and the address strings below
            ' untouched; each keeps its loaded value until assigned itself.
            Me._idAsegurado = StructuralObject.SetValidValue(value, "idAsegurado")
            Me.ReportPropertyChanged("idAsegurado")
        End Set
    End Property
    Private _idAsegurado As global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property Asegurado As String
        Get
            Return Me._Asegurado
        End Get
        Set
            Me.ReportPropertyChanging("Asegurado")
            Me._Asegurado = StructuralObject.SetValidValue(Value, True, "Asegurado")
            Me.ReportPropertyChanged("Asegurado")
        End Set
    End Property
    Private _Asegurado As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property CIFAsegurado As String
        Get
            Return Me._CIFAsegurado
        End Get
        Set
            Me.ReportPropertyChanging("CIFAsegurado")
            Me._CIFAsegurado = StructuralObject.SetValidValue(Value, True, "CIFAsegurado")
            Me.ReportPropertyChanged("CIFAsegurado")
        End Set
    End Property
    Private _CIFAsegurado As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property idDomicilioAsegurado As global.System.Nullable(Of Integer)
        Get
            Return Me._idDomicilioAsegurado
        End Get
        Set
            Me.ReportPropertyChanging("idDomicilioAsegurado")
            ' idDomicilioAsegurado is stored next to the flattened address strings near the end of
            ' the class, but the setters do not keep them in step.
            Me._idDomicilioAsegurado = StructuralObject.SetValidValue(value, "idDomicilioAsegurado")
            Me.ReportPropertyChanged("idDomicilioAsegurado")
        End Set
    End Property
    Private _idDomicilioAsegurado As global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property hectareas As global.System.Nullable(Of Double)
        Get
            Return Me._hectareas
        End Get
        Set
            Me.ReportPropertyChanging("hectareas")
            ' Double stores binary fractions, so decimal amounts are approximate: 0.1 + 0.2 gives
            ' 0.30000000000000004. Sums built from these Double columns can differ from decimal
            ' arithmetic in the last digits.
            Me._hectareas = StructuralObject.SetValidValue(value, "hectareas")
            Me.ReportPropertyChanged("hectareas")
        End Set
    End Property
    Private _hectareas As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property animales As global.System.Nullable(Of Integer)
        Get
            Return Me._animales
        End Get
        Set
            Me.ReportPropertyChanging("animales")
            ' animales is an Integer, unlike the Double hectareas above, so only whole counts are
            ' stored. Either property may be filled or empty without affecting the other.
            Me._animales = StructuralObject.SetValidValue(value, "animales")
            Me.ReportPropertyChanged("animales")
        End Set
    End Property
    Private _animales As global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property descuentoBonificacion As global.System.Nullable(Of Double)
        Get
            Return Me._descuentoBonificacion
        End Get
        Set
            Me.ReportPropertyChanging("descuentoBonificacion")
            ' descuentoBonificacion and bonificacionRecargo are separate columns; nothing in this
            ' class derives one from the other.
            Me._descuentoBonificacion = StructuralObject.SetValidValue(value, "descuentoBonificacion")
            Me.ReportPropertyChanged("descuentoBonificacion")
        End Set
    End Property
    Private _descuentoBonificacion As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property directorio As String
        Get
            Return Me._directorio
        End Get
        Set
            Me.ReportPropertyChanging("directorio")
            Me._directorio = StructuralObject.SetValidValue(Value, True, "directorio")
            Me.ReportPropertyChanged("directorio")
        End Set
    End Property
    Private _directorio As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property fraccionada As global.System.Nullable(Of Boolean)
        Get
            Return Me._fraccionada
        End Get
        Set
            Me.ReportPropertyChanging("fraccionada")
            ' Nullable(Of Boolean) has three states: True, False and no value. In Visual Basic, If
            ' fraccionada Then takes the False branch for no value, so telling False apart from
            ' missing needs HasValue.
            Me._fraccionada = StructuralObject.SetValidValue(value, "fraccionada")
            Me.ReportPropertyChanged("fraccionada")
        End Set
    End Property
    Private _fraccionada As global.System.Nullable(Of Boolean)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property porcentajeAplicado As global.System.Nullable(Of Single)
        Get
            Return Me._porcentajeAplicado
        End Get
        Set
            Me.ReportPropertyChanging("porcentajeAplicado")
            ' porcentajeAplicado is a Single, unlike the Double amounts around it, so a Double
            ' assigned to it loses precision: 0.1 becomes about 0.100000001 as a Single.
            Me._porcentajeAplicado = StructuralObject.SetValidValue(value, "porcentajeAplicado")
            Me.ReportPropertyChanged("porcentajeAplicado")
        End Set
    End Property
    Private _porcentajeAplicado As global.System.Nullable(Of Single)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property primaComercial As global.System.Nullable(Of Double)
        Get
            Return Me._primaComercial
        End Get
        Set
            Me.ReportPropertyChanging("primaComercial")
            ' primaComercial and primaComercialNeta are assigned independently. Editing the gross
            ' figure or bonificacionRecargo leaves primaComercialNeta at its previous value.
            Me._primaComercial = StructuralObject.SetValidValue(value, "primaComercial")
            Me.ReportPropertyChanged("primaComercial")
        End Set
    End Property
    Private _primaComercial As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property bonificacionRecargo As global.System.Nullable(Of Double)
        Get
            Return Me._bonificacionRecargo
        End Get
        Set
            Me.ReportPropertyChanging("bonificacionRecargo")
            Me._bonificacionRecargo = StructuralObject.SetValidValue(value, "bonificacionRecargo")
            Me.ReportPropertyChanged("bonificacionRecargo")
        End Set
    End Property
    Private _bonificacionRecargo As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property primaComercialNeta As global.System.Nullable(Of Double)
        Get
            Return Me._primaComercialNeta
        End Get
        Set
            Me.ReportPropertyChanging("primaComercialNeta")
            ' The Nullable overload adds no range rule, so negative premiums and surcharges are
            ' stored as given.
            Me._primaComercialNeta = StructuralObject.SetValidValue(value, "primaComercialNeta")
            Me.ReportPropertyChanged("primaComercialNeta")
        End Set
    End Property
    Private _primaComercialNeta As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property recargoFLCCS As global.System.Nullable(Of Double)
        Get
            Return Me._recargoFLCCS
        End Get
        Set
            Me.ReportPropertyChanging("recargoFLCCS")
            ' recargoFLCCS and recargoPrima are two independent surcharge columns; setting one
            ' does not clear or adjust the other.
            Me._recargoFLCCS = StructuralObject.SetValidValue(value, "recargoFLCCS")
            Me.ReportPropertyChanged("recargoFLCCS")
        End Set
    End Property
    Private _recargoFLCCS As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property recargoPrima As global.System.Nullable(Of Double)
        Get
            Return Me._recargoPrima
        End Get
        Set
            Me.ReportPropertyChanging("recargoPrima")
            Me._recargoPrima = StructuralObject.SetValidValue(value, "recargoPrima")
            Me.ReportPropertyChanged("recargoPrima")
        End Set
    End Property
    Private _recargoPrima As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property subvencionENESA As global.System.Nullable(Of Double)
        Get
            Return Me._subvencionENESA
        End Get
        Set
            Me.ReportPropertyChanging("subvencionENESA")
            ' The two subsidy amounts and aCargoTomador sit side by side with no arithmetic
            ' linking them. Example: setting subvencionCCAA to 50 leaves aCargoTomador unchanged.
            Me._subvencionENESA = StructuralObject.SetValidValue(value, "subvencionENESA")
            Me.ReportPropertyChanged("subvencionENESA")
        End Set
    End Property
    Private _subvencionENESA As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property subvencionCCAA As global.System.Nullable(Of Double)
        Get
            Return Me._subvencionCCAA
        End Get
        Set
            Me.ReportPropertyChanging("subvencionCCAA")
            Me._subvencionCCAA = StructuralObject.SetValidValue(value, "subvencionCCAA")
            Me.ReportPropertyChanged("subvencionCCAA")
        End Set
    End Property
    Private _subvencionCCAA As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property aCargoTomador As global.System.Nullable(Of Double)
        Get
            Return Me._aCargoTomador
        End Get
        Set
            Me.ReportPropertyChanging("aCargoTomador")
            ' aCargoTomador is never recomputed in this class, so it keeps its loaded value after
            ' the amounts above change.
            Me._aCargoTomador = StructuralObject.SetValidValue(value, "aCargoTomador")
            Me.ReportPropertyChanged("aCargoTomador")
        End Set
    End Property
    Private _aCargoTomador As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property segunAgroSeguro As global.System.Nullable(Of Double)
        Get
            Return Me._segunAgroSeguro
        End Get
        Set
            Me.ReportPropertyChanging("segunAgroSeguro")
            Me._segunAgroSeguro = StructuralObject.SetValidValue(value, "segunAgroSeguro")
            Me.ReportPropertyChanged("segunAgroSeguro")
        End Set
    End Property
    Private _segunAgroSeguro As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property diferencia As global.System.Nullable(Of Double)
        Get
            Return Me._diferencia
        End Get
        Set
            Me.ReportPropertyChanging("diferencia")
            ' diferencia is a stored value, not computed from segunAgroSeguro or any other
            ' property. After an in-memory edit of segunAgroSeguro, it still holds the loaded
            ' figure until assigned too.
            Me._diferencia = StructuralObject.SetValidValue(value, "diferencia")
            Me.ReportPropertyChanged("diferencia")
        End Set
    End Property
    Private _diferencia As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property observaciones As String
        Get
            Return Me._observaciones
        End Get
        Set
            Me.ReportPropertyChanging("observaciones")
            ' observaciones accepts any text, including Nothing; the setter applies no length
            ' limit.
            Me._observaciones = StructuralObject.SetValidValue(Value, True, "observaciones")
            Me.ReportPropertyChanged("observaciones")
        End Set
    End Property
    Private _observaciones As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property gastoGestionInterna As global.System.Nullable(Of Double)
        Get
            Return Me._gastoGestionInterna
        End Get
        Set
            Me.ReportPropertyChanging("gastoGestionInterna")
            ' gastoGestionInterna is stored separately from the commission columns below and is
            ' not added into either total.
            Me._gastoGestionInterna = StructuralObject.SetValidValue(value, "gastoGestionInterna")
            Me.ReportPropertyChanged("gastoGestionInterna")
        End Set
    End Property
    Private _gastoGestionInterna As global.System.Nullable(Of Double)
    
    ''' <summary>
    ''' Each commission share is its own column. Agent and Seltefen parts are not kept in proportion
    ''' to each other here.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property comisionesIncentivoAgente As global.System.Nullable(Of Double)
        Get
            Return Me._comisionesIncentivoAgente
        End Get
        Set
            Me.ReportPropertyChanging("comisionesIncentivoAgente")
            Me._comisionesIncentivoAgente = StructuralObject.SetValidValue(value, "comisionesIncentivoAgente")
            Me.ReportPropertyChanged("comisionesIncentivoAgente")
        End Set
    End Property
    ''' <summary>
    ''' Like every backing field, this one starts with no value, so a freshly created object has no
    ''' commission figures at all rather than zeros.
    ''' </summary>
    Private _comisionesIncentivoAgente As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property comisionesComisionAgente As global.System.Nullable(Of Double)
        Get
            Return Me._comisionesComisionAgente
        End Get
        Set
            Me.ReportPropertyChanging("comisionesComisionAgente")
            ' Each comisiones setter raises notifications only for its own member; no other column
            ' is marked changed when one share is edited.
            Me._comisionesComisionAgente = StructuralObject.SetValidValue(value, "comisionesComisionAgente")
            Me.ReportPropertyChanged("comisionesComisionAgente")
        End Set
    End Property
    Private _comisionesComisionAgente As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property comisionesIncentivoSeltefen As global.System.Nullable(Of Double)
        Get
            Return Me._comisionesIncentivoSeltefen
        End Get
        Set
            Me.ReportPropertyChanging("comisionesIncentivoSeltefen")
            Me._comisionesIncentivoSeltefen = StructuralObject.SetValidValue(value, "comisionesIncentivoSeltefen")
            Me.ReportPropertyChanged("comisionesIncentivoSeltefen")
        End Set
    End Property
    Private _comisionesIncentivoSeltefen As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property comisionesComisionSeltefen As global.System.Nullable(Of Double)
        Get
            Return Me._comisionesComisionSeltefen
        End Get
        Set
            Me.ReportPropertyChanging("comisionesComisionSeltefen")
            ' comisionesIncentivoSeltefen and comisionesComisionSeltefen are set independently of
            ' the agent columns above, whatever their values.
            Me._comisionesComisionSeltefen = StructuralObject.SetValidValue(value, "comisionesComisionSeltefen")
            Me.ReportPropertyChanged("comisionesComisionSeltefen")
        End Set
    End Property
    Private _comisionesComisionSeltefen As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property comisionesNIFNuevo As global.System.Nullable(Of Double)
        Get
            Return Me._comisionesNIFNuevo
        End Get
        Set
            Me.ReportPropertyChanging("comisionesNIFNuevo")
            Me._comisionesNIFNuevo = StructuralObject.SetValidValue(value, "comisionesNIFNuevo")
            Me.ReportPropertyChanged("comisionesNIFNuevo")
        End Set
    End Property
    Private _comisionesNIFNuevo As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property comisionesTomadorPropio As global.System.Nullable(Of Double)
        Get
            Return Me._comisionesTomadorPropio
        End Get
        Set
            Me.ReportPropertyChanging("comisionesTomadorPropio")
            ' comisionesTomadorPropio is the last of the six comisiones shares that precede
            ' totalComisiones.
            Me._comisionesTomadorPropio = StructuralObject.SetValidValue(value, "comisionesTomadorPropio")
            Me.ReportPropertyChanged("comisionesTomadorPropio")
        End Set
    End Property
    Private _comisionesTomadorPropio As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property totalComisiones As global.System.Nullable(Of Double)
        Get
            Return Me._totalComisiones
        End Get
        Set
            Me.ReportPropertyChanging("totalComisiones")
            ' totalComisiones is assigned like any other column; nothing in this class adds up the
            ' six comisiones values. Example: raising comisionesNIFNuevo from 10 to 15 leaves
            ' totalComisiones at its previous figure.
            Me._totalComisiones = StructuralObject.SetValidValue(value, "totalComisiones")
            Me.ReportPropertyChanged("totalComisiones")
        End Set
    End Property
    Private _totalComisiones As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property previstasIncentivoAgente As global.System.Nullable(Of Double)
        Get
            Return Me._previstasIncentivoAgente
        End Get
        Set
            Me.ReportPropertyChanging("previstasIncentivoAgente")
            ' The previstas properties mirror the six comisiones properties name for name, plus
            ' totalPrevistas. Writing a comisiones value does not touch its previstas counterpart.
            Me._previstasIncentivoAgente = StructuralObject.SetValidValue(value, "previstasIncentivoAgente")
            Me.ReportPropertyChanged("previstasIncentivoAgente")
        End Set
    End Property
    Private _previstasIncentivoAgente As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property previstasComisionAgente As global.System.Nullable(Of Double)
        Get
            Return Me._previstasComisionAgente
        End Get
        Set
            Me.ReportPropertyChanging("previstasComisionAgente")
            Me._previstasComisionAgente = StructuralObject.SetValidValue(value, "previstasComisionAgente")
            Me.ReportPropertyChanged("previstasComisionAgente")
        End Set
    End Property
    Private _previstasComisionAgente As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property previstasIncentivoSeltefen As global.System.Nullable(Of Double)
        Get
            Return Me._previstasIncentivoSeltefen
        End Get
        Set
            Me.ReportPropertyChanging("previstasIncentivoSeltefen")
            ' previstasIncentivoSeltefen and previstasComisionSeltefen follow the same pattern
            ' with no link to their comisiones twins.
            Me._previstasIncentivoSeltefen = StructuralObject.SetValidValue(value, "previstasIncentivoSeltefen")
            Me.ReportPropertyChanged("previstasIncentivoSeltefen")
        End Set
    End Property
    Private _previstasIncentivoSeltefen As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property previstasComisionSeltefen As global.System.Nullable(Of Double)
        Get
            Return Me._previstasComisionSeltefen
        End Get
        Set
            Me.ReportPropertyChanging("previstasComisionSeltefen")
            Me._previstasComisionSeltefen = StructuralObject.SetValidValue(value, "previstasComisionSeltefen")
            Me.ReportPropertyChanged("previstasComisionSeltefen")
        End Set
    End Property
    Private _previstasComisionSeltefen As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property previstasNIFNuevo As global.System.Nullable(Of Double)
        Get
            Return Me._previstasNIFNuevo
        End Get
        Set
            Me.ReportPropertyChanging("previstasNIFNuevo")
            Me._previstasNIFNuevo = StructuralObject.SetValidValue(value, "previstasNIFNuevo")
            Me.ReportPropertyChanged("previstasNIFNuevo")
        End Set
    End Property
    Private _previstasNIFNuevo As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property previstasTomadorPropio As global.System.Nullable(Of Double)
        Get
            Return Me._previstasTomadorPropio
        End Get
        Set
            Me.ReportPropertyChanging("previstasTomadorPropio")
            Me._previstasTomadorPropio = StructuralObject.SetValidValue(value, "previstasTomadorPropio")
            Me.ReportPropertyChanged("previstasTomadorPropio")
        End Set
    End Property
    Private _previstasTomadorPropio As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property totalPrevistas As global.System.Nullable(Of Double)
        Get
            Return Me._totalPrevistas
        End Get
        Set
            Me.ReportPropertyChanging("totalPrevistas")
            ' Like totalComisiones, totalPrevistas is stored, not summed. It keeps its loaded
            ' value after any previstas share changes.
            Me._totalPrevistas = StructuralObject.SetValidValue(value, "totalPrevistas")
            Me.ReportPropertyChanged("totalPrevistas")
        End Set
    End Property
    Private _totalPrevistas As global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property idSubagente As global.System.Nullable(Of Integer)
        Get
            Return Me._idSubagente
        End Get
        Set
            Me.ReportPropertyChanging("idSubagente")
            ' idSubagente and idAgente are unrelated in code, so a subagent id may be set while
            ' idAgente is empty.
            Me._idSubagente = StructuralObject.SetValidValue(value, "idSubagente")
            Me.ReportPropertyChanged("idSubagente")
        End Set
    End Property
    Private _idSubagente As global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property emailAsegurado As String
        Get
            Return Me._emailAsegurado
        End Get
        Set
            Me.ReportPropertyChanging("emailAsegurado")
            ' emailAsegurado is stored exactly as assigned; any text is accepted, including one
            ' without an @.
            Me._emailAsegurado = StructuralObject.SetValidValue(Value, True, "emailAsegurado")
            Me.ReportPropertyChanged("emailAsegurado")
        End Set
    End Property
    Private _emailAsegurado As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property telefono1Asegurado As String
        Get
            Return Me._telefono1Asegurado
        End Get
        Set
            Me.ReportPropertyChanging("telefono1Asegurado")
            ' Phone numbers are strings, so a leading + or 0 and spaces are kept.
            ' telefono1Asegurado and telefono2Asegurado are independent, and either may be
            ' Nothing.
            Me._telefono1Asegurado = StructuralObject.SetValidValue(Value, True, "telefono1Asegurado")
            Me.ReportPropertyChanged("telefono1Asegurado")
        End Set
    End Property
    Private _telefono1Asegurado As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property telefono2Asegurado As String
        Get
            Return Me._telefono2Asegurado
        End Get
        Set
            Me.ReportPropertyChanging("telefono2Asegurado")
            Me._telefono2Asegurado = StructuralObject.SetValidValue(Value, True, "telefono2Asegurado")
            Me.ReportPropertyChanged("telefono2Asegurado")
        End Set
    End Property
    Private _telefono2Asegurado As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property anoContable As global.System.Nullable(Of Integer)
        Get
            Return Me._anoContable
        End Get
        Set
            Me.ReportPropertyChanging("anoContable")
            ' anoContable accepts any Integer or no value; no year range applies here.
            Me._anoContable = StructuralObject.SetValidValue(value, "anoContable")
            Me.ReportPropertyChanged("anoContable")
        End Set
    End Property
    Private _anoContable As global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property trimestreContable As global.System.Nullable(Of Integer)
        Get
            Return Me._trimestreContable
        End Get
        Set
            Me.ReportPropertyChanging("trimestreContable")
            ' trimestreContable accepts 0, 5 or negative values as readily as 1 to 4, and it can
            ' be empty while anoContable is filled.
            Me._trimestreContable = StructuralObject.SetValidValue(value, "trimestreContable")
            Me.ReportPropertyChanged("trimestreContable")
        End Set
    End Property
    Private _trimestreContable As global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property DireccionAsegurado As String
        Get
            Return Me._DireccionAsegurado
        End Get
        Set
            Me.ReportPropertyChanging("DireccionAsegurado")
            ' DireccionAsegurado is free text, with no link to idDomicilioAsegurado in this class.
            Me._DireccionAsegurado = StructuralObject.SetValidValue(Value, True, "DireccionAsegurado")
            Me.ReportPropertyChanged("DireccionAsegurado")
        End Set
    End Property
    Private _DireccionAsegurado As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property CodigoMunicipioAsegurado As String
        Get
            Return Me._CodigoMunicipioAsegurado
        End Get
        Set
            Me.ReportPropertyChanging("CodigoMunicipioAsegurado")
            Me._CodigoMunicipioAsegurado = StructuralObject.SetValidValue(Value, True, "CodigoMunicipioAsegurado")
            Me.ReportPropertyChanged("CodigoMunicipioAsegurado")
        End Set
    End Property
    Private _CodigoMunicipioAsegurado As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property CodigoPostalAsegurado As String
        Get
            Return Me._CodigoPostalAsegurado
        End Get
        Set
            Me.ReportPropertyChanging("CodigoPostalAsegurado")
            ' The postal code is a String, so "08001" stays "08001", whereas an Integer column
            ' would turn it into 8001.
            Me._CodigoPostalAsegurado = StructuralObject.SetValidValue(Value, True, "CodigoPostalAsegurado")
            Me.ReportPropertyChanged("CodigoPostalAsegurado")
        End Set
    End Property
    Private _CodigoPostalAsegurado As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property NombreMunicipioAsegurado As String
        Get
            Return Me._NombreMunicipioAsegurado
        End Get
        Set
            Me.ReportPropertyChanging("NombreMunicipioAsegurado")
            ' Municipality name and code are separate columns, so editing CodigoMunicipioAsegurado
            ' does not update NombreMunicipioAsegurado.
            Me._NombreMunicipioAsegurado = StructuralObject.SetValidValue(Value, True, "NombreMunicipioAsegurado")
            Me.ReportPropertyChanged("NombreMunicipioAsegurado")
        End Set
    End Property
    Private _NombreMunicipioAsegurado As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property CodigoProvinciaAsegurado As String
        Get
            Return Me._CodigoProvinciaAsegurado
        End Get
        Set
            Me.ReportPropertyChanging("CodigoProvinciaAsegurado")
            ' CodigoProvinciaAsegurado and NombreProvinciaAsegurado are likewise unsynchronized,
            ' and a code may sit with no name, or the reverse.
            Me._CodigoProvinciaAsegurado = StructuralObject.SetValidValue(Value, True, "CodigoProvinciaAsegurado")
            Me.ReportPropertyChanged("CodigoProvinciaAsegurado")
        End Set
    End Property
    Private _CodigoProvinciaAsegurado As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property NombreProvinciaAsegurado As String
        Get
            Return Me._NombreProvinciaAsegurado
        End Get
        Set
            Me.ReportPropertyChanging("NombreProvinciaAsegurado")
            Me._NombreProvinciaAsegurado = StructuralObject.SetValidValue(Value, True, "NombreProvinciaAsegurado")
            Me.ReportPropertyChanged("NombreProvinciaAsegurado")
        End Set
    End Property
    Private _NombreProvinciaAsegurado As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),DataMemberAttribute()> _
    Public Property Grupo As String
        Get
            Return Me._Grupo
        End Get
        Set
            Me.ReportPropertyChanging("Grupo")
            ' Grupo is the last scalar member. A column added to the model needs the same
            ' attribute, backing field and changing, store and changed sequence with a matching
            ' name string, or change tracking will miss it.
            Me._Grupo = StructuralObject.SetValidValue(Value, True, "Grupo")
            Me.ReportPropertyChanged("Grupo")
        End Set
    End Property
    ''' <summary>
    ''' Backing fields carry no DataMember attribute, so DataContractSerializer reads and writes the
    ''' public property rather than _Grupo.
    ''' </summary>
    Private _Grupo As String

    #End Region

End Class
