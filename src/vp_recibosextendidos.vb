' Defines an Entity Framework entity class, derived from EntityObject, for the EDM type
' vp_recibosextendidos in gestionseltefenModel: a wide, flat record of ids, dates, amounts and
' text columns. Each column lives in a private backing field behind a property whose setter calls
' ReportPropertyChanging, stores the value through StructuralObject.SetValidValue, then calls
' ReportPropertyChanged, so the change tracker and any PropertyChanging/PropertyChanged listeners
' see each assignment. Eight properties are flagged as entity key members, and the shared factory
' sets exactly those eight. Only the key setters skip work when the new value equals the current
' one. Every property is a DataMember, and the class is marked Serializable and serialized by data
' contract with object references preserved.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

'''<summary>
''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vp_recibosextendidos")>
<DataContractAttribute(IsReference:=True)>
<Serializable()>
Public Class vp_recibosextendidos
    Inherits EntityObject
    '''<summary>
    ''' Crear un nuevo objeto vp_recibosextendidos.
    '''</summary>
    '''<param name="idRecibo">Valor inicial de la propiedad idRecibo.</param>
    '''<param name="idTipo">Valor inicial de la propiedad idTipo.</param>
    '''<param name="fechaEfecto">Valor inicial de la propiedad FechaEfecto.</param>
    '''<param name="fechaVencimiento">Valor inicial de la propiedad FechaVencimiento.</param>
    '''<param name="idPoliza">Valor inicial de la propiedad idPoliza.</param>
    '''<param name="idCompania">Valor inicial de la propiedad idCompania.</param>
    '''<param name="numeroSuplemento">Valor inicial de la propiedad NumeroSuplemento.</param>
    '''<param name="oficina">Valor inicial de la propiedad Oficina.</param>
    Public Shared Function Createvp_recibosextendidos(idRecibo As Integer, idTipo As Integer, fechaEfecto As Date, fechaVencimiento As Date, idPoliza As Integer, idCompania As Integer, numeroSuplemento As Integer, oficina As String) As vp_recibosextendidos
        ' Builds a detached instance with only the eight key members filled. Every other property
        ' keeps its type default, which is Nothing for strings and Nullable types, until a caller
        ' or materialization assigns it. Nothing in this factory attaches the instance to a
        ' context.
        Dim vp_recibosextendidos As New vp_recibosextendidos()
        ' Assignments go through the property setters rather than the fields, so each one can
        ' raise change notifications. On a fresh instance the key setters' equality guard skips
        ' any value equal to the field default. For example, idRecibo = 0 matches the initial 0,
        ' so no notification fires and the field simply stays 0.
        vp_recibosextendidos.idRecibo = idRecibo
        ' idTipo follows the same path as idRecibo. A nonzero value differs from the initial 0, so
        ' it is reported as changing and then stored.
        vp_recibosextendidos.idTipo = idTipo
        ' FechaEfecto and FechaVencimiento start at Date's default value. Any other date passes
        ' the guard and is reported, while passing the default itself leaves the field as it is
        ' without a notification.
        vp_recibosextendidos.FechaEfecto = fechaEfecto
        ' Nothing here requires FechaVencimiento to be later than FechaEfecto; both arguments are
        ' stored as given.
        vp_recibosextendidos.FechaVencimiento = fechaVencimiento
        ' The order of these assignments does not change the result, because each setter touches
        ' only its own backing field and no setter reads another property.
        vp_recibosextendidos.idPoliza = idPoliza
        vp_recibosextendidos.idCompania = idCompania
        ' NumeroSuplemento is an Integer key member like the ids. A value of 0 equals the default
        ' and is therefore not reported.
        vp_recibosextendidos.NumeroSuplemento = numeroSuplemento
        ' Oficina is the only reference-type key member. If oficina is Nothing, the field is
        ' already Nothing and VB's <> on strings yields False. The guard then skips SetValidValue,
        ' so its non-null check is not reached on this path and the instance keeps Nothing.
        vp_recibosextendidos.Oficina = oficina
        ' Returns the instance the setters populated. No check beyond the per-property
        ' SetValidValue calls is made on the combination of key values.
        Return vp_recibosextendidos
    End Function

#Region "Propiedades primitivas"

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRecibo() As Integer
        Get
            ' Returns the backing field directly with no computation, so reading a property never
            ' raises notifications or touches the change tracker.
            Return Me._idRecibo
        End Get
        Set(value As Integer)
            ' Key setters compare first, so re-assigning the current value neither raises
            ' notifications nor reaches the change tracker. Entity Framework rejects changes to
            ' key members of an entity it tracks as already loaded or saved. Without this guard,
            ' even a same-value assignment on such an entity would go through
            ' ReportPropertyChanging.
            If (Me._idRecibo <> value) Then
                ' ReportPropertyChanging must run before the field changes. That way the tracker
                ' can record the original value, and PropertyChanging listeners still observe the
                ' old state.
                Me.ReportPropertyChanging("idRecibo")
                ' For an Integer, SetValidValue hands the value back unchanged. The property name
                ' is passed only so that any error can name the column.
                Me._idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
                ' ReportPropertyChanged runs after the store so that listeners read the new value.
                ' On a tracked entity it marks this member as modified.
                Me.ReportPropertyChanged("idRecibo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Part of the composite key. idRecibo, idTipo, FechaEfecto, FechaVencimiento, idPoliza,
    ''' idCompania, NumeroSuplemento and Oficina together identify one instance; idRecibo alone is
    ''' not declared unique by this class.
    ''' </summary>
    Private _idRecibo As Integer

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroRecibo() As String
        Get
            Return Me._NumeroRecibo
        End Get
        Set(value As String)
            ' Non-key setters have no equality guard. Assigning the value already held still
            ' raises both notifications and, on a tracked entity, marks NumeroRecibo as modified.
            Me.ReportPropertyChanging("NumeroRecibo")
            ' The True argument lets Nothing through, matching IsNullable:=True on the attribute.
            ' With False, SetValidValue would reject Nothing with an exception.
            Me._NumeroRecibo = StructuralObject.SetValidValue(value, True, "NumeroRecibo")
            Me.ReportPropertyChanged("NumeroRecibo")
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing until it is assigned or loaded, so readers must handle Nothing as well as
    ''' ordinary strings.
    ''' </summary>
    Private _NumeroRecibo As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAgente() As Nullable(Of Integer)
        Get
            Return Me._idAgente
        End Get
        Set(value As Nullable(Of Integer))
            ' Nullable(Of Integer): a value without HasValue stands for a null column and is
            ' distinct from 0. The notification is raised whether or not the value actually
            ' changed.
            Me.ReportPropertyChanging("idAgente")
            Me._idAgente = StructuralObject.SetValidValue(value, "idAgente")
            Me.ReportPropertyChanged("idAgente")
        End Set
    End Property
    ''' <summary>
    ''' Not filled by the factory; a new instance reports Nothing here until set.
    ''' </summary>
    Private _idAgente As Nullable(Of Integer)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idSubagente() As Nullable(Of Integer)
        Get
            Return Me._idSubagente
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idSubagente")
            ' idSubagente is not derived from SubAgente, CodigoSubAgente or SubAgenteSuperior, and
            ' no code in this class keeps those values consistent with one another.
            Me._idSubagente = StructuralObject.SetValidValue(value, "idSubagente")
            Me.ReportPropertyChanged("idSubagente")
        End Set
    End Property
    Private _idSubagente As Nullable(Of Integer)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idReciboAsociado() As Nullable(Of Integer)
        Get
            Return Me._idReciboAsociado
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idReciboAsociado")
            ' SetValidValue for Nullable(Of Integer) passes Nothing and any number through. No
            ' range check, and no check that another record with this id exists, happens here.
            Me._idReciboAsociado = StructuralObject.SetValidValue(value, "idReciboAsociado")
            Me.ReportPropertyChanged("idReciboAsociado")
        End Set
    End Property
    Private _idReciboAsociado As Nullable(Of Integer)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoPago() As Nullable(Of Integer)
        Get
            Return Me._idTipoPago
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idTipoPago")
            ' Not linked to the TipoPago string. Setting one leaves the other untouched, so a
            ' caller that changes the kind of payment must assign both.
            Me._idTipoPago = StructuralObject.SetValidValue(value, "idTipoPago")
            Me.ReportPropertyChanged("idTipoPago")
        End Set
    End Property
    Private _idTipoPago As Nullable(Of Integer)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRemesa() As Nullable(Of Integer)
        Get
            Return Me._idRemesa
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idRemesa")
            ' Pairs with FechaRemesa only by name. Either may hold a value while the other is
            ' Nothing, because nothing here checks them together.
            Me._idRemesa = StructuralObject.SetValidValue(value, "idRemesa")
            Me.ReportPropertyChanged("idRemesa")
        End Set
    End Property
    Private _idRemesa As Nullable(Of Integer)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idDuracion() As Nullable(Of Integer)
        Get
            Return Me._idDuracion
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idDuracion")
            Me._idDuracion = StructuralObject.SetValidValue(value, "idDuracion")
            Me.ReportPropertyChanged("idDuracion")
        End Set
    End Property
    ''' <summary>
    ''' Defaults to Nothing on a new instance; the factory does not set it.
    ''' </summary>
    Private _idDuracion As Nullable(Of Integer)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idTipo() As Integer
        Get
            Return Me._idTipo
        End Get
        Set(value As Integer)
            ' Uses the same guard as idRecibo. An unchanged value returns before
            ' ReportPropertyChanging, so the tracker's key-change check is never reached for it.
            If (Me._idTipo <> value) Then
                Me.ReportPropertyChanging("idTipo")
                Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
                Me.ReportPropertyChanged("idTipo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Key member. TipoRecibo is a separate non-key string that this class never derives from
    ''' idTipo.
    ''' </summary>
    Private _idTipo As Integer

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaExpedicion() As Nullable(Of Date)
        Get
            Return Me._FechaExpedicion
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaExpedicion")
            ' Nullable(Of Date) keeps the time of day as well as the date. Nothing stands for a
            ' null column rather than Date's default value.
            Me._FechaExpedicion = StructuralObject.SetValidValue(value, "FechaExpedicion")
            Me.ReportPropertyChanged("FechaExpedicion")
        End Set
    End Property
    Private _FechaExpedicion As Nullable(Of Date)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaEfecto() As Date
        Get
            Return Me._FechaEfecto
        End Get
        Set(value As Date)
            ' The Date <> comparison covers the full value, time of day included. Two values on
            ' the same day but at different times therefore count as a change of key and are
            ' reported.
            If (Me._FechaEfecto <> value) Then
                Me.ReportPropertyChanging("FechaEfecto")
                Me._FechaEfecto = StructuralObject.SetValidValue(value, "FechaEfecto")
                Me.ReportPropertyChanged("FechaEfecto")
            End If
        End Set
    End Property
    ''' <summary>
    ''' A key member that holds Date's default value on a new instance until the factory or
    ''' materialization replaces it.
    ''' </summary>
    Private _FechaEfecto As Date

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaVencimiento() As Date
        Get
            Return Me._FechaVencimiento
        End Get
        Set(value As Date)
            ' No ordering against FechaEfecto is enforced; any pair of dates is accepted and
            ' reported independently.
            If (Me._FechaVencimiento <> value) Then
                Me.ReportPropertyChanging("FechaVencimiento")
                Me._FechaVencimiento = StructuralObject.SetValidValue(value, "FechaVencimiento")
                Me.ReportPropertyChanged("FechaVencimiento")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Key member; see the guard note on FechaEfecto for how changes that differ only in time are
    ''' treated.
    ''' </summary>
    Private _FechaVencimiento As Date

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaPago() As Nullable(Of Date)
        Get
            Return Me._FechaPago
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaPago")
            ' Assigning Nothing clears the payment date and is still reported as a change. Because
            ' there is no guard, clearing an already-empty value also marks the member modified on
            ' a tracked entity.
            Me._FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            Me.ReportPropertyChanged("FechaPago")
        End Set
    End Property
    Private _FechaPago As Nullable(Of Date)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaDevolucionBanco() As Nullable(Of Date)
        Get
            Return Me._FechaDevolucionBanco
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaDevolucionBanco")
            ' Stored independently of idCausaDevolucion and CodigoCausaDevolucion; setting the
            ' date does not require or fill either of them.
            Me._FechaDevolucionBanco = StructuralObject.SetValidValue(value, "FechaDevolucionBanco")
            Me.ReportPropertyChanged("FechaDevolucionBanco")
        End Set
    End Property
    Private _FechaDevolucionBanco As Nullable(Of Date)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCausaDevolucion() As Nullable(Of Integer)
        Get
            Return Me._idCausaDevolucion
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idCausaDevolucion")
            ' The numeric cause id and the CodigoCausaDevolucion string are separate columns.
            ' Updating one does not refresh the other.
            Me._idCausaDevolucion = StructuralObject.SetValidValue(value, "idCausaDevolucion")
            Me.ReportPropertyChanged("idCausaDevolucion")
        End Set
    End Property
    Private _idCausaDevolucion As Nullable(Of Integer)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaBaja")
            ' FechaBaja, idCausaBaja and CausaBaja are three unlinked properties. Any of them may
            ' be Nothing while the others hold values.
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Nullable(Of Date)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCausaBaja() As Nullable(Of Integer)
        Get
            Return Me._idCausaBaja
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idCausaBaja")
            ' No lookup resolves this id into the CausaBaja text inside this class; both are only
            ' copied in and out.
            Me._idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            Me.ReportPropertyChanged("idCausaBaja")
        End Set
    End Property
    Private _idCausaBaja As Nullable(Of Integer)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaFacturacion() As Nullable(Of Date)
        Get
            Return Me._FechaFacturacion
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaFacturacion")
            ' Independent of idAsientoFacturacion. Either one may be set without the other.
            Me._FechaFacturacion = StructuralObject.SetValidValue(value, "FechaFacturacion")
            Me.ReportPropertyChanged("FechaFacturacion")
        End Set
    End Property
    Private _FechaFacturacion As Nullable(Of Date)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCartaRemesaCobroDirecto() As Nullable(Of Date)
        Get
            Return Me._FechaCartaRemesaCobroDirecto
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaCartaRemesaCobroDirecto")
            ' Each FechaCarta property in this group holds its own independent nullable date. None
            ' is computed from another, and each assignment raises its own pair of notifications.
            Me._FechaCartaRemesaCobroDirecto = StructuralObject.SetValidValue(value, "FechaCartaRemesaCobroDirecto")
            Me.ReportPropertyChanged("FechaCartaRemesaCobroDirecto")
        End Set
    End Property
    Private _FechaCartaRemesaCobroDirecto As Nullable(Of Date)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCartaDevuelto() As Nullable(Of Date)
        Get
            Return Me._FechaCartaDevuelto
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaCartaDevuelto")
            ' Nothing marks no value. Re-assigning Nothing still reports a change because non-key
            ' setters never compare old and new values.
            Me._FechaCartaDevuelto = StructuralObject.SetValidValue(value, "FechaCartaDevuelto")
            Me.ReportPropertyChanged("FechaCartaDevuelto")
        End Set
    End Property
    Private _FechaCartaDevuelto As Nullable(Of Date)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCartaImperativoLegal() As Nullable(Of Date)
        Get
            Return Me._FechaCartaImperativoLegal
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaCartaImperativoLegal")
            ' Stored as given. No check ties this date to FechaEfecto or any other date property.
            Me._FechaCartaImperativoLegal = StructuralObject.SetValidValue(value, "FechaCartaImperativoLegal")
            Me.ReportPropertyChanged("FechaCartaImperativoLegal")
        End Set
    End Property
    Private _FechaCartaImperativoLegal As Nullable(Of Date)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCartaAvisoAgente() As Nullable(Of Date)
        Get
            Return Me._FechaCartaAvisoAgente
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaCartaAvisoAgente")
            ' An independent nullable date like the other FechaCarta properties.
            Me._FechaCartaAvisoAgente = StructuralObject.SetValidValue(value, "FechaCartaAvisoAgente")
            Me.ReportPropertyChanged("FechaCartaAvisoAgente")
        End Set
    End Property
    Private _FechaCartaAvisoAgente As Nullable(Of Date)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCartaEnvioRecibo() As Nullable(Of Date)
        Get
            Return Me._FechaCartaEnvioRecibo
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaCartaEnvioRecibo")
            ' An independent nullable date; the factory never sets it, so new instances start with
            ' Nothing.
            Me._FechaCartaEnvioRecibo = StructuralObject.SetValidValue(value, "FechaCartaEnvioRecibo")
            Me.ReportPropertyChanged("FechaCartaEnvioRecibo")
        End Set
    End Property
    Private _FechaCartaEnvioRecibo As Nullable(Of Date)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaImpresionTalon() As Nullable(Of Date)
        Get
            Return Me._FechaImpresionTalon
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaImpresionTalon")
            ' FechaImpresionTalon and FechaImpresionRecibo are separate columns, and setting one
            ' leaves the other unchanged.
            Me._FechaImpresionTalon = StructuralObject.SetValidValue(value, "FechaImpresionTalon")
            Me.ReportPropertyChanged("FechaImpresionTalon")
        End Set
    End Property
    Private _FechaImpresionTalon As Nullable(Of Date)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaImpresionRecibo() As Nullable(Of Date)
        Get
            Return Me._FechaImpresionRecibo
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaImpresionRecibo")
            ' The time of day is kept along with the date, so callers comparing print days must
            ' strip the time themselves.
            Me._FechaImpresionRecibo = StructuralObject.SetValidValue(value, "FechaImpresionRecibo")
            Me.ReportPropertyChanged("FechaImpresionRecibo")
        End Set
    End Property
    Private _FechaImpresionRecibo As Nullable(Of Date)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Observaciones")
            ' SetValidValue only checks the value for Nothing against the nullable flag. It does
            ' not trim, truncate or check the length of the string.
            Me._Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PrimaNeta() As Nullable(Of Double)
        Get
            Return Me._PrimaNeta
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("PrimaNeta")
            ' Double is binary floating point, so a value such as 0.1 is not held exactly. Sums
            ' built from these amount properties can therefore differ from decimal arithmetic in
            ' the last digits.
            Me._PrimaNeta = StructuralObject.SetValidValue(value, "PrimaNeta")
            Me.ReportPropertyChanged("PrimaNeta")
        End Set
    End Property
    ''' <summary>
    ''' Nothing here means no amount, which is distinct from 0.0.
    ''' </summary>
    Private _PrimaNeta As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property BonificacionORecargo() As Nullable(Of Double)
        Get
            Return Me._BonificacionORecargo
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("BonificacionORecargo")
            ' In VB, Nullable arithmetic yields Nothing when either operand is Nothing. For
            ' example, PrimaNeta + BonificacionORecargo is Nothing if BonificacionORecargo is
            ' Nothing, so summing code must decide how to treat missing values.
            Me._BonificacionORecargo = StructuralObject.SetValidValue(value, "BonificacionORecargo")
            Me.ReportPropertyChanged("BonificacionORecargo")
        End Set
    End Property
    Private _BonificacionORecargo As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Consorcio() As Nullable(Of Double)
        Get
            Return Me._Consorcio
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("Consorcio")
            ' An independent stored amount. No setter recalculates another property when this one
            ' changes.
            Me._Consorcio = StructuralObject.SetValidValue(value, "Consorcio")
            Me.ReportPropertyChanged("Consorcio")
        End Set
    End Property
    Private _Consorcio As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Impuesto() As Nullable(Of Double)
        Get
            Return Me._Impuesto
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("Impuesto")
            ' Stored as given. Neither sign nor range is checked, so a negative value is accepted.
            Me._Impuesto = StructuralObject.SetValidValue(value, "Impuesto")
            Me.ReportPropertyChanged("Impuesto")
        End Set
    End Property
    Private _Impuesto As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property RecargoExterno() As Nullable(Of Double)
        Get
            Return Me._RecargoExterno
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("RecargoExterno")
            ' Kept apart from SeltefenRecargoExterno; the two are never compared or derived from
            ' each other here.
            Me._RecargoExterno = StructuralObject.SetValidValue(value, "RecargoExterno")
            Me.ReportPropertyChanged("RecargoExterno")
        End Set
    End Property
    Private _RecargoExterno As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TotalRecibo() As Nullable(Of Double)
        Get
            Return Me._TotalRecibo
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("TotalRecibo")
            ' TotalRecibo is stored, not computed. This class never adds up PrimaNeta, Consorcio,
            ' Impuesto or the other amounts, so the total can disagree with them if only one side
            ' is changed.
            Me._TotalRecibo = StructuralObject.SetValidValue(value, "TotalRecibo")
            Me.ReportPropertyChanged("TotalRecibo")
        End Set
    End Property
    Private _TotalRecibo As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ComisionReciboPrimaNeta() As Nullable(Of Double)
        Get
            Return Me._ComisionReciboPrimaNeta
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("ComisionReciboPrimaNeta")
            ' An amount stored beside PorcentajeReciboPrimaNeta. Neither is recomputed from the
            ' other when one is set.
            Me._ComisionReciboPrimaNeta = StructuralObject.SetValidValue(value, "ComisionReciboPrimaNeta")
            Me.ReportPropertyChanged("ComisionReciboPrimaNeta")
        End Set
    End Property
    Private _ComisionReciboPrimaNeta As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PorcentajeReciboPrimaNeta() As Nullable(Of Double)
        Get
            Return Me._PorcentajeReciboPrimaNeta
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeReciboPrimaNeta")
            ' Whether a percentage is held as 0 to 100 or as a fraction is not fixed by this
            ' class. No setter checks the range.
            Me._PorcentajeReciboPrimaNeta = StructuralObject.SetValidValue(value, "PorcentajeReciboPrimaNeta")
            Me.ReportPropertyChanged("PorcentajeReciboPrimaNeta")
        End Set
    End Property
    Private _PorcentajeReciboPrimaNeta As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TotalComision() As Nullable(Of Double)
        Get
            Return Me._TotalComision
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("TotalComision")
            ' A stored total. Changing a component commission elsewhere in the class does not
            ' update this value.
            Me._TotalComision = StructuralObject.SetValidValue(value, "TotalComision")
            Me.ReportPropertyChanged("TotalComision")
        End Set
    End Property
    Private _TotalComision As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PorcentajeComisionAgente() As Nullable(Of Double)
        Get
            Return Me._PorcentajeComisionAgente
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeComisionAgente")
            ' PorcentajeComisionAgente and ComisionAgente are separate columns. Setting the
            ' percentage does not recompute the amount.
            Me._PorcentajeComisionAgente = StructuralObject.SetValidValue(value, "PorcentajeComisionAgente")
            Me.ReportPropertyChanged("PorcentajeComisionAgente")
        End Set
    End Property
    Private _PorcentajeComisionAgente As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ComisionAgente() As Nullable(Of Double)
        Get
            Return Me._ComisionAgente
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("ComisionAgente")
            ' Nothing means no amount. In VB Nullable arithmetic it propagates, so any derived
            ' figure also becomes Nothing.
            Me._ComisionAgente = StructuralObject.SetValidValue(value, "ComisionAgente")
            Me.ReportPropertyChanged("ComisionAgente")
        End Set
    End Property
    Private _ComisionAgente As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ComisionSeltefenPrimaNeta() As Nullable(Of Double)
        Get
            Return Me._ComisionSeltefenPrimaNeta
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("ComisionSeltefenPrimaNeta")
            ' Stored independently of the other commission amounts; nothing here keeps them
            ' consistent.
            Me._ComisionSeltefenPrimaNeta = StructuralObject.SetValidValue(value, "ComisionSeltefenPrimaNeta")
            Me.ReportPropertyChanged("ComisionSeltefenPrimaNeta")
        End Set
    End Property
    Private _ComisionSeltefenPrimaNeta As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SeltefenRecargoExterno() As Nullable(Of Double)
        Get
            Return Me._SeltefenRecargoExterno
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("SeltefenRecargoExterno")
            ' A separate nullable amount that is never derived from RecargoExterno.
            Me._SeltefenRecargoExterno = StructuralObject.SetValidValue(value, "SeltefenRecargoExterno")
            Me.ReportPropertyChanged("SeltefenRecargoExterno")
        End Set
    End Property
    Private _SeltefenRecargoExterno As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SeltefenComisionConsorcio() As Nullable(Of Double)
        Get
            Return Me._SeltefenComisionConsorcio
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("SeltefenComisionConsorcio")
            ' An independent stored amount, set and reported on its own.
            Me._SeltefenComisionConsorcio = StructuralObject.SetValidValue(value, "SeltefenComisionConsorcio")
            Me.ReportPropertyChanged("SeltefenComisionConsorcio")
        End Set
    End Property
    Private _SeltefenComisionConsorcio As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SeltefenComisionTotal() As Nullable(Of Double)
        Get
            Return Me._SeltefenComisionTotal
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("SeltefenComisionTotal")
            ' SeltefenComisionTotal is not summed from the preceding Seltefen amounts in this
            ' class; it holds whatever value was last assigned or loaded.
            Me._SeltefenComisionTotal = StructuralObject.SetValidValue(value, "SeltefenComisionTotal")
            Me.ReportPropertyChanged("SeltefenComisionTotal")
        End Set
    End Property
    Private _SeltefenComisionTotal As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBAN() As String
        Get
            Return Me._IBAN
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("IBAN")
            ' Any string or Nothing is accepted. No format or checksum check happens in this
            ' setter.
            Me._IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            Me.ReportPropertyChanged("IBAN")
        End Set
    End Property
    Private _IBAN As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPoliza() As Integer
        Get
            Return Me._idPoliza
        End Get
        Set(value As Integer)
            ' Key guard. An unchanged policy id returns early, so re-assigning it on a tracked
            ' entity does not reach the key-change check.
            If (Me._idPoliza <> value) Then
                Me.ReportPropertyChanging("idPoliza")
                Me._idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
                Me.ReportPropertyChanged("idPoliza")
            End If
        End Set
    End Property
    ''' <summary>
    ''' A key member. NumeroPoliza is a separate nullable string, and the key uses this id rather
    ''' than that text.
    ''' </summary>
    Private _idPoliza As Integer

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property BaseComisionAgente() As Nullable(Of Double)
        Get
            Return Me._BaseComisionAgente
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("BaseComisionAgente")
            ' BaseComisionAgente and PorcentajeBaseComisionAgente are stored side by side. Neither
            ' setter computes the other.
            Me._BaseComisionAgente = StructuralObject.SetValidValue(value, "BaseComisionAgente")
            Me.ReportPropertyChanged("BaseComisionAgente")
        End Set
    End Property
    Private _BaseComisionAgente As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PorcentajeBaseComisionAgente() As Nullable(Of Double)
        Get
            Return Me._PorcentajeBaseComisionAgente
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeBaseComisionAgente")
            ' The percentage is not range-checked and may be Nothing while the base amount is set.
            Me._PorcentajeBaseComisionAgente = StructuralObject.SetValidValue(value, "PorcentajeBaseComisionAgente")
            Me.ReportPropertyChanged("PorcentajeBaseComisionAgente")
        End Set
    End Property
    Private _PorcentajeBaseComisionAgente As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PorcentajeComisionPrevista() As Nullable(Of Double)
        Get
            Return Me._PorcentajeComisionPrevista
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeComisionPrevista")
            ' A stored forecast percentage. ComisionPrevista is not recalculated when this value
            ' changes.
            Me._PorcentajeComisionPrevista = StructuralObject.SetValidValue(value, "PorcentajeComisionPrevista")
            Me.ReportPropertyChanged("PorcentajeComisionPrevista")
        End Set
    End Property
    Private _PorcentajeComisionPrevista As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ComisionPrevista() As Nullable(Of Double)
        Get
            Return Me._ComisionPrevista
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("ComisionPrevista")
            ' An independent stored amount, reported on every assignment, including same-value
            ' ones.
            Me._ComisionPrevista = StructuralObject.SetValidValue(value, "ComisionPrevista")
            Me.ReportPropertyChanged("ComisionPrevista")
        End Set
    End Property
    Private _ComisionPrevista As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idSituacion() As Nullable(Of Integer)
        Get
            Return Me._idSituacion
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idSituacion")
            ' Not linked to the Situacion string; a caller changing the status must assign both.
            Me._idSituacion = StructuralObject.SetValidValue(value, "idSituacion")
            Me.ReportPropertyChanged("idSituacion")
        End Set
    End Property
    Private _idSituacion As Nullable(Of Integer)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaRecepcionCia() As Nullable(Of Date)
        Get
            Return Me._FechaRecepcionCia
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaRecepcionCia")
            ' An independent nullable date that the factory never sets.
            Me._FechaRecepcionCia = StructuralObject.SetValidValue(value, "FechaRecepcionCia")
            Me.ReportPropertyChanged("FechaRecepcionCia")
        End Set
    End Property
    Private _FechaRecepcionCia As Nullable(Of Date)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoRecibo() As String
        Get
            Return Me._CodigoRecibo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("CodigoRecibo")
            ' Separate from NumeroRecibo. Both are nullable, unlinked strings.
            Me._CodigoRecibo = StructuralObject.SetValidValue(value, True, "CodigoRecibo")
            Me.ReportPropertyChanged("CodigoRecibo")
        End Set
    End Property
    Private _CodigoRecibo As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAsientoFacturacion() As Nullable(Of Integer)
        Get
            Return Me._idAsientoFacturacion
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idAsientoFacturacion")
            ' Either this id or FechaFacturacion may be present alone, because nothing here checks
            ' them together.
            Me._idAsientoFacturacion = StructuralObject.SetValidValue(value, "idAsientoFacturacion")
            Me.ReportPropertyChanged("idAsientoFacturacion")
        End Set
    End Property
    Private _idAsientoFacturacion As Nullable(Of Integer)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAsientoDevueltoBanco() As Nullable(Of Integer)
        Get
            Return Me._idAsientoDevueltoBanco
        End Get
        Set(value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idAsientoDevueltoBanco")
            ' Independent of FechaAsientoDevueltoBanco and FechaDevolucionBanco; each is assigned
            ' on its own.
            Me._idAsientoDevueltoBanco = StructuralObject.SetValidValue(value, "idAsientoDevueltoBanco")
            Me.ReportPropertyChanged("idAsientoDevueltoBanco")
        End Set
    End Property
    Private _idAsientoDevueltoBanco As Nullable(Of Integer)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAsientoDevueltoBanco() As Nullable(Of Date)
        Get
            Return Me._FechaAsientoDevueltoBanco
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaAsientoDevueltoBanco")
            ' The time part is kept. No ordering against the other dates is enforced.
            Me._FechaAsientoDevueltoBanco = StructuralObject.SetValidValue(value, "FechaAsientoDevueltoBanco")
            Me.ReportPropertyChanged("FechaAsientoDevueltoBanco")
        End Set
    End Property
    Private _FechaAsientoDevueltoBanco As Nullable(Of Date)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Sobrecomision() As Nullable(Of Double)
        Get
            Return Me._Sobrecomision
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("Sobrecomision")
            ' A nullable amount that is not included in any total computed by this class, since
            ' this class computes none.
            Me._Sobrecomision = StructuralObject.SetValidValue(value, "Sobrecomision")
            Me.ReportPropertyChanged("Sobrecomision")
        End Set
    End Property
    Private _Sobrecomision As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCompania() As Integer
        Get
            Return Me._idCompania
        End Get
        Set(value As Integer)
            ' Key guard. As with the other Integer keys, 0 equals the initial value and is not
            ' reported on a fresh instance.
            If (Me._idCompania <> value) Then
                Me.ReportPropertyChanging("idCompania")
                Me._idCompania = StructuralObject.SetValidValue(value, "idCompania")
                Me.ReportPropertyChanged("idCompania")
            End If
        End Set
    End Property
    ''' <summary>
    ''' A key member. The Compania and CodigoCia strings are not derived from it.
    ''' </summary>
    Private _idCompania As Integer

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Compania() As String
        Get
            Return Me._Compania
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Compania")
            ' No code in this class keeps Compania in step with idCompania; each is set
            ' independently.
            Me._Compania = StructuralObject.SetValidValue(value, True, "Compania")
            Me.ReportPropertyChanged("Compania")
        End Set
    End Property
    Private _Compania As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoCia() As String
        Get
            Return Me._CodigoCia
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("CodigoCia")
            ' A nullable code string that is stored exactly as given.
            Me._CodigoCia = StructuralObject.SetValidValue(value, True, "CodigoCia")
            Me.ReportPropertyChanged("CodigoCia")
        End Set
    End Property
    Private _CodigoCia As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Ramo() As String
        Get
            Return Me._Ramo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Ramo")
            ' Ramo and FamiliaRamo are separate strings. Setting one does not fill the other.
            Me._Ramo = StructuralObject.SetValidValue(value, True, "Ramo")
            Me.ReportPropertyChanged("Ramo")
        End Set
    End Property
    Private _Ramo As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FamiliaRamo() As String
        Get
            Return Me._FamiliaRamo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("FamiliaRamo")
            ' Stored as given; Nothing is allowed.
            Me._FamiliaRamo = StructuralObject.SetValidValue(value, True, "FamiliaRamo")
            Me.ReportPropertyChanged("FamiliaRamo")
        End Set
    End Property
    Private _FamiliaRamo As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tomador() As String
        Get
            Return Me._Tomador
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Tomador")
            ' A nullable text stored without trimming or length checks.
            Me._Tomador = StructuralObject.SetValidValue(value, True, "Tomador")
            Me.ReportPropertyChanged("Tomador")
        End Set
    End Property
    Private _Tomador As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CIFTomador() As String
        Get
            Return Me._CIFTomador
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("CIFTomador")
            ' Any string is accepted. No format check happens here.
            Me._CIFTomador = StructuralObject.SetValidValue(value, True, "CIFTomador")
            Me.ReportPropertyChanged("CIFTomador")
        End Set
    End Property
    Private _CIFTomador As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono1Tomador() As String
        Get
            Return Me._Telefono1Tomador
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Telefono1Tomador")
            ' Telefono1Tomador and Telefono2Tomador are independent, and either may be Nothing.
            Me._Telefono1Tomador = StructuralObject.SetValidValue(value, True, "Telefono1Tomador")
            Me.ReportPropertyChanged("Telefono1Tomador")
        End Set
    End Property
    Private _Telefono1Tomador As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono2Tomador() As String
        Get
            Return Me._Telefono2Tomador
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Telefono2Tomador")
            ' Stored as given, with the same Nothing rule as the other strings.
            Me._Telefono2Tomador = StructuralObject.SetValidValue(value, True, "Telefono2Tomador")
            Me.ReportPropertyChanged("Telefono2Tomador")
        End Set
    End Property
    Private _Telefono2Tomador As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property EmailTomador() As String
        Get
            Return Me._EmailTomador
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("EmailTomador")
            ' No format validation is done; the setter only checks for Nothing against the
            ' nullable flag.
            Me._EmailTomador = StructuralObject.SetValidValue(value, True, "EmailTomador")
            Me.ReportPropertyChanged("EmailTomador")
        End Set
    End Property
    Private _EmailTomador As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaMandato() As Nullable(Of Date)
        Get
            Return Me._FechaMandato
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaMandato")
            ' A nullable date stored without comparison to FechaEfecto or any other date.
            Me._FechaMandato = StructuralObject.SetValidValue(value, "FechaMandato")
            Me.ReportPropertyChanged("FechaMandato")
        End Set
    End Property
    Private _FechaMandato As Nullable(Of Date)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CuentaContableTomador() As String
        Get
            Return Me._CuentaContableTomador
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("CuentaContableTomador")
            ' A nullable string that is copied as given.
            Me._CuentaContableTomador = StructuralObject.SetValidValue(value, True, "CuentaContableTomador")
            Me.ReportPropertyChanged("CuentaContableTomador")
        End Set
    End Property
    Private _CuentaContableTomador As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ObservacionesPoliza() As String
        Get
            Return Me._ObservacionesPoliza
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("ObservacionesPoliza")
            ' Distinct from Observaciones. The two text properties are never merged or compared
            ' here.
            Me._ObservacionesPoliza = StructuralObject.SetValidValue(value, True, "ObservacionesPoliza")
            Me.ReportPropertyChanged("ObservacionesPoliza")
        End Set
    End Property
    Private _ObservacionesPoliza As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CausaBaja() As String
        Get
            Return Me._CausaBaja
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("CausaBaja")
            ' Stored separately from idCausaBaja.
            Me._CausaBaja = StructuralObject.SetValidValue(value, True, "CausaBaja")
            Me.ReportPropertyChanged("CausaBaja")
        End Set
    End Property
    Private _CausaBaja As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Situacion() As String
        Get
            Return Me._Situacion
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Situacion")
            ' Stored separately from idSituacion. Changing the id leaves this text untouched.
            Me._Situacion = StructuralObject.SetValidValue(value, True, "Situacion")
            Me.ReportPropertyChanged("Situacion")
        End Set
    End Property
    Private _Situacion As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoRecibo() As String
        Get
            Return Me._TipoRecibo
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("TipoRecibo")
            ' Not derived from the idTipo key member.
            Me._TipoRecibo = StructuralObject.SetValidValue(value, True, "TipoRecibo")
            Me.ReportPropertyChanged("TipoRecibo")
        End Set
    End Property
    Private _TipoRecibo As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoPago() As String
        Get
            Return Me._TipoPago
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("TipoPago")
            ' Not derived from idTipoPago.
            Me._TipoPago = StructuralObject.SetValidValue(value, True, "TipoPago")
            Me.ReportPropertyChanged("TipoPago")
        End Set
    End Property
    Private _TipoPago As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroPoliza() As String
        Get
            Return Me._NumeroPoliza
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("NumeroPoliza")
            ' Stored separately from the idPoliza key member.
            Me._NumeroPoliza = StructuralObject.SetValidValue(value, True, "NumeroPoliza")
            Me.ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property
    Private _NumeroPoliza As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NumeroSuplemento() As Integer
        Get
            Return Me._NumeroSuplemento
        End Get
        Set(value As Integer)
            ' An Integer key guard. A value equal to the current one returns early without
            ' notifications.
            If (Me._NumeroSuplemento <> value) Then
                Me.ReportPropertyChanging("NumeroSuplemento")
                Me._NumeroSuplemento = StructuralObject.SetValidValue(value, "NumeroSuplemento")
                Me.ReportPropertyChanged("NumeroSuplemento")
            End If
        End Set
    End Property
    ''' <summary>
    ''' A key member set by the factory. Its default of 0 is treated as "no change" by the guard on
    ''' a fresh instance.
    ''' </summary>
    Private _NumeroSuplemento As Integer

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property BienesAsegurados() As String
        Get
            Return Me._BienesAsegurados
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("BienesAsegurados")
            ' A nullable text that is stored as given.
            Me._BienesAsegurados = StructuralObject.SetValidValue(value, True, "BienesAsegurados")
            Me.ReportPropertyChanged("BienesAsegurados")
        End Set
    End Property
    Private _BienesAsegurados As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Matricula() As String
        Get
            Return Me._Matricula
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Matricula")
            ' Stored without format checks; Nothing is allowed.
            Me._Matricula = StructuralObject.SetValidValue(value, True, "Matricula")
            Me.ReportPropertyChanged("Matricula")
        End Set
    End Property
    Private _Matricula As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Coberturas() As String
        Get
            Return Me._Coberturas
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Coberturas")
            ' A nullable text with no length check in the setter.
            Me._Coberturas = StructuralObject.SetValidValue(value, True, "Coberturas")
            Me.ReportPropertyChanged("Coberturas")
        End Set
    End Property
    Private _Coberturas As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoAgente() As String
        Get
            Return Me._CodigoAgente
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("CodigoAgente")
            ' CodigoAgente, Agente and idAgente are separate columns; none is looked up from
            ' another here.
            Me._CodigoAgente = StructuralObject.SetValidValue(value, True, "CodigoAgente")
            Me.ReportPropertyChanged("CodigoAgente")
        End Set
    End Property
    Private _CodigoAgente As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Agente() As String
        Get
            Return Me._Agente
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Agente")
            ' Stored as given. It is not refreshed when idAgente changes.
            Me._Agente = StructuralObject.SetValidValue(value, True, "Agente")
            Me.ReportPropertyChanged("Agente")
        End Set
    End Property
    Private _Agente As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IRPFAgente() As Nullable(Of Double)
        Get
            Return Me._IRPFAgente
        End Get
        Set(value As Nullable(Of Double))
            Me.ReportPropertyChanging("IRPFAgente")
            ' A nullable rate or amount whose range is not checked in this setter.
            Me._IRPFAgente = StructuralObject.SetValidValue(value, "IRPFAgente")
            Me.ReportPropertyChanged("IRPFAgente")
        End Set
    End Property
    Private _IRPFAgente As Nullable(Of Double)

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SubAgenteSuperior() As String
        Get
            Return Me._SubAgenteSuperior
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("SubAgenteSuperior")
            ' A nullable string that is independent of SubAgente and idSubagente.
            Me._SubAgenteSuperior = StructuralObject.SetValidValue(value, True, "SubAgenteSuperior")
            Me.ReportPropertyChanged("SubAgenteSuperior")
        End Set
    End Property
    Private _SubAgenteSuperior As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Oficina() As String
        Get
            Return Me._Oficina
        End Get
        Set(value As String)
            ' String <> in VB treats Nothing and an empty string as equal. A switch between those
            ' two is not reported and leaves the field as it was.
            If (Me._Oficina <> value) Then
                Me.ReportPropertyChanging("Oficina")
                ' False forbids Nothing, matching IsNullable:=False. A non-empty change to Nothing
                ' passes the guard and is then rejected by SetValidValue with an exception.
                Me._Oficina = StructuralObject.SetValidValue(value, False, "Oficina")
                Me.ReportPropertyChanged("Oficina")
            End If
        End Set
    End Property
    ''' <summary>
    ''' The only string key member. It must hold a value for a stored instance, although a new
    ''' instance starts with Nothing.
    ''' </summary>
    Private _Oficina As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SubAgente() As String
        Get
            Return Me._SubAgente
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("SubAgente")
            ' Stored separately from idSubagente and CodigoSubAgente.
            Me._SubAgente = StructuralObject.SetValidValue(value, True, "SubAgente")
            Me.ReportPropertyChanged("SubAgente")
        End Set
    End Property
    Private _SubAgente As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoSubAgente() As String
        Get
            Return Me._CodigoSubAgente
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("CodigoSubAgente")
            ' A nullable code that is stored as given.
            Me._CodigoSubAgente = StructuralObject.SetValidValue(value, True, "CodigoSubAgente")
            Me.ReportPropertyChanged("CodigoSubAgente")
        End Set
    End Property
    Private _CodigoSubAgente As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoCausaDevolucion() As String
        Get
            Return Me._CodigoCausaDevolucion
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("CodigoCausaDevolucion")
            ' Not resolved from idCausaDevolucion; each is assigned on its own.
            Me._CodigoCausaDevolucion = StructuralObject.SetValidValue(value, True, "CodigoCausaDevolucion")
            Me.ReportPropertyChanged("CodigoCausaDevolucion")
        End Set
    End Property
    Private _CodigoCausaDevolucion As String

    '''<summary>
    ''' No hay documentación disponible sobre el elemento EDM vp_recibosextendidos.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaRemesa() As Nullable(Of Date)
        Get
            Return Me._FechaRemesa
        End Get
        Set(value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaRemesa")
            ' Pairs with idRemesa only by name, and may be set without it.
            Me._FechaRemesa = StructuralObject.SetValidValue(value, "FechaRemesa")
            Me.ReportPropertyChanged("FechaRemesa")
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing until assigned or loaded, like every non-key field the factory leaves unset.
    ''' </summary>
    Private _FechaRemesa As Nullable(Of Date)

#End Region

End Class
