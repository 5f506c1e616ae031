' Holds one row of the vf_liquidacionesrecibosextendidas entity type as an Entity Framework
' EntityObject: one non-nullable Integer key, a long run of nullable Integer, Double, Date and
' String columns, and three read-only values derived from some of them. Each stored property keeps
' its value in a private field, and its setter runs ReportPropertyChanging,
' StructuralObject.SetValidValue, the field write and ReportPropertyChanged in that order. The
' derived properties reread the fields on each call and cache nothing. The shared factory fills
' only the key, so the totals and the description must be assigned or loaded before the derived
' values are read.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity for the EDM type vf_liquidacionesrecibosextendidas in gestionseltefenModel. Every
''' stored column below is both an EdmScalarProperty and a DataMember. The three computed
''' properties carry neither attribute, so Entity Framework does not map them and the
''' DataContract serializer does not send them. A WCF client receives only the raw fields and
''' has these values only if its own copy of the type computes them again. IsReference:=True
''' makes the serializer keep object identity, so an instance reached twice in one graph is
''' written once and referenced after that.
''' </summary>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="vf_liquidacionesrecibosextendidas"),
 Serializable(),
 DataContract(IsReference:=True)>
Public Class vf_liquidacionesrecibosextendidas
    Inherits EntityObject
    ''' <summary>
    ''' The property has no As clause, so it is typed Object and callers get a boxed Boolean.
    ''' Using it in a Boolean context relies on late conversion. Declaring it As Boolean changes
    ''' the public signature seen by every caller.
    ''' </summary>
    Public ReadOnly Property EsDescobro
        Get
            ' True only when DescripcionTipoLiquidacion matches the literal "DESCOBRO" under
            ' the project's Option Compare setting. Under the default binary mode, case and
            ' surrounding spaces must match exactly. A Nothing description compares as an
            ' empty string, so the result is False and nothing is thrown.
            Return Me.DescripcionTipoLiquidacion = "DESCOBRO"
        End Get
    End Property
    ''' <summary>
    ''' Net amount for the insurer: TotalRecibo minus TotalComision, rounded. The result is a
    ''' plain Double, not Nullable, so a missing total has no value to return. Callers that may
    ''' see incomplete rows must check HasValue on both totals first. ComisionAgente,
    ''' SeltefenComisionTotal and the other commission fields never enter this figure.
    ''' </summary>
    Public ReadOnly Property LiquidoCia As Double
        Get
            ' TotalRecibo and TotalComision are read with .Value, so this throws
            ' InvalidOperationException when either one is Nothing. That includes an instance
            ' made by the factory below before both totals are set. Rounding is to two
            ' decimals with halves pushed away from zero. For example, 120.25 - 15.125 =
            ' 105.125 gives 105.13 here, where the default banker's rounding would give
            ' 105.12. A negative result of the same size gives -105.13.
            Return Math.Round(TotalRecibo.Value - TotalComision.Value, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    ''' <summary>
    ''' Computed on every read from idLiquidacionCia and DescripcionTipoLiquidacion. Assigning
    ''' either of those raises PropertyChanged only under its own name, so a data-bound view
    ''' listening for "LiquidacionTipo" is not told that the label changed and keeps showing the old
    ''' text until it reads the property again. The same holds for EsDescobro and LiquidoCia, whose
    ''' source setters also report only their own names.
    ''' </summary>
    Public ReadOnly Property LiquidacionTipo As String
        Get
            ' Nullable ToString returns an empty string when idLiquidacionCia has no value,
            ' and & turns a Nothing description into an empty string. So this never throws,
            ' and with no id the label simply begins with the space. For example, id 57 with
            ' description "DESCOBRO" gives "57 DESCOBRO".
            Return idLiquidacionCia.ToString & " " & DescripcionTipoLiquidacion
        End Get
    End Property


    ''' <summary>
    ''' Sets only the entity key and leaves every other property as Nothing. On the returned
    ''' instance, LiquidoCia throws and EsDescobro is False until the totals and the description
    ''' are filled in.
    ''' </summary>
    Public Shared Function Createvf_liquidacionesrecibosextendidas(idLiquidacionesCiaRecibo As Integer) As vf_liquidacionesrecibosextendidas
        ' The key field starts at 0 in a new instance, so the setter's equality check decides what
        ' happens next: a call with 0 finds 0 equal to 0, raises no notifications and stores
        ' nothing, while a call with 42 raises the Changing and Changed pair once and stores 42.
        Dim vf_liquidacionesrecibosextendidas As New vf_liquidacionesrecibosextendidas()
        ' This goes through the public setter, so the key gets the same equality check and
        ' change notifications as any later assignment.
        vf_liquidacionesrecibosextendidas.idLiquidacionesCiaRecibo = idLiquidacionesCiaRecibo
        ' The instance is not attached to any ObjectContext and belongs to no entity set yet; the
        ' caller has to add it before Entity Framework tracks it or writes it to the store.
        Return vf_liquidacionesrecibosextendidas
    End Function

#Region "Primitive Properties"
    ''' <summary>
    ''' This is the only key property and the only non-nullable one. Entity Framework identifies
    ''' a row of this type by this value alone.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False),
     DataMember()>
    Public Property idLiquidacionesCiaRecibo As Integer
        Get
            ' Returns the backing field as it stands; an instance built with New and never
            ' assigned reports 0 here.
            Return _idLiquidacionesCiaRecibo
        End Get
        Set
            ' This is the only setter with an equality check. Assigning the key its current
            ' value raises no notifications, while every other setter below reports even an
            ' unchanged value.
            If _idLiquidacionesCiaRecibo <> value Then
                ' Entity Framework expects ReportPropertyChanging before the field is written
                ' and ReportPropertyChanged after it, both naming the same EDM property. Every
                ' setter in this class repeats this order, and the name string must be spelled
                ' exactly as the property in the model.
                ReportPropertyChanging("idLiquidacionesCiaRecibo")
                ' For a non-nullable Integer, SetValidValue has no Nothing to reject and hands
                ' the value back for storage.
                _idLiquidacionesCiaRecibo = StructuralObject.SetValidValue(value, "idLiquidacionesCiaRecibo")
                ' Reaching this line means ReportPropertyChanging accepted the change. For a key
                ' property on an entity that Entity Framework tracks in any state other than
                ' Added, that call throws instead, so the field is never written and the old key
                ' stays in place.
                ReportPropertyChanged("idLiquidacionesCiaRecibo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Unlike every other backing field this one is a plain Integer, so it can never hold Nothing
    ''' and reads 0 until set. The Serializable attribute means binary serialization writes and
    ''' restores this field directly, without going through the setter or its notifications.
    ''' </summary>
    Private _idLiquidacionesCiaRecibo As Integer
    ''' <summary>
    ''' No property from here on carries EntityKeyProperty, so changing any of them leaves the
    ''' entity's identity alone and counts only as ordinary data for Entity Framework.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idRecibo As System.Nullable(Of Integer)
        Get
            ' Nothing here means either that the column had no value or that it was never
            ' assigned; this getter, like every nullable getter below, cannot tell the two apart.
            Return _idRecibo
        End Get
        Set
            ' There is no equality check here or in any other non-key setter. Each assignment
            ' raises both notifications even when the new value equals the old one.
            ReportPropertyChanging("idRecibo")
            ' The Nullable(Of Integer) overload lets Nothing through, which agrees with
            ' IsNullable:=True on the attribute. The same holds for the other Nullable
            ' Integer, Double and Date properties.
            _idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
            ' Because this setter does no comparison, assigning 5 to an idRecibo that already
            ' holds 5 still raises both events, so listeners cannot take a PropertyChanged event
            ' as proof that the value differs.
            ReportPropertyChanged("idRecibo")
        End Set
    End Property
    ''' <summary>
    ''' HasValue stays False until a value arrives through the setter or through binary
    ''' deserialization of the field.
    ''' </summary>
    Private _idRecibo As System.Nullable(Of Integer)
    ''' <summary>
    ''' The String columns keep whatever text they receive. This setter and each String setter below
    ''' pass only the nullability flag to SetValidValue, so no trimming, length check or format
    ''' check happens in this class.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property NumeroRecibo As String
        Get
            ' May return Nothing or an empty string, which are different values here; code that
            ' tests for a missing receipt number has to check both.
            Return _NumeroRecibo
        End Get
        Set
            ' The DataContract serializer fills received instances through the DataMember
            ' properties, so each deserialized member runs this setter and raises its Changing and
            ' Changed pair once.
            ReportPropertyChanging("NumeroRecibo")
            ' The True argument declares the string nullable. With False, SetValidValue would
            ' throw a ConstraintException on Nothing, so this argument must agree with
            ' IsNullable:=True in the attribute above. Every String property below passes True
            ' the same way.
            _NumeroRecibo = StructuralObject.SetValidValue(value, True, "NumeroRecibo")
            ReportPropertyChanged("NumeroRecibo")
        End Set
    End Property
    ''' <summary>
    ''' Holds the reference exactly as assigned; strings are immutable, so the caller keeping the
    ''' same reference cannot alter the stored text later.
    ''' </summary>
    Private _NumeroRecibo As String
    ''' <summary>
    ''' idAgente and idSubagente are separate nullable columns; nothing in this class checks either
    ''' one against CodigoAgente, Agente or the other agent text columns further down.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idAgente As System.Nullable(Of Integer)
        Get
            Return _idAgente
        End Get
        Set
            ReportPropertyChanging("idAgente")
            _idAgente = StructuralObject.SetValidValue(value, "idAgente")
            ReportPropertyChanged("idAgente")
        End Set
    End Property
    Private _idAgente As System.Nullable(Of Integer)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idSubagente As System.Nullable(Of Integer)
        Get
            Return _idSubagente
        End Get
        Set
            ReportPropertyChanging("idSubagente")
            _idSubagente = StructuralObject.SetValidValue(value, "idSubagente")
            ReportPropertyChanged("idSubagente")
        End Set
    End Property
    Private _idSubagente As System.Nullable(Of Integer)
    ''' <summary>
    ''' Separate from idRecibo; the class neither compares the two nor requires either to be set, so
    ''' both may be Nothing or hold the same number.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idReciboAsociado As System.Nullable(Of Integer)
        Get
            Return _idReciboAsociado
        End Get
        Set
            ReportPropertyChanging("idReciboAsociado")
            _idReciboAsociado = StructuralObject.SetValidValue(value, "idReciboAsociado")
            ReportPropertyChanged("idReciboAsociado")
        End Set
    End Property
    Private _idReciboAsociado As System.Nullable(Of Integer)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idTipoPago As System.Nullable(Of Integer)
        Get
            Return _idTipoPago
        End Get
        Set
            ReportPropertyChanging("idTipoPago")
            _idTipoPago = StructuralObject.SetValidValue(value, "idTipoPago")
            ReportPropertyChanged("idTipoPago")
        End Set
    End Property
    Private _idTipoPago As System.Nullable(Of Integer)
    ''' <summary>
    ''' No DataMember here or elsewhere gives an Order value, so the DataContract serializer writes
    ''' these members in alphabetical order of name, not in the order declared in this class.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idRemesa As System.Nullable(Of Integer)
        Get
            Return _idRemesa
        End Get
        Set
            ReportPropertyChanging("idRemesa")
            _idRemesa = StructuralObject.SetValidValue(value, "idRemesa")
            ReportPropertyChanged("idRemesa")
        End Set
    End Property
    Private _idRemesa As System.Nullable(Of Integer)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idDuracion As System.Nullable(Of Integer)
        Get
            Return _idDuracion
        End Get
        Set
            ReportPropertyChanging("idDuracion")
            _idDuracion = StructuralObject.SetValidValue(value, "idDuracion")
            ReportPropertyChanged("idDuracion")
        End Set
    End Property
    Private _idDuracion As System.Nullable(Of Integer)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idTipo As System.Nullable(Of Integer)
        Get
            Return _idTipo
        End Get
        Set
            ReportPropertyChanging("idTipo")
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As System.Nullable(Of Integer)
    ''' <summary>
    ''' Dates reach the field through the Nullable(Of Date) overload of SetValidValue with no
    ''' rounding to the day in this class, so any time-of-day part supplied by the caller or the
    ''' store is kept and takes part in comparisons between these dates.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaExpedicion As System.Nullable(Of Date)
        Get
            Return _FechaExpedicion
        End Get
        Set
            ReportPropertyChanging("FechaExpedicion")
            _FechaExpedicion = StructuralObject.SetValidValue(value, "FechaExpedicion")
            ReportPropertyChanged("FechaExpedicion")
        End Set
    End Property
    Private _FechaExpedicion As System.Nullable(Of Date)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaEfecto As System.Nullable(Of Date)
        Get
            Return _FechaEfecto
        End Get
        Set
            ReportPropertyChanging("FechaEfecto")
            _FechaEfecto = StructuralObject.SetValidValue(value, "FechaEfecto")
            ReportPropertyChanged("FechaEfecto")
        End Set
    End Property
    Private _FechaEfecto As System.Nullable(Of Date)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaVencimiento As System.Nullable(Of Date)
        Get
            Return _FechaVencimiento
        End Get
        Set
            ReportPropertyChanging("FechaVencimiento")
            _FechaVencimiento = StructuralObject.SetValidValue(value, "FechaVencimiento")
            ReportPropertyChanged("FechaVencimiento")
        End Set
    End Property
    Private _FechaVencimiento As System.Nullable(Of Date)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaPago As System.Nullable(Of Date)
        Get
            Return _FechaPago
        End Get
        Set
            ReportPropertyChanging("FechaPago")
            _FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            ReportPropertyChanged("FechaPago")
        End Set
    End Property
    Private _FechaPago As System.Nullable(Of Date)
    ''' <summary>
    ''' No rule in this class orders the dates against each other: FechaDevolucionBanco may be
    ''' earlier than FechaPago, and any date may be Nothing while a later one is set.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaDevolucionBanco As System.Nullable(Of Date)
        Get
            Return _FechaDevolucionBanco
        End Get
        Set
            ReportPropertyChanging("FechaDevolucionBanco")
            _FechaDevolucionBanco = StructuralObject.SetValidValue(value, "FechaDevolucionBanco")
            ReportPropertyChanged("FechaDevolucionBanco")
        End Set
    End Property
    Private _FechaDevolucionBanco As System.Nullable(Of Date)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idCausaDevolucion As System.Nullable(Of Integer)
        Get
            Return _idCausaDevolucion
        End Get
        Set
            ReportPropertyChanging("idCausaDevolucion")
            _idCausaDevolucion = StructuralObject.SetValidValue(value, "idCausaDevolucion")
            ReportPropertyChanged("idCausaDevolucion")
        End Set
    End Property
    Private _idCausaDevolucion As System.Nullable(Of Integer)
    ''' <summary>
    ''' FechaBaja, idCausaBaja and the CausaBaja text are set separately, so a row can carry a date
    ''' without a cause or a cause without a date; readers have to test each one for Nothing on its
    ''' own.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaBaja As System.Nullable(Of Date)
        Get
            Return _FechaBaja
        End Get
        Set
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As System.Nullable(Of Date)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idCausaBaja As System.Nullable(Of Integer)
        Get
            Return _idCausaBaja
        End Get
        Set
            ReportPropertyChanging("idCausaBaja")
            _idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            ReportPropertyChanged("idCausaBaja")
        End Set
    End Property
    Private _idCausaBaja As System.Nullable(Of Integer)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaFacturacion As System.Nullable(Of Date)
        Get
            Return _FechaFacturacion
        End Get
        Set
            ReportPropertyChanging("FechaFacturacion")
            _FechaFacturacion = StructuralObject.SetValidValue(value, "FechaFacturacion")
            ReportPropertyChanged("FechaFacturacion")
        End Set
    End Property
    Private _FechaFacturacion As System.Nullable(Of Date)
    ''' <summary>
    ''' This and the following Fecha properties up to FechaImpresionRecibo share the same
    ''' Nullable(Of Date) pattern, and none of them is read by the derived properties, so changing
    ''' them affects only what is stored, tracked and serialized.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaCartaRemesaCobroDirecto As System.Nullable(Of Date)
        Get
            Return _FechaCartaRemesaCobroDirecto
        End Get
        Set
            ReportPropertyChanging("FechaCartaRemesaCobroDirecto")
            _FechaCartaRemesaCobroDirecto = StructuralObject.SetValidValue(value, "FechaCartaRemesaCobroDirecto")
            ReportPropertyChanged("FechaCartaRemesaCobroDirecto")
        End Set
    End Property
    Private _FechaCartaRemesaCobroDirecto As System.Nullable(Of Date)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaCartaDevuelto As System.Nullable(Of Date)
        Get
            Return _FechaCartaDevuelto
        End Get
        Set
            ReportPropertyChanging("FechaCartaDevuelto")
            _FechaCartaDevuelto = StructuralObject.SetValidValue(value, "FechaCartaDevuelto")
            ReportPropertyChanged("FechaCartaDevuelto")
        End Set
    End Property
    Private _FechaCartaDevuelto As System.Nullable(Of Date)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaCartaImperativoLegal As System.Nullable(Of Date)
        Get
            Return _FechaCartaImperativoLegal
        End Get
        Set
            ReportPropertyChanging("FechaCartaImperativoLegal")
            _FechaCartaImperativoLegal = StructuralObject.SetValidValue(value, "FechaCartaImperativoLegal")
            ReportPropertyChanged("FechaCartaImperativoLegal")
        End Set
    End Property
    Private _FechaCartaImperativoLegal As System.Nullable(Of Date)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaCartaAvisoAgente As System.Nullable(Of Date)
        Get
            Return _FechaCartaAvisoAgente
        End Get
        Set
            ReportPropertyChanging("FechaCartaAvisoAgente")
            _FechaCartaAvisoAgente = StructuralObject.SetValidValue(value, "FechaCartaAvisoAgente")
            ReportPropertyChanged("FechaCartaAvisoAgente")
        End Set
    End Property
    Private _FechaCartaAvisoAgente As System.Nullable(Of Date)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaCartaEnvioRecibo As System.Nullable(Of Date)
        Get
            Return _FechaCartaEnvioRecibo
        End Get
        Set
            ReportPropertyChanging("FechaCartaEnvioRecibo")
            _FechaCartaEnvioRecibo = StructuralObject.SetValidValue(value, "FechaCartaEnvioRecibo")
            ReportPropertyChanged("FechaCartaEnvioRecibo")
        End Set
    End Property
    Private _FechaCartaEnvioRecibo As System.Nullable(Of Date)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaImpresionTalon As System.Nullable(Of Date)
        Get
            Return _FechaImpresionTalon
        End Get
        Set
            ReportPropertyChanging("FechaImpresionTalon")
            _FechaImpresionTalon = StructuralObject.SetValidValue(value, "FechaImpresionTalon")
            ReportPropertyChanged("FechaImpresionTalon")
        End Set
    End Property
    Private _FechaImpresionTalon As System.Nullable(Of Date)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaImpresionRecibo As System.Nullable(Of Date)
        Get
            Return _FechaImpresionRecibo
        End Get
        Set
            ReportPropertyChanging("FechaImpresionRecibo")
            _FechaImpresionRecibo = StructuralObject.SetValidValue(value, "FechaImpresionRecibo")
            ReportPropertyChanged("FechaImpresionRecibo")
        End Set
    End Property
    Private _FechaImpresionRecibo As System.Nullable(Of Date)
    ''' <summary>
    ''' Since IsNullable:=True here agrees with the True flag in the setter, assigning Nothing
    ''' clears this free-text column without an exception.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    ''' <summary>
    ''' Amounts are stored as Double, so sums and differences can carry binary fraction noise.
    ''' Only LiquidoCia rounds; this and the other money fields are returned exactly as stored.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property PrimaNeta As System.Nullable(Of Double)
        Get
            Return _PrimaNeta
        End Get
        Set
            ReportPropertyChanging("PrimaNeta")
            _PrimaNeta = StructuralObject.SetValidValue(value, "PrimaNeta")
            ReportPropertyChanged("PrimaNeta")
        End Set
    End Property
    Private _PrimaNeta As System.Nullable(Of Double)
    ''' <summary>
    ''' Can hold a negative value as well as a positive one; this setter, like every Double setter
    ''' in the class, applies no sign or range check.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property BonificacionORecargo As System.Nullable(Of Double)
        Get
            Return _BonificacionORecargo
        End Get
        Set
            ReportPropertyChanging("BonificacionORecargo")
            _BonificacionORecargo = StructuralObject.SetValidValue(value, "BonificacionORecargo")
            ReportPropertyChanged("BonificacionORecargo")
        End Set
    End Property
    Private _BonificacionORecargo As System.Nullable(Of Double)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property Consorcio As System.Nullable(Of Double)
        Get
            Return _Consorcio
        End Get
        Set
            ReportPropertyChanging("Consorcio")
            _Consorcio = StructuralObject.SetValidValue(value, "Consorcio")
            ReportPropertyChanged("Consorcio")
        End Set
    End Property
    Private _Consorcio As System.Nullable(Of Double)
    ''' <summary>
    ''' PrimaNeta, BonificacionORecargo, Consorcio, Impuesto and RecargoExterno are never added up
    ''' inside this class. TotalRecibo is a column of its own and is not checked against their sum,
    ''' so LiquidoCia works from whatever total was loaded or assigned.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property Impuesto As System.Nullable(Of Double)
        Get
            Return _Impuesto
        End Get
        Set
            ReportPropertyChanging("Impuesto")
            _Impuesto = StructuralObject.SetValidValue(value, "Impuesto")
            ReportPropertyChanged("Impuesto")
        End Set
    End Property
    Private _Impuesto As System.Nullable(Of Double)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property RecargoExterno As System.Nullable(Of Double)
        Get
            Return _RecargoExterno
        End Get
        Set
            ReportPropertyChanging("RecargoExterno")
            _RecargoExterno = StructuralObject.SetValidValue(value, "RecargoExterno")
            ReportPropertyChanged("RecargoExterno")
        End Set
    End Property
    Private _RecargoExterno As System.Nullable(Of Double)
    ''' <summary>
    ''' LiquidoCia reads this total with .Value, so it must not be left Nothing on any instance
    ''' whose LiquidoCia is read.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property TotalRecibo As System.Nullable(Of Double)
        Get
            Return _TotalRecibo
        End Get
        Set
            ReportPropertyChanging("TotalRecibo")
            _TotalRecibo = StructuralObject.SetValidValue(value, "TotalRecibo")
            ReportPropertyChanged("TotalRecibo")
        End Set
    End Property
    ''' <summary>
    ''' Math.Round returns NaN and infinities unchanged, so such a value stored in this field comes
    ''' out of LiquidoCia as it is rather than raising an error.
    ''' </summary>
    Private _TotalRecibo As System.Nullable(Of Double)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property ComisionReciboPrimaNeta As System.Nullable(Of Double)
        Get
            Return _ComisionReciboPrimaNeta
        End Get
        Set
            ReportPropertyChanging("ComisionReciboPrimaNeta")
            _ComisionReciboPrimaNeta = StructuralObject.SetValidValue(value, "ComisionReciboPrimaNeta")
            ReportPropertyChanged("ComisionReciboPrimaNeta")
        End Set
    End Property
    Private _ComisionReciboPrimaNeta As System.Nullable(Of Double)
    ''' <summary>
    ''' Stored beside ComisionReciboPrimaNeta but not linked to it: the class never multiplies a
    ''' percentage by a base, so changing one leaves the other at its old value.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property PorcentajeReciboPrimaNeta As System.Nullable(Of Double)
        Get
            Return _PorcentajeReciboPrimaNeta
        End Get
        Set
            ReportPropertyChanging("PorcentajeReciboPrimaNeta")
            _PorcentajeReciboPrimaNeta = StructuralObject.SetValidValue(value, "PorcentajeReciboPrimaNeta")
            ReportPropertyChanged("PorcentajeReciboPrimaNeta")
        End Set
    End Property
    Private _PorcentajeReciboPrimaNeta As System.Nullable(Of Double)
    ''' <summary>
    ''' This is subtracted from TotalRecibo in LiquidoCia. Nothing here makes LiquidoCia throw
    ''' rather than treating the commission as zero.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property TotalComision As System.Nullable(Of Double)
        Get
            ' With TotalRecibo 100 and TotalComision 100, LiquidoCia returns 0; with TotalComision
            ' 130 it returns -30, because no sign check is made on either total or on the
            ' difference.
            Return _TotalComision
        End Get
        Set
            ReportPropertyChanging("TotalComision")
            _TotalComision = StructuralObject.SetValidValue(value, "TotalComision")
            ReportPropertyChanged("TotalComision")
        End Set
    End Property
    Private _TotalComision As System.Nullable(Of Double)
    ''' <summary>
    ''' PorcentajeComisionAgente, ComisionAgente, BaseComisionAgente and
    ''' PorcentajeBaseComisionAgente are four stored numbers that this class never recomputes from
    ''' one another, so each keeps its loaded value when another one changes.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property PorcentajeComisionAgente As System.Nullable(Of Double)
        Get
            Return _PorcentajeComisionAgente
        End Get
        Set
            ReportPropertyChanging("PorcentajeComisionAgente")
            _PorcentajeComisionAgente = StructuralObject.SetValidValue(value, "PorcentajeComisionAgente")
            ReportPropertyChanged("PorcentajeComisionAgente")
        End Set
    End Property
    Private _PorcentajeComisionAgente As System.Nullable(Of Double)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property ComisionAgente As System.Nullable(Of Double)
        Get
            Return _ComisionAgente
        End Get
        Set
            ReportPropertyChanging("ComisionAgente")
            _ComisionAgente = StructuralObject.SetValidValue(value, "ComisionAgente")
            ReportPropertyChanged("ComisionAgente")
        End Set
    End Property
    Private _ComisionAgente As System.Nullable(Of Double)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property ComisionSeltefenPrimaNeta As System.Nullable(Of Double)
        Get
            Return _ComisionSeltefenPrimaNeta
        End Get
        Set
            ReportPropertyChanging("ComisionSeltefenPrimaNeta")
            _ComisionSeltefenPrimaNeta = StructuralObject.SetValidValue(value, "ComisionSeltefenPrimaNeta")
            ReportPropertyChanged("ComisionSeltefenPrimaNeta")
        End Set
    End Property
    Private _ComisionSeltefenPrimaNeta As System.Nullable(Of Double)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property SeltefenRecargoExterno As System.Nullable(Of Double)
        Get
            Return _SeltefenRecargoExterno
        End Get
        Set
            ReportPropertyChanging("SeltefenRecargoExterno")
            _SeltefenRecargoExterno = StructuralObject.SetValidValue(value, "SeltefenRecargoExterno")
            ReportPropertyChanged("SeltefenRecargoExterno")
        End Set
    End Property
    Private _SeltefenRecargoExterno As System.Nullable(Of Double)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property SeltefenComisionConsorcio As System.Nullable(Of Double)
        Get
            Return _SeltefenComisionConsorcio
        End Get
        Set
            ReportPropertyChanging("SeltefenComisionConsorcio")
            _SeltefenComisionConsorcio = StructuralObject.SetValidValue(value, "SeltefenComisionConsorcio")
            ReportPropertyChanged("SeltefenComisionConsorcio")
        End Set
    End Property
    Private _SeltefenComisionConsorcio As System.Nullable(Of Double)
    ''' <summary>
    ''' Not recomputed from ComisionSeltefenPrimaNeta, SeltefenRecargoExterno and
    ''' SeltefenComisionConsorcio; the class stores this total as a separate column and does not
    ''' check it against those parts.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property SeltefenComisionTotal As System.Nullable(Of Double)
        Get
            Return _SeltefenComisionTotal
        End Get
        Set
            ReportPropertyChanging("SeltefenComisionTotal")
            _SeltefenComisionTotal = StructuralObject.SetValidValue(value, "SeltefenComisionTotal")
            ReportPropertyChanged("SeltefenComisionTotal")
        End Set
    End Property
    Private _SeltefenComisionTotal As System.Nullable(Of Double)
    ''' <summary>
    ''' Stored and returned exactly as given, spaces and letter case included; code that compares it
    ''' with another account string has to normalize both sides itself.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property IBAN As String
        Get
            Return _IBAN
        End Get
        Set
            ReportPropertyChanging("IBAN")
            _IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            ReportPropertyChanged("IBAN")
        End Set
    End Property
    Private _IBAN As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idPoliza As System.Nullable(Of Integer)
        Get
            Return _idPoliza
        End Get
        Set
            ReportPropertyChanging("idPoliza")
            _idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
            ReportPropertyChanged("idPoliza")
        End Set
    End Property
    Private _idPoliza As System.Nullable(Of Integer)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property BaseComisionAgente As System.Nullable(Of Double)
        Get
            Return _BaseComisionAgente
        End Get
        Set
            ReportPropertyChanging("BaseComisionAgente")
            _BaseComisionAgente = StructuralObject.SetValidValue(value, "BaseComisionAgente")
            ReportPropertyChanged("BaseComisionAgente")
        End Set
    End Property
    Private _BaseComisionAgente As System.Nullable(Of Double)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property PorcentajeBaseComisionAgente As System.Nullable(Of Double)
        Get
            Return _PorcentajeBaseComisionAgente
        End Get
        Set
            ReportPropertyChanging("PorcentajeBaseComisionAgente")
            _PorcentajeBaseComisionAgente = StructuralObject.SetValidValue(value, "PorcentajeBaseComisionAgente")
            ReportPropertyChanged("PorcentajeBaseComisionAgente")
        End Set
    End Property
    Private _PorcentajeBaseComisionAgente As System.Nullable(Of Double)
    ''' <summary>
    ''' PorcentajeComisionPrevista and ComisionPrevista are two independent columns with no
    ''' derivation between them in this class, just like the agent commission figures above.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property PorcentajeComisionPrevista As System.Nullable(Of Double)
        Get
            Return _PorcentajeComisionPrevista
        End Get
        Set
            ReportPropertyChanging("PorcentajeComisionPrevista")
            _PorcentajeComisionPrevista = StructuralObject.SetValidValue(value, "PorcentajeComisionPrevista")
            ReportPropertyChanged("PorcentajeComisionPrevista")
        End Set
    End Property
    Private _PorcentajeComisionPrevista As System.Nullable(Of Double)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property ComisionPrevista As System.Nullable(Of Double)
        Get
            Return _ComisionPrevista
        End Get
        Set
            ReportPropertyChanging("ComisionPrevista")
            _ComisionPrevista = StructuralObject.SetValidValue(value, "ComisionPrevista")
            ReportPropertyChanged("ComisionPrevista")
        End Set
    End Property
    Private _ComisionPrevista As System.Nullable(Of Double)
    ''' <summary>
    ''' idSituacion and the Situacion text further down are separate columns; setting one does not
    ''' update the other.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idSituacion As System.Nullable(Of Integer)
        Get
            Return _idSituacion
        End Get
        Set
            ReportPropertyChanging("idSituacion")
            _idSituacion = StructuralObject.SetValidValue(value, "idSituacion")
            ReportPropertyChanged("idSituacion")
        End Set
    End Property
    Private _idSituacion As System.Nullable(Of Integer)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaRecepcionCia As System.Nullable(Of Date)
        Get
            Return _FechaRecepcionCia
        End Get
        Set
            ReportPropertyChanging("FechaRecepcionCia")
            _FechaRecepcionCia = StructuralObject.SetValidValue(value, "FechaRecepcionCia")
            ReportPropertyChanged("FechaRecepcionCia")
        End Set
    End Property
    Private _FechaRecepcionCia As System.Nullable(Of Date)
    ''' <summary>
    ''' Independent of NumeroRecibo; both are free strings, and neither one is read by the derived
    ''' properties.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property CodigoRecibo As String
        Get
            Return _CodigoRecibo
        End Get
        Set
            ReportPropertyChanging("CodigoRecibo")
            _CodigoRecibo = StructuralObject.SetValidValue(value, True, "CodigoRecibo")
            ReportPropertyChanged("CodigoRecibo")
        End Set
    End Property
    Private _CodigoRecibo As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idAsientoFacturacion As System.Nullable(Of Integer)
        Get
            Return _idAsientoFacturacion
        End Get
        Set
            ReportPropertyChanging("idAsientoFacturacion")
            _idAsientoFacturacion = StructuralObject.SetValidValue(value, "idAsientoFacturacion")
            ReportPropertyChanged("idAsientoFacturacion")
        End Set
    End Property
    Private _idAsientoFacturacion As System.Nullable(Of Integer)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idAsientoDevueltoBanco As System.Nullable(Of Integer)
        Get
            Return _idAsientoDevueltoBanco
        End Get
        Set
            ReportPropertyChanging("idAsientoDevueltoBanco")
            _idAsientoDevueltoBanco = StructuralObject.SetValidValue(value, "idAsientoDevueltoBanco")
            ReportPropertyChanged("idAsientoDevueltoBanco")
        End Set
    End Property
    Private _idAsientoDevueltoBanco As System.Nullable(Of Integer)
    ''' <summary>
    ''' Sits beside idAsientoDevueltoBanco with no link between them; either may be set while the
    ''' other is Nothing.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaAsientoDevueltoBanco As System.Nullable(Of Date)
        Get
            Return _FechaAsientoDevueltoBanco
        End Get
        Set
            ReportPropertyChanging("FechaAsientoDevueltoBanco")
            _FechaAsientoDevueltoBanco = StructuralObject.SetValidValue(value, "FechaAsientoDevueltoBanco")
            ReportPropertyChanged("FechaAsientoDevueltoBanco")
        End Set
    End Property
    Private _FechaAsientoDevueltoBanco As System.Nullable(Of Date)
    ''' <summary>
    ''' idCompania, Compania and CodigoCia are three columns with no consistency check among them,
    ''' so a row may carry an id whose text columns are empty or differ.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idCompania As System.Nullable(Of Integer)
        Get
            Return _idCompania
        End Get
        Set
            ReportPropertyChanging("idCompania")
            _idCompania = StructuralObject.SetValidValue(value, "idCompania")
            ReportPropertyChanged("idCompania")
        End Set
    End Property
    Private _idCompania As System.Nullable(Of Integer)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property Compania As String
        Get
            Return _Compania
        End Get
        Set
            ReportPropertyChanging("Compania")
            _Compania = StructuralObject.SetValidValue(value, True, "Compania")
            ReportPropertyChanged("Compania")
        End Set
    End Property
    Private _Compania As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property CodigoCia As String
        Get
            Return _CodigoCia
        End Get
        Set
            ReportPropertyChanging("CodigoCia")
            _CodigoCia = StructuralObject.SetValidValue(value, True, "CodigoCia")
            ReportPropertyChanged("CodigoCia")
        End Set
    End Property
    Private _CodigoCia As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property Ramo As String
        Get
            Return _Ramo
        End Get
        Set
            ReportPropertyChanging("Ramo")
            _Ramo = StructuralObject.SetValidValue(value, True, "Ramo")
            ReportPropertyChanged("Ramo")
        End Set
    End Property
    Private _Ramo As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FamiliaRamo As String
        Get
            Return _FamiliaRamo
        End Get
        Set
            ReportPropertyChanging("FamiliaRamo")
            _FamiliaRamo = StructuralObject.SetValidValue(value, True, "FamiliaRamo")
            ReportPropertyChanged("FamiliaRamo")
        End Set
    End Property
    Private _FamiliaRamo As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property Tomador As String
        Get
            Return _Tomador
        End Get
        Set
            ReportPropertyChanging("Tomador")
            _Tomador = StructuralObject.SetValidValue(value, True, "Tomador")
            ReportPropertyChanged("Tomador")
        End Set
    End Property
    Private _Tomador As String
    ''' <summary>
    ''' CIFTomador, the two phone columns and EmailTomador are kept verbatim; their setters apply no
    ''' format check, so malformed or empty text is stored and serialized as given.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property CIFTomador As String
        Get
            Return _CIFTomador
        End Get
        Set
            ReportPropertyChanging("CIFTomador")
            _CIFTomador = StructuralObject.SetValidValue(value, True, "CIFTomador")
            ReportPropertyChanged("CIFTomador")
        End Set
    End Property
    Private _CIFTomador As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property Telefono1Tomador As String
        Get
            Return _Telefono1Tomador
        End Get
        Set
            ReportPropertyChanging("Telefono1Tomador")
            _Telefono1Tomador = StructuralObject.SetValidValue(value, True, "Telefono1Tomador")
            ReportPropertyChanged("Telefono1Tomador")
        End Set
    End Property
    Private _Telefono1Tomador As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property Telefono2Tomador As String
        Get
            Return _Telefono2Tomador
        End Get
        Set
            ReportPropertyChanging("Telefono2Tomador")
            _Telefono2Tomador = StructuralObject.SetValidValue(value, True, "Telefono2Tomador")
            ReportPropertyChanged("Telefono2Tomador")
        End Set
    End Property
    Private _Telefono2Tomador As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property EmailTomador As String
        Get
            Return _EmailTomador
        End Get
        Set
            ReportPropertyChanging("EmailTomador")
            _EmailTomador = StructuralObject.SetValidValue(value, True, "EmailTomador")
            ReportPropertyChanged("EmailTomador")
        End Set
    End Property
    Private _EmailTomador As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaMandato As System.Nullable(Of Date)
        Get
            Return _FechaMandato
        End Get
        Set
            ReportPropertyChanging("FechaMandato")
            _FechaMandato = StructuralObject.SetValidValue(value, "FechaMandato")
            ReportPropertyChanged("FechaMandato")
        End Set
    End Property
    Private _FechaMandato As System.Nullable(Of Date)
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property CausaBaja As String
        Get
            Return _CausaBaja
        End Get
        Set
            ReportPropertyChanging("CausaBaja")
            _CausaBaja = StructuralObject.SetValidValue(value, True, "CausaBaja")
            ReportPropertyChanged("CausaBaja")
        End Set
    End Property
    Private _CausaBaja As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property Situacion As String
        Get
            Return _Situacion
        End Get
        Set
            ReportPropertyChanging("Situacion")
            _Situacion = StructuralObject.SetValidValue(value, True, "Situacion")
            ReportPropertyChanged("Situacion")
        End Set
    End Property
    Private _Situacion As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property TipoRecibo As String
        Get
            Return _TipoRecibo
        End Get
        Set
            ReportPropertyChanging("TipoRecibo")
            _TipoRecibo = StructuralObject.SetValidValue(value, True, "TipoRecibo")
            ReportPropertyChanged("TipoRecibo")
        End Set
    End Property
    Private _TipoRecibo As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property NumeroPoliza As String
        Get
            ' Held as text, so values that differ only in leading zeros, such as "0012" and "12",
            ' compare as different policy numbers.
            Return _NumeroPoliza
        End Get
        Set
            ReportPropertyChanging("NumeroPoliza")
            _NumeroPoliza = StructuralObject.SetValidValue(value, True, "NumeroPoliza")
            ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property
    Private _NumeroPoliza As String
    ''' <summary>
    ''' An Integer, unlike the String NumeroPoliza, so it sorts numerically; Nothing and 0 are
    ''' different values here.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property NumeroSuplemento As System.Nullable(Of Integer)
        Get
            Return _NumeroSuplemento
        End Get
        Set
            ReportPropertyChanging("NumeroSuplemento")
            _NumeroSuplemento = StructuralObject.SetValidValue(value, "NumeroSuplemento")
            ReportPropertyChanged("NumeroSuplemento")
        End Set
    End Property
    Private _NumeroSuplemento As System.Nullable(Of Integer)
    ''' <summary>
    ''' BienesAsegurados, Matricula and Coberturas are free-text columns with no length check in
    ''' this class; any length limit is left to the model or the store.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property BienesAsegurados As String
        Get
            Return _BienesAsegurados
        End Get
        Set
            ReportPropertyChanging("BienesAsegurados")
            _BienesAsegurados = StructuralObject.SetValidValue(value, True, "BienesAsegurados")
            ReportPropertyChanged("BienesAsegurados")
        End Set
    End Property
    Private _BienesAsegurados As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property Matricula As String
        Get
            Return _Matricula
        End Get
        Set
            ReportPropertyChanging("Matricula")
            _Matricula = StructuralObject.SetValidValue(value, True, "Matricula")
            ReportPropertyChanged("Matricula")
        End Set
    End Property
    Private _Matricula As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property Coberturas As String
        Get
            Return _Coberturas
        End Get
        Set
            ReportPropertyChanging("Coberturas")
            _Coberturas = StructuralObject.SetValidValue(value, True, "Coberturas")
            ReportPropertyChanged("Coberturas")
        End Set
    End Property
    Private _Coberturas As String
    ''' <summary>
    ''' The six String columns from CodigoAgente to CodigoSubAgente follow the same nullable
    ''' pattern, and none of them is read by EsDescobro, LiquidacionTipo or LiquidoCia.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property CodigoAgente As String
        Get
            Return _CodigoAgente
        End Get
        Set
            ReportPropertyChanging("CodigoAgente")
            _CodigoAgente = StructuralObject.SetValidValue(value, True, "CodigoAgente")
            ReportPropertyChanged("CodigoAgente")
        End Set
    End Property
    Private _CodigoAgente As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property Agente As String
        Get
            Return _Agente
        End Get
        Set
            ReportPropertyChanging("Agente")
            _Agente = StructuralObject.SetValidValue(value, True, "Agente")
            ReportPropertyChanged("Agente")
        End Set
    End Property
    Private _Agente As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property SubAgenteSuperior As String
        Get
            Return _SubAgenteSuperior
        End Get
        Set
            ReportPropertyChanging("SubAgenteSuperior")
            _SubAgenteSuperior = StructuralObject.SetValidValue(value, True, "SubAgenteSuperior")
            ReportPropertyChanged("SubAgenteSuperior")
        End Set
    End Property
    Private _SubAgenteSuperior As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property Oficina As String
        Get
            Return _Oficina
        End Get
        Set
            ReportPropertyChanging("Oficina")
            _Oficina = StructuralObject.SetValidValue(value, True, "Oficina")
            ReportPropertyChanged("Oficina")
        End Set
    End Property
    Private _Oficina As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property SubAgente As String
        Get
            Return _SubAgente
        End Get
        Set
            ReportPropertyChanging("SubAgente")
            _SubAgente = StructuralObject.SetValidValue(value, True, "SubAgente")
            ReportPropertyChanged("SubAgente")
        End Set
    End Property
    Private _SubAgente As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property CodigoSubAgente As String
        Get
            Return _CodigoSubAgente
        End Get
        Set
            ReportPropertyChanging("CodigoSubAgente")
            _CodigoSubAgente = StructuralObject.SetValidValue(value, True, "CodigoSubAgente")
            ReportPropertyChanged("CodigoSubAgente")
        End Set
    End Property
    Private _CodigoSubAgente As String
    ''' <summary>
    ''' Handled like the other Fecha columns; it is not compared with FechaPago or with any other
    ''' date in this class.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property FechaLiquidacionAgente As System.Nullable(Of Date)
        Get
            Return _FechaLiquidacionAgente
        End Get
        Set
            ReportPropertyChanging("FechaLiquidacionAgente")
            _FechaLiquidacionAgente = StructuralObject.SetValidValue(value, "FechaLiquidacionAgente")
            ReportPropertyChanged("FechaLiquidacionAgente")
        End Set
    End Property
    Private _FechaLiquidacionAgente As System.Nullable(Of Date)
    ''' <summary>
    ''' Separate from idCausaDevolucion; the class does not check the code and the id against each
    ''' other.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property CodigoCausaDevolucion As String
        Get
            Return _CodigoCausaDevolucion
        End Get
        Set
            ReportPropertyChanging("CodigoCausaDevolucion")
            _CodigoCausaDevolucion = StructuralObject.SetValidValue(value, True, "CodigoCausaDevolucion")
            ReportPropertyChanged("CodigoCausaDevolucion")
        End Set
    End Property
    Private _CodigoCausaDevolucion As String
    ''' <summary>
    ''' EsDescobro compares this text with "DESCOBRO", and LiquidacionTipo appends it after
    ''' idLiquidacionCia. A change in how the description is worded or padded changes both
    ''' results. CodigoTipoLiquidacion is not consulted by either one.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property DescripcionTipoLiquidacion As String
        Get
            ' EsDescobro and LiquidacionTipo both read this getter. A value of "DESCOBRO " with a
            ' trailing space gives False from EsDescobro, and with idLiquidacionCia 57 it gives
            ' "57 DESCOBRO " from LiquidacionTipo.
            Return _DescripcionTipoLiquidacion
        End Get
        Set
            ReportPropertyChanging("DescripcionTipoLiquidacion")
            _DescripcionTipoLiquidacion = StructuralObject.SetValidValue(value, True, "DescripcionTipoLiquidacion")
            ReportPropertyChanged("DescripcionTipoLiquidacion")
        End Set
    End Property
    Private _DescripcionTipoLiquidacion As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property CodigoTipoLiquidacion As String
        Get
            Return _CodigoTipoLiquidacion
        End Get
        Set
            ReportPropertyChanging("CodigoTipoLiquidacion")
            _CodigoTipoLiquidacion = StructuralObject.SetValidValue(value, True, "CodigoTipoLiquidacion")
            ReportPropertyChanged("CodigoTipoLiquidacion")
        End Set
    End Property
    Private _CodigoTipoLiquidacion As String
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idPagoLiquidacionCia As System.Nullable(Of Integer)
        Get
            Return _idPagoLiquidacionCia
        End Get
        Set
            ReportPropertyChanging("idPagoLiquidacionCia")
            _idPagoLiquidacionCia = StructuralObject.SetValidValue(value, "idPagoLiquidacionCia")
            ReportPropertyChanged("idPagoLiquidacionCia")
        End Set
    End Property
    Private _idPagoLiquidacionCia As System.Nullable(Of Integer)
    ''' <summary>
    ''' This supplies the leading number of LiquidacionTipo. It is a separate field from
    ''' idPagoLiquidacionCia and from the key idLiquidacionesCiaRecibo, and only this one
    ''' appears in the label.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property idLiquidacionCia As System.Nullable(Of Integer)
        Get
            ' LiquidacionTipo turns this value into text with the general Integer format, so 1234
            ' gives "1234" with no digit grouping, and a negative id keeps its sign at the start
            ' of the label.
            Return _idLiquidacionCia
        End Get
        Set
            ReportPropertyChanging("idLiquidacionCia")
            _idLiquidacionCia = StructuralObject.SetValidValue(value, "idLiquidacionCia")
            ReportPropertyChanged("idLiquidacionCia")
        End Set
    End Property
    Private _idLiquidacionCia As System.Nullable(Of Integer)
    ''' <summary>
    ''' Nothing in the class increments or reads this column, so its value is whatever was loaded or
    ''' last assigned.
    ''' </summary>
    <EdmScalarProperty(IsNullable:=True),
     DataMember()>
    Public Property NumeroGeneracion As System.Nullable(Of Integer)
        Get
            Return _NumeroGeneracion
        End Get
        Set
            ReportPropertyChanging("NumeroGeneracion")
            _NumeroGeneracion = StructuralObject.SetValidValue(value, "NumeroGeneracion")
            ReportPropertyChanged("NumeroGeneracion")
        End Set
    End Property
    ''' <summary>
    ''' A column added after this one needs the same shape: both attributes, a setter that reports
    ''' the exact EDM name before and after SetValidValue, and a private backing field. Leaving out
    ''' DataMember keeps the column mapped but drops it from what WCF clients receive.
    ''' </summary>
    Private _NumeroGeneracion As System.Nullable(Of Integer)

#End Region

End Class
