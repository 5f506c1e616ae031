' Holds one row of the vf_recibosextendidos_la entity type as an Entity Framework EntityObject:
' five non-nullable key members plus many nullable identifiers, dates, amounts and text columns.
' Callers either build a detached instance through the shared factory, which fills only the five
' key members, or get instances from an ObjectContext query. Each setter that writes its field
' wraps the write between ReportPropertyChanging and ReportPropertyChanged, so the context's
' change tracker and any PropertyChanged listeners see it. The class has no logic beyond storage:
' totals, commissions and percentages are kept exactly as assigned and never derived from one
' another.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Serializable(), _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vf_recibosextendidos_la"), _
 DataContract(IsReference:=True)> _
Public Class vf_recibosextendidos_la
    Inherits EntityObject

#Region "Factory Method"

    '''<summary>
    ''' Create a new vf_recibosextendidos_la object.
    '''</summary>
    '''<param name="idRecibo">Initial value of the idRecibo property.</param>
    '''<param name="idTipo">Initial value of the idTipo property.</param>
    '''<param name="fechaEfecto">Initial value of the FechaEfecto property.</param>
    '''<param name="fechaVencimiento">Initial value of the FechaVencimiento property.</param>
    '''<param name="idPoliza">Initial value of the idPoliza property.</param>
    Public Shared Function Createvf_recibosextendidos_la(ByVal idRecibo As Integer, ByVal idTipo As Integer, ByVal fechaEfecto As Date, ByVal fechaVencimiento As Date, ByVal idPoliza As Integer) As vf_recibosextendidos_la
        ' The five arguments are exactly the properties marked as entity key members and declared
        ' non-nullable. Every other property stays Nothing until a caller sets it, so a new
        ' instance carries Nothing in all those columns unless they are filled before it is added
        ' to a context.
        Dim vf_recibosextendidos_la As New vf_recibosextendidos_la()
        ' This assignment passes through the key setter's equality guard, which compares against
        ' the field default of 0. For example, Createvf_recibosextendidos_la(0, 3, d1, d2, 7)
        ' skips both notifications for idRecibo because 0 equals 0, yet the field still ends at 0,
        ' so the result is identical.
        vf_recibosextendidos_la.idRecibo = idRecibo
        vf_recibosextendidos_la.idTipo = idTipo
        ' A Date field starts at Date.MinValue, so passing that value skips the notifications in
        ' the guarded setter while leaving the same stored value; any other date is written and
        ' reported.
        vf_recibosextendidos_la.FechaEfecto = fechaEfecto
        vf_recibosextendidos_la.FechaVencimiento = fechaVencimiento
        vf_recibosextendidos_la.idPoliza = idPoliza
        ' The new object is not attached to or added to any ObjectContext here, so nothing is
        ' tracked or saved until a caller does that.
        Return vf_recibosextendidos_la
    End Function

#End Region

#Region "Primitive Properties"

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idRecibo() As Integer
        Get
            ' Returns the backing field directly; the getter has no side effects and does not
            ' touch a context, so it yields whatever value was last stored.
            Return Me._idRecibo
        End Get
        Set(ByVal value As Integer)
            ' Key guard: only a different value goes on to report a change. Assigning the current
            ' key produces no notifications at all. A real change on an entity already tracked by
            ' a context reaches ReportPropertyChanging, where Entity Framework refuses edits to
            ' key members of attached entities.
            If Me._idRecibo <> value Then
                ' Must run before the field write so the tracker can capture the old value first;
                ' placing it after the assignment would leave the tracker without the original
                ' value.
                Me.ReportPropertyChanging("idRecibo")
                ' For an Integer, SetValidValue hands the value back unchanged, so the field
                ' receives exactly the argument.
                Me._idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
                ' Raised after the write so the tracker records the member as modified and
                ' PropertyChanged listeners, such as data bindings, read the new value rather than
                ' the old one.
                Me.ReportPropertyChanged("idRecibo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the first key member; it is 0 on a fresh instance, which is what the guard
    ''' compares against on the first assignment.
    ''' </summary>
    Private _idRecibo As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property NumeroRecibo() As String
        Get
            Return Me._NumeroRecibo
        End Get
        Set(ByVal value As String)
            ' Unlike the key setters, this setter has no equality guard: assigning the same text
            ' again still raises both notifications, so the member is reported as changed every
            ' time it is set.
            Me.ReportPropertyChanging("NumeroRecibo")
            ' The True argument declares the column nullable, so Nothing is stored as is; with
            ' False, SetValidValue would reject Nothing with a constraint error. No length,
            ' trimming or format check is applied here.
            Me._NumeroRecibo = StructuralObject.SetValidValue(value, True, "NumeroRecibo")
            Me.ReportPropertyChanged("NumeroRecibo")
        End Set
    End Property
    ''' <summary>
    ''' Nothing on a new instance; callers reading it must allow for Nothing before calling string
    ''' members on it.
    ''' </summary>
    Private _NumeroRecibo As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idAgente() As Nullable(Of Integer)
        Get
            Return Me._idAgente
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nullable(Of Integer) lets the column be absent: HasValue is False on a new instance
            ' and after assigning Nothing, and reading Value in that state throws
            ' InvalidOperationException, so callers should test HasValue first.
            Me.ReportPropertyChanging("idAgente")
            Me._idAgente = StructuralObject.SetValidValue(value, "idAgente")
            Me.ReportPropertyChanged("idAgente")
        End Set
    End Property
    Private _idAgente As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idSubagente() As Nullable(Of Integer)
        Get
            Return Me._idSubagente
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Held independently of idAgente; the class does not check that the two agree or that
            ' one is present whenever the other is.
            Me.ReportPropertyChanging("idSubagente")
            Me._idSubagente = StructuralObject.SetValidValue(value, "idSubagente")
            Me.ReportPropertyChanged("idSubagente")
        End Set
    End Property
    Private _idSubagente As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idReciboAsociado() As Nullable(Of Integer)
        Get
            Return Me._idReciboAsociado
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Only the integer is stored; this class has no navigation property, so any related
            ' row has to be fetched with a separate query.
            Me.ReportPropertyChanging("idReciboAsociado")
            Me._idReciboAsociado = StructuralObject.SetValidValue(value, "idReciboAsociado")
            Me.ReportPropertyChanged("idReciboAsociado")
        End Set
    End Property
    Private _idReciboAsociado As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idTipoPago() As Nullable(Of Integer)
        Get
            Return Me._idTipoPago
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Same unguarded pattern as the other nullable identifiers: any assignment, including
            ' Nothing over Nothing, raises both notifications.
            Me.ReportPropertyChanging("idTipoPago")
            Me._idTipoPago = StructuralObject.SetValidValue(value, "idTipoPago")
            Me.ReportPropertyChanged("idTipoPago")
        End Set
    End Property
    Private _idTipoPago As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idRemesa() As Nullable(Of Integer)
        Get
            Return Me._idRemesa
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Stored separately from FechaRemesa; setting this identifier leaves that date
            ' untouched and the reverse holds too.
            Me.ReportPropertyChanging("idRemesa")
            Me._idRemesa = StructuralObject.SetValidValue(value, "idRemesa")
            Me.ReportPropertyChanged("idRemesa")
        End Set
    End Property
    Private _idRemesa As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idDuracion() As Nullable(Of Integer)
        Get
            Return Me._idDuracion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' No range check: zero and negative integers are accepted and stored as given.
            Me.ReportPropertyChanging("idDuracion")
            Me._idDuracion = StructuralObject.SetValidValue(value, "idDuracion")
            Me.ReportPropertyChanged("idDuracion")
        End Set
    End Property
    Private _idDuracion As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idTipo() As Integer
        Get
            Return Me._idTipo
        End Get
        Set(ByVal value As Integer)
            ' Same guard as the other key members. Because idTipo is one part of the five-member
            ' key, two rows sharing idRecibo but differing in idTipo are distinct entities to the
            ' context and are tracked separately.
            If Me._idTipo <> value Then
                Me.ReportPropertyChanging("idTipo")
                Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
                Me.ReportPropertyChanged("idTipo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0 like the other integer key fields, so a factory call passing 0 leaves it
    ''' unreported but correct.
    ''' </summary>
    Private _idTipo As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaExpedicion() As Nullable(Of Date)
        Get
            Return Me._FechaExpedicion
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Nothing means no value. In Visual Basic a comparison involving a Nothing nullable
            ' date yields Nothing rather than True or False, and an If treats that as False, so
            ' filters on this property should test HasValue explicitly.
            Me.ReportPropertyChanging("FechaExpedicion")
            Me._FechaExpedicion = StructuralObject.SetValidValue(value, "FechaExpedicion")
            Me.ReportPropertyChanged("FechaExpedicion")
        End Set
    End Property
    Private _FechaExpedicion As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property FechaEfecto() As Date
        Get
            Return Me._FechaEfecto
        End Get
        Set(ByVal value As Date)
            ' Date inequality compares the full value including time of day, so the same calendar
            ' day with a different time counts as a change and, on a tracked entity, as a key
            ' edit.
            If Me._FechaEfecto <> value Then
                Me.ReportPropertyChanging("FechaEfecto")
                Me._FechaEfecto = StructuralObject.SetValidValue(value, "FechaEfecto")
                Me.ReportPropertyChanged("FechaEfecto")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Holds Date.MinValue rather than Nothing on a new instance, because key dates are plain
    ''' non-nullable Date.
    ''' </summary>
    Private _FechaEfecto As Date

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property FechaVencimiento() As Date
        Get
            Return Me._FechaVencimiento
        End Get
        Set(ByVal value As Date)
            ' Together with FechaEfecto this forms part of the composite key. The class does not
            ' check the order of the two dates, so a value earlier than FechaEfecto is accepted.
            If Me._FechaVencimiento <> value Then
                Me.ReportPropertyChanging("FechaVencimiento")
                Me._FechaVencimiento = StructuralObject.SetValidValue(value, "FechaVencimiento")
                Me.ReportPropertyChanged("FechaVencimiento")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts at Date.MinValue; the factory overwrites it with its fourth argument.
    ''' </summary>
    Private _FechaVencimiento As Date

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaPago() As Nullable(Of Date)
        Get
            Return Me._FechaPago
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' No guard here, so setting Nothing over an existing Nothing still marks the member as
            ' changed in the tracker.
            Me.ReportPropertyChanging("FechaPago")
            Me._FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            Me.ReportPropertyChanged("FechaPago")
        End Set
    End Property
    Private _FechaPago As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaDevolucionBanco() As Nullable(Of Date)
        Get
            Return Me._FechaDevolucionBanco
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Independent of every other date in the class; no ordering against FechaPago or
            ' FechaEfecto is enforced.
            Me.ReportPropertyChanging("FechaDevolucionBanco")
            Me._FechaDevolucionBanco = StructuralObject.SetValidValue(value, "FechaDevolucionBanco")
            Me.ReportPropertyChanged("FechaDevolucionBanco")
        End Set
    End Property
    Private _FechaDevolucionBanco As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idCausaDevolucion() As Nullable(Of Integer)
        Get
            Return Me._idCausaDevolucion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nothing ties this identifier to the date above, so either one can be set, cleared or
            ' left as Nothing without the other.
            Me.ReportPropertyChanging("idCausaDevolucion")
            Me._idCausaDevolucion = StructuralObject.SetValidValue(value, "idCausaDevolucion")
            Me.ReportPropertyChanged("idCausaDevolucion")
        End Set
    End Property
    Private _idCausaDevolucion As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Stored on its own; assigning it does not clear or fill idCausaBaja or CausaBaja.
            Me.ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idCausaBaja() As Nullable(Of Integer)
        Get
            Return Me._idCausaBaja
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' The identifier here and the CausaBaja text further down are separate columns that
            ' this class never keeps in step.
            Me.ReportPropertyChanging("idCausaBaja")
            Me._idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            Me.ReportPropertyChanged("idCausaBaja")
        End Set
    End Property
    Private _idCausaBaja As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaFacturacion() As Nullable(Of Date)
        Get
            Return Me._FechaFacturacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Independent nullable date; idAsientoFacturacion is not updated when this changes.
            Me.ReportPropertyChanging("FechaFacturacion")
            Me._FechaFacturacion = StructuralObject.SetValidValue(value, "FechaFacturacion")
            Me.ReportPropertyChanged("FechaFacturacion")
        End Set
    End Property
    Private _FechaFacturacion As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaCartaRemesaCobroDirecto() As Nullable(Of Date)
        Get
            Return Me._FechaCartaRemesaCobroDirecto
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' One of several nullable dates with identical setter logic; each is written and
            ' reported on its own, with no relation enforced between them.
            Me.ReportPropertyChanging("FechaCartaRemesaCobroDirecto")
            Me._FechaCartaRemesaCobroDirecto = StructuralObject.SetValidValue(value, "FechaCartaRemesaCobroDirecto")
            Me.ReportPropertyChanged("FechaCartaRemesaCobroDirecto")
        End Set
    End Property
    Private _FechaCartaRemesaCobroDirecto As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaCartaDevuelto() As Nullable(Of Date)
        Get
            Return Me._FechaCartaDevuelto
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Same independent pattern: no link to FechaDevolucionBanco or idCausaDevolucion is
            ' maintained here.
            Me.ReportPropertyChanging("FechaCartaDevuelto")
            Me._FechaCartaDevuelto = StructuralObject.SetValidValue(value, "FechaCartaDevuelto")
            Me.ReportPropertyChanged("FechaCartaDevuelto")
        End Set
    End Property
    Private _FechaCartaDevuelto As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaCartaImperativoLegal() As Nullable(Of Date)
        Get
            Return Me._FechaCartaImperativoLegal
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Stored as assigned; setting it has no effect on any other date in the class.
            Me.ReportPropertyChanging("FechaCartaImperativoLegal")
            Me._FechaCartaImperativoLegal = StructuralObject.SetValidValue(value, "FechaCartaImperativoLegal")
            Me.ReportPropertyChanged("FechaCartaImperativoLegal")
        End Set
    End Property
    Private _FechaCartaImperativoLegal As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaCartaAvisoAgente() As Nullable(Of Date)
        Get
            Return Me._FechaCartaAvisoAgente
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Independent of idAgente and the agent text columns; no consistency between them is
            ' checked.
            Me.ReportPropertyChanging("FechaCartaAvisoAgente")
            Me._FechaCartaAvisoAgente = StructuralObject.SetValidValue(value, "FechaCartaAvisoAgente")
            Me.ReportPropertyChanged("FechaCartaAvisoAgente")
        End Set
    End Property
    Private _FechaCartaAvisoAgente As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaCartaEnvioRecibo() As Nullable(Of Date)
        Get
            Return Me._FechaCartaEnvioRecibo
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Same unguarded nullable date pattern; reassigning the same value still reports a
            ' change.
            Me.ReportPropertyChanging("FechaCartaEnvioRecibo")
            Me._FechaCartaEnvioRecibo = StructuralObject.SetValidValue(value, "FechaCartaEnvioRecibo")
            Me.ReportPropertyChanged("FechaCartaEnvioRecibo")
        End Set
    End Property
    Private _FechaCartaEnvioRecibo As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaImpresionTalon() As Nullable(Of Date)
        Get
            Return Me._FechaImpresionTalon
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Stored independently of FechaImpresionRecibo; the two dates may be set in either
            ' order or one without the other.
            Me.ReportPropertyChanging("FechaImpresionTalon")
            Me._FechaImpresionTalon = StructuralObject.SetValidValue(value, "FechaImpresionTalon")
            Me.ReportPropertyChanged("FechaImpresionTalon")
        End Set
    End Property
    Private _FechaImpresionTalon As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaImpresionRecibo() As Nullable(Of Date)
        Get
            Return Me._FechaImpresionRecibo
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Same independent nullable date pattern as the other dates in this class.
            Me.ReportPropertyChanging("FechaImpresionRecibo")
            Me._FechaImpresionRecibo = StructuralObject.SetValidValue(value, "FechaImpresionRecibo")
            Me.ReportPropertyChanged("FechaImpresionRecibo")
        End Set
    End Property
    Private _FechaImpresionRecibo As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Observaciones")
            ' Free text kept exactly as assigned; this setter applies no length limit, so any cap
            ' must be checked by the caller before assignment.
            Me._Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property PrimaNeta() As Nullable(Of Double)
        Get
            ' Amounts are Nullable(Of Double), binary floating point, so decimal fractions such as
            ' 0.1 are not held exactly. Adding several of these properties in code can differ by a
            ' tiny amount from a total stored elsewhere, so compare with a tolerance.
            Return Me._PrimaNeta
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("PrimaNeta")
            Me._PrimaNeta = StructuralObject.SetValidValue(value, "PrimaNeta")
            Me.ReportPropertyChanged("PrimaNeta")
        End Set
    End Property
    Private _PrimaNeta As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property BonificacionORecargo() As Nullable(Of Double)
        Get
            Return Me._BonificacionORecargo
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("BonificacionORecargo")
            ' Stored as given: the class neither restricts the sign nor applies this value to any
            ' total.
            Me._BonificacionORecargo = StructuralObject.SetValidValue(value, "BonificacionORecargo")
            Me.ReportPropertyChanged("BonificacionORecargo")
        End Set
    End Property
    Private _BonificacionORecargo As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Consorcio() As Nullable(Of Double)
        Get
            Return Me._Consorcio
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("Consorcio")
            ' Independent amount; changing it leaves TotalRecibo and every other amount untouched.
            Me._Consorcio = StructuralObject.SetValidValue(value, "Consorcio")
            Me.ReportPropertyChanged("Consorcio")
        End Set
    End Property
    Private _Consorcio As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Impuesto() As Nullable(Of Double)
        Get
            Return Me._Impuesto
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("Impuesto")
            ' Same unguarded pattern; Nothing is a valid value and is distinct from 0.
            Me._Impuesto = StructuralObject.SetValidValue(value, "Impuesto")
            Me.ReportPropertyChanged("Impuesto")
        End Set
    End Property
    Private _Impuesto As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property RecargoExterno() As Nullable(Of Double)
        Get
            Return Me._RecargoExterno
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("RecargoExterno")
            ' Separate from the other external surcharge amount further down; the two are never
            ' synchronized here.
            Me._RecargoExterno = StructuralObject.SetValidValue(value, "RecargoExterno")
            Me.ReportPropertyChanged("RecargoExterno")
        End Set
    End Property
    Private _RecargoExterno As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property TotalRecibo() As Nullable(Of Double)
        Get
            Return Me._TotalRecibo
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("TotalRecibo")
            ' Stored, not computed. With PrimaNeta 100, Impuesto 6 and Consorcio 1 assigned,
            ' TotalRecibo stays whatever was last assigned, which is Nothing on a new instance,
            ' until a caller sets it explicitly.
            Me._TotalRecibo = StructuralObject.SetValidValue(value, "TotalRecibo")
            Me.ReportPropertyChanged("TotalRecibo")
        End Set
    End Property
    Private _TotalRecibo As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property ComisionReciboPrimaNeta() As Nullable(Of Double)
        Get
            Return Me._ComisionReciboPrimaNeta
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("ComisionReciboPrimaNeta")
            ' Held independently of PorcentajeReciboPrimaNeta and PrimaNeta; no multiplication
            ' links them.
            Me._ComisionReciboPrimaNeta = StructuralObject.SetValidValue(value, "ComisionReciboPrimaNeta")
            Me.ReportPropertyChanged("ComisionReciboPrimaNeta")
        End Set
    End Property
    Private _ComisionReciboPrimaNeta As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property PorcentajeReciboPrimaNeta() As Nullable(Of Double)
        Get
            Return Me._PorcentajeReciboPrimaNeta
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeReciboPrimaNeta")
            ' Setting this to 10 while PrimaNeta is 200 does not make ComisionReciboPrimaNeta 20;
            ' both are plain stored values and must be set by the caller.
            Me._PorcentajeReciboPrimaNeta = StructuralObject.SetValidValue(value, "PorcentajeReciboPrimaNeta")
            Me.ReportPropertyChanged("PorcentajeReciboPrimaNeta")
        End Set
    End Property
    Private _PorcentajeReciboPrimaNeta As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property TotalComision() As Nullable(Of Double)
        Get
            Return Me._TotalComision
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("TotalComision")
            ' Stored as assigned rather than summed from the commission amounts above, so it can
            ' disagree with them if only some are updated.
            Me._TotalComision = StructuralObject.SetValidValue(value, "TotalComision")
            Me.ReportPropertyChanged("TotalComision")
        End Set
    End Property
    Private _TotalComision As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property PorcentajeComisionAgente() As Nullable(Of Double)
        Get
            Return Me._PorcentajeComisionAgente
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeComisionAgente")
            ' Independent of ComisionAgente: with this at 5 and any base amount, ComisionAgente
            ' keeps its own stored value.
            Me._PorcentajeComisionAgente = StructuralObject.SetValidValue(value, "PorcentajeComisionAgente")
            Me.ReportPropertyChanged("PorcentajeComisionAgente")
        End Set
    End Property
    Private _PorcentajeComisionAgente As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property ComisionAgente() As Nullable(Of Double)
        Get
            Return Me._ComisionAgente
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("ComisionAgente")
            ' Plain stored amount; changing PorcentajeComisionAgente or BaseComisionAgente never
            ' recalculates it.
            Me._ComisionAgente = StructuralObject.SetValidValue(value, "ComisionAgente")
            Me.ReportPropertyChanged("ComisionAgente")
        End Set
    End Property
    Private _ComisionAgente As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property ComisionSeltefenPrimaNeta() As Nullable(Of Double)
        Get
            Return Me._ComisionSeltefenPrimaNeta
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("ComisionSeltefenPrimaNeta")
            ' Independent amount; changing it leaves the related total property further down
            ' untouched.
            Me._ComisionSeltefenPrimaNeta = StructuralObject.SetValidValue(value, "ComisionSeltefenPrimaNeta")
            Me.ReportPropertyChanged("ComisionSeltefenPrimaNeta")
        End Set
    End Property
    Private _ComisionSeltefenPrimaNeta As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property SeltefenRecargoExterno() As Nullable(Of Double)
        Get
            Return Me._SeltefenRecargoExterno
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("SeltefenRecargoExterno")
            ' Same unguarded nullable amount pattern; Nothing remains distinct from 0.
            Me._SeltefenRecargoExterno = StructuralObject.SetValidValue(value, "SeltefenRecargoExterno")
            Me.ReportPropertyChanged("SeltefenRecargoExterno")
        End Set
    End Property
    Private _SeltefenRecargoExterno As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property SeltefenComisionConsorcio() As Nullable(Of Double)
        Get
            Return Me._SeltefenComisionConsorcio
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("SeltefenComisionConsorcio")
            ' Stored on its own; Consorcio is not read or changed when this is set.
            Me._SeltefenComisionConsorcio = StructuralObject.SetValidValue(value, "SeltefenComisionConsorcio")
            Me.ReportPropertyChanged("SeltefenComisionConsorcio")
        End Set
    End Property
    Private _SeltefenComisionConsorcio As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property SeltefenComisionTotal() As Nullable(Of Double)
        Get
            Return Me._SeltefenComisionTotal
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("SeltefenComisionTotal")
            ' Not recomputed from ComisionSeltefenPrimaNeta, SeltefenRecargoExterno or
            ' SeltefenComisionConsorcio. Each of these holds its own value.
            Me._SeltefenComisionTotal = StructuralObject.SetValidValue(value, "SeltefenComisionTotal")
            Me.ReportPropertyChanged("SeltefenComisionTotal")
        End Set
    End Property
    Private _SeltefenComisionTotal As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property IBAN() As String
        Get
            Return Me._IBAN
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("IBAN")
            ' Kept as plain text exactly as assigned: the setter does no checksum, spacing or case
            ' normalisation, so the same account written in two forms compares as two different
            ' strings.
            Me._IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            Me.ReportPropertyChanged("IBAN")
        End Set
    End Property
    Private _IBAN As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property idPoliza() As Integer
        Get
            Return Me._idPoliza
        End Get
        Set(ByVal value As Integer)
            ' Last of the five key members. On a detached instance a change from 0 is simply
            ' reported; on an entity tracked by a context a different value is a key edit, which
            ' the tracker refuses.
            If Me._idPoliza <> value Then
                Me.ReportPropertyChanging("idPoliza")
                Me._idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
                Me.ReportPropertyChanged("idPoliza")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0; the factory overwrites it with its fifth argument.
    ''' </summary>
    Private _idPoliza As Integer

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property BaseComisionAgente() As Nullable(Of Double)
        Get
            Return Me._BaseComisionAgente
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("BaseComisionAgente")
            ' The base and its percentage are stored separately from ComisionAgente. A base of 500
            ' with a percentage of 4 does not produce 20 anywhere in this class.
            Me._BaseComisionAgente = StructuralObject.SetValidValue(value, "BaseComisionAgente")
            Me.ReportPropertyChanged("BaseComisionAgente")
        End Set
    End Property
    Private _BaseComisionAgente As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property PorcentajeBaseComisionAgente() As Nullable(Of Double)
        Get
            Return Me._PorcentajeBaseComisionAgente
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeBaseComisionAgente")
            ' Same independent pattern; the scale of the percentage is not checked, so any Double,
            ' including negatives, is accepted.
            Me._PorcentajeBaseComisionAgente = StructuralObject.SetValidValue(value, "PorcentajeBaseComisionAgente")
            Me.ReportPropertyChanged("PorcentajeBaseComisionAgente")
        End Set
    End Property
    Private _PorcentajeBaseComisionAgente As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property PorcentajeComisionPrevista() As Nullable(Of Double)
        Get
            Return Me._PorcentajeComisionPrevista
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("PorcentajeComisionPrevista")
            ' Stored independently of ComisionPrevista; nothing multiplies it against a base here.
            Me._PorcentajeComisionPrevista = StructuralObject.SetValidValue(value, "PorcentajeComisionPrevista")
            Me.ReportPropertyChanged("PorcentajeComisionPrevista")
        End Set
    End Property
    Private _PorcentajeComisionPrevista As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property ComisionPrevista() As Nullable(Of Double)
        Get
            Return Me._ComisionPrevista
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("ComisionPrevista")
            ' Plain stored amount; changing PorcentajeComisionPrevista never recalculates it.
            Me._ComisionPrevista = StructuralObject.SetValidValue(value, "ComisionPrevista")
            Me.ReportPropertyChanged("ComisionPrevista")
        End Set
    End Property
    Private _ComisionPrevista As Nullable(Of Double)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idSituacion() As Nullable(Of Integer)
        Get
            Return Me._idSituacion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idSituacion")
            ' The identifier here and the Situacion text further down are separate columns;
            ' setting one leaves the other as it was.
            Me._idSituacion = StructuralObject.SetValidValue(value, "idSituacion")
            Me.ReportPropertyChanged("idSituacion")
        End Set
    End Property
    Private _idSituacion As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaRecepcionCia() As Nullable(Of Date)
        Get
            Return Me._FechaRecepcionCia
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaRecepcionCia")
            ' Independent nullable date with the same unguarded setter as the others.
            Me._FechaRecepcionCia = StructuralObject.SetValidValue(value, "FechaRecepcionCia")
            Me.ReportPropertyChanged("FechaRecepcionCia")
        End Set
    End Property
    Private _FechaRecepcionCia As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property CodigoRecibo() As String
        Get
            Return Me._CodigoRecibo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodigoRecibo")
            ' A second text column alongside NumeroRecibo; the class does not relate the two or
            ' check that they agree.
            Me._CodigoRecibo = StructuralObject.SetValidValue(value, True, "CodigoRecibo")
            Me.ReportPropertyChanged("CodigoRecibo")
        End Set
    End Property
    Private _CodigoRecibo As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idAsientoFacturacion() As Nullable(Of Integer)
        Get
            Return Me._idAsientoFacturacion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idAsientoFacturacion")
            ' Only the integer is stored; no related record is loaded or validated by this class.
            Me._idAsientoFacturacion = StructuralObject.SetValidValue(value, "idAsientoFacturacion")
            Me.ReportPropertyChanged("idAsientoFacturacion")
        End Set
    End Property
    Private _idAsientoFacturacion As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property idAsientoDevueltoBanco() As Nullable(Of Integer)
        Get
            Return Me._idAsientoDevueltoBanco
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idAsientoDevueltoBanco")
            ' Stored independently of FechaAsientoDevueltoBanco; either can be present without the
            ' other.
            Me._idAsientoDevueltoBanco = StructuralObject.SetValidValue(value, "idAsientoDevueltoBanco")
            Me.ReportPropertyChanged("idAsientoDevueltoBanco")
        End Set
    End Property
    Private _idAsientoDevueltoBanco As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaAsientoDevueltoBanco() As Nullable(Of Date)
        Get
            Return Me._FechaAsientoDevueltoBanco
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaAsientoDevueltoBanco")
            ' Same independent nullable date pattern as the other dates in this class.
            Me._FechaAsientoDevueltoBanco = StructuralObject.SetValidValue(value, "FechaAsientoDevueltoBanco")
            Me.ReportPropertyChanged("FechaAsientoDevueltoBanco")
        End Set
    End Property
    Private _FechaAsientoDevueltoBanco As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Compania() As String
        Get
            Return Me._Compania
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Compania")
            ' The text here and CodigoCia are separate columns; neither is derived from the other.
            Me._Compania = StructuralObject.SetValidValue(value, True, "Compania")
            Me.ReportPropertyChanged("Compania")
        End Set
    End Property
    Private _Compania As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property CodigoCia() As String
        Get
            Return Me._CodigoCia
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodigoCia")
            ' Kept exactly as assigned, with no trimming or case change.
            Me._CodigoCia = StructuralObject.SetValidValue(value, True, "CodigoCia")
            Me.ReportPropertyChanged("CodigoCia")
        End Set
    End Property
    Private _CodigoCia As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Ramo() As String
        Get
            Return Me._Ramo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Ramo")
            ' Independent of FamiliaRamo; the class never checks that the pair is consistent.
            Me._Ramo = StructuralObject.SetValidValue(value, True, "Ramo")
            Me.ReportPropertyChanged("Ramo")
        End Set
    End Property
    Private _Ramo As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FamiliaRamo() As String
        Get
            Return Me._FamiliaRamo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("FamiliaRamo")
            ' Same nullable text pattern: Nothing is stored as is and reassignment always reports
            ' a change.
            Me._FamiliaRamo = StructuralObject.SetValidValue(value, True, "FamiliaRamo")
            Me.ReportPropertyChanged("FamiliaRamo")
        End Set
    End Property
    Private _FamiliaRamo As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Tomador() As String
        Get
            Return Me._Tomador
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Tomador")
            ' Stored separately from CIFTomador and the contact columns that follow; no
            ' cross-checks are made.
            Me._Tomador = StructuralObject.SetValidValue(value, True, "Tomador")
            Me.ReportPropertyChanged("Tomador")
        End Set
    End Property
    Private _Tomador As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property CIFTomador() As String
        Get
            Return Me._CIFTomador
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CIFTomador")
            ' Plain text with no format or checksum check in this setter.
            Me._CIFTomador = StructuralObject.SetValidValue(value, True, "CIFTomador")
            Me.ReportPropertyChanged("CIFTomador")
        End Set
    End Property
    Private _CIFTomador As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Telefono1Tomador() As String
        Get
            Return Me._Telefono1Tomador
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Telefono1Tomador")
            ' Stored as given; Telefono1Tomador and Telefono2Tomador may hold the same text, since
            ' no uniqueness or format rule exists here.
            Me._Telefono1Tomador = StructuralObject.SetValidValue(value, True, "Telefono1Tomador")
            Me.ReportPropertyChanged("Telefono1Tomador")
        End Set
    End Property
    Private _Telefono1Tomador As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Telefono2Tomador() As String
        Get
            Return Me._Telefono2Tomador
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Telefono2Tomador")
            ' Independent of Telefono1Tomador; either may be Nothing.
            Me._Telefono2Tomador = StructuralObject.SetValidValue(value, True, "Telefono2Tomador")
            Me.ReportPropertyChanged("Telefono2Tomador")
        End Set
    End Property
    Private _Telefono2Tomador As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property EmailTomador() As String
        Get
            Return Me._EmailTomador
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("EmailTomador")
            ' Kept exactly as assigned; the setter applies no address format check.
            Me._EmailTomador = StructuralObject.SetValidValue(value, True, "EmailTomador")
            Me.ReportPropertyChanged("EmailTomador")
        End Set
    End Property
    Private _EmailTomador As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaMandato() As Nullable(Of Date)
        Get
            Return Me._FechaMandato
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaMandato")
            ' Independent nullable date; no relation to IBAN or FechaEfecto is enforced.
            Me._FechaMandato = StructuralObject.SetValidValue(value, "FechaMandato")
            Me.ReportPropertyChanged("FechaMandato")
        End Set
    End Property
    Private _FechaMandato As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property PlazoRetornoComision() As Nullable(Of Integer)
        Get
            Return Me._PlazoRetornoComision
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("PlazoRetornoComision")
            ' Whole number with no range check; zero and negative values are stored as given.
            Me._PlazoRetornoComision = StructuralObject.SetValidValue(value, "PlazoRetornoComision")
            Me.ReportPropertyChanged("PlazoRetornoComision")
        End Set
    End Property
    Private _PlazoRetornoComision As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property CausaBaja() As String
        Get
            Return Me._CausaBaja
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CausaBaja")
            ' Text kept separately from idCausaBaja; updating one never updates the other.
            Me._CausaBaja = StructuralObject.SetValidValue(value, True, "CausaBaja")
            Me.ReportPropertyChanged("CausaBaja")
        End Set
    End Property
    Private _CausaBaja As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Situacion() As String
        Get
            Return Me._Situacion
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Situacion")
            ' Text kept separately from idSituacion; the class does not keep them in step.
            Me._Situacion = StructuralObject.SetValidValue(value, True, "Situacion")
            Me.ReportPropertyChanged("Situacion")
        End Set
    End Property
    Private _Situacion As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property TipoRecibo() As String
        Get
            Return Me._TipoRecibo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("TipoRecibo")
            ' Stored independently of the key member idTipo. Changing this string never touches
            ' the entity key, so it carries no key-edit restriction on a tracked entity.
            Me._TipoRecibo = StructuralObject.SetValidValue(value, True, "TipoRecibo")
            Me.ReportPropertyChanged("TipoRecibo")
        End Set
    End Property
    Private _TipoRecibo As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property NumeroPoliza() As String
        Get
            Return Me._NumeroPoliza
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("NumeroPoliza")
            ' Text kept alongside the key member idPoliza but never compared with it; editing it
            ' is an ordinary change on a tracked entity.
            Me._NumeroPoliza = StructuralObject.SetValidValue(value, True, "NumeroPoliza")
            Me.ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property
    Private _NumeroPoliza As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property NumeroSuplemento() As Nullable(Of Integer)
        Get
            Return Me._NumeroSuplemento
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("NumeroSuplemento")
            ' Nullable whole number with no range check; Nothing and 0 are distinct values.
            Me._NumeroSuplemento = StructuralObject.SetValidValue(value, "NumeroSuplemento")
            Me.ReportPropertyChanged("NumeroSuplemento")
        End Set
    End Property
    Private _NumeroSuplemento As Nullable(Of Integer)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property BienesAsegurados() As String
        Get
            Return Me._BienesAsegurados
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("BienesAsegurados")
            ' Free text with no length limit applied by this setter.
            Me._BienesAsegurados = StructuralObject.SetValidValue(value, True, "BienesAsegurados")
            Me.ReportPropertyChanged("BienesAsegurados")
        End Set
    End Property
    Private _BienesAsegurados As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Matricula() As String
        Get
            Return Me._Matricula
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Matricula")
            ' Kept exactly as assigned, with no normalisation of spacing or case.
            Me._Matricula = StructuralObject.SetValidValue(value, True, "Matricula")
            Me.ReportPropertyChanged("Matricula")
        End Set
    End Property
    Private _Matricula As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Coberturas() As String
        Get
            Return Me._Coberturas
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Coberturas")
            ' Free text with the same unguarded nullable pattern as the other strings.
            Me._Coberturas = StructuralObject.SetValidValue(value, True, "Coberturas")
            Me.ReportPropertyChanged("Coberturas")
        End Set
    End Property
    Private _Coberturas As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property CodigoAgente() As String
        Get
            Return Me._CodigoAgente
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodigoAgente")
            ' The code here and the Agente text are separate columns, and neither is checked
            ' against idAgente.
            Me._CodigoAgente = StructuralObject.SetValidValue(value, True, "CodigoAgente")
            Me.ReportPropertyChanged("CodigoAgente")
        End Set
    End Property
    Private _CodigoAgente As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property Agente() As String
        Get
            Return Me._Agente
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Agente")
            ' Stored on its own; assigning it does not touch CodigoAgente or idAgente.
            Me._Agente = StructuralObject.SetValidValue(value, True, "Agente")
            Me.ReportPropertyChanged("Agente")
        End Set
    End Property
    Private _Agente As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property SubAgente() As String
        Get
            Return Me._SubAgente
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("SubAgente")
            ' Independent of idSubagente and CodigoSubAgente; no consistency between them is
            ' enforced.
            Me._SubAgente = StructuralObject.SetValidValue(value, True, "SubAgente")
            Me.ReportPropertyChanged("SubAgente")
        End Set
    End Property
    Private _SubAgente As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property CodigoSubAgente() As String
        Get
            Return Me._CodigoSubAgente
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodigoSubAgente")
            ' Same nullable text pattern: Nothing is allowed and any assignment reports a change.
            Me._CodigoSubAgente = StructuralObject.SetValidValue(value, True, "CodigoSubAgente")
            Me.ReportPropertyChanged("CodigoSubAgente")
        End Set
    End Property
    Private _CodigoSubAgente As String

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaLiquidacionCia() As Nullable(Of Date)
        Get
            Return Me._FechaLiquidacionCia
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaLiquidacionCia")
            ' Independent nullable date; no order against FechaRecepcionCia is checked.
            Me._FechaLiquidacionCia = StructuralObject.SetValidValue(value, "FechaLiquidacionCia")
            Me.ReportPropertyChanged("FechaLiquidacionCia")
        End Set
    End Property
    Private _FechaLiquidacionCia As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaDescobroCia() As Nullable(Of Date)
        Get
            Return Me._FechaDescobroCia
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaDescobroCia")
            ' Stored on its own, with no link to FechaLiquidacionCia.
            Me._FechaDescobroCia = StructuralObject.SetValidValue(value, "FechaDescobroCia")
            Me.ReportPropertyChanged("FechaDescobroCia")
        End Set
    End Property
    Private _FechaDescobroCia As Nullable(Of Date)

    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True), _
     DataMemberAttribute()> _
    Public Property FechaRemesa() As Nullable(Of Date)
        Get
            Return Me._FechaRemesa
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaRemesa")
            ' Kept separately from idRemesa; assigning either leaves the other exactly as it was.
            Me._FechaRemesa = StructuralObject.SetValidValue(value, "FechaRemesa")
            Me.ReportPropertyChanged("FechaRemesa")
        End Set
    End Property
    Private _FechaRemesa As Nullable(Of Date)

#End Region

End Class
