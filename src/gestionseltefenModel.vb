' Declares two Entity Framework entity types derived from EntityObject, so an ObjectContext can
' materialize, track and save their rows. Each mapped column is a public property over a private
' field, and each setter that writes brackets the write with ReportPropertyChanging and
' ReportPropertyChanged so the context records original and current values. The properties flagged
' EntityKeyProperty form each type's composite identity, and each shared Create function fills
' exactly those. Both types are Serializable and DataContract with IsReference, so a data-contract
' serializer writes an instance reached twice in a graph only once. The partial classes in the
' other files add computed read-only properties.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vf_liquidacionesagentesverifactu")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class vf_liquidacionesagentesverifactu
    Inherits EntityObject

    ''' <summary>
    ''' Builds a new, detached instance with the eight key properties set, which is the minimum EF
    ''' needs to give the row an identity; every nullable property stays Nothing until assigned.
    ''' Values go through the normal setters, so an argument equal to the field's default (0, 0.0 or
    ''' the zero DateTime) skips the notifications but leaves the same value in place.
    ''' </summary>
    Public Shared Function Createvf_liquidacionesagentesverifactu(
                          idLiquidacionAgente As Int32, 
                          fecha As Date, 
                          idTipoLiquidacion As Int32, 
                          brutoComisiones As Int32, 
                          baseImponible As Double, 
                          iVA As Double, 
                          iRPF As Double, 
                          importe As Double
                                                                  ) As vf_liquidacionesagentesverifactu

        ' The local variable has the same name as the class, and inside this function the name
        ' refers to the variable, so the member accesses below act on this new instance.
        Dim vf_liquidacionesagentesverifactu As New vf_liquidacionesagentesverifactu

        vf_liquidacionesagentesverifactu.idLiquidacionAgente = idLiquidacionAgente

        ' VB identifiers are case-insensitive, so the right-hand Fecha is the parameter fecha
        ' rather than the property, and each assignment in this function reads its parameter the
        ' same way.
        vf_liquidacionesagentesverifactu.Fecha = Fecha

        vf_liquidacionesagentesverifactu.idTipoLiquidacion = idTipoLiquidacion

        vf_liquidacionesagentesverifactu.BrutoComisiones = BrutoComisiones

        vf_liquidacionesagentesverifactu.BaseImponible = BaseImponible

        vf_liquidacionesagentesverifactu.IVA = IVA

        vf_liquidacionesagentesverifactu.IRPF = IRPF

        vf_liquidacionesagentesverifactu.Importe = Importe

        ' The instance is not attached to any context; it is tracked and saved only after a caller
        ' adds or attaches it.
        Return vf_liquidacionesagentesverifactu
    End Function

    ''' <summary>
    ''' First of eight properties flagged as key: EF identifies a row only by all eight together, so
    ''' within one context two rows that are equal in every key property come back as the same
    ''' object.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idLiquidacionAgente() As Int32
        Get
            Return _idLiquidacionAgente
        End Get
        Set(value As Int32)
            ' Assigning the current value does nothing, which keeps an unchanged key from raising
            ' notifications and from hitting EF's refusal to modify a key property of an entity it
            ' tracks in any state other than Added.
            If (_idLiquidacionAgente <> value) Then
                ' Must come before the write, because the context reads the still-unchanged field
                ' at this point to keep the original value for tracking.
                ReportPropertyChanging("idLiquidacionAgente")
                ' For value types SetValidValue returns the value as given; only the overloads
                ' taking an isNullable flag, such as the string one used further down, enforce
                ' nullability.
                _idLiquidacionAgente = StructuralObject.SetValidValue(value, "idLiquidacionAgente")
                ' Must name the same property as the ReportPropertyChanging call above, because EF
                ' pairs the two calls; from here on, listeners see the new value.
                ReportPropertyChanged("idLiquidacionAgente")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writing this field directly bypasses both notifications, so an attached context would not
    ''' see the change and would not save it.
    ''' </summary>
    Private _idLiquidacionAgente As Int32

    ''' <summary>
    ''' Key part; the factory's Date parameter is VB's alias for this same DateTime type.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Fecha() As DateTime
        Get
            Return _Fecha
        End Get
        Set(value As DateTime)
            ' DateTime equality compares ticks only, so a value that differs from the stored one
            ' just in its Kind counts as unchanged and is not written.
            If (_Fecha <> value) Then
                ReportPropertyChanging("Fecha")
                _Fecha = StructuralObject.SetValidValue(value, "Fecha")
                ReportPropertyChanged("Fecha")
            End If
        End Set
    End Property

    Private _Fecha As DateTime

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idTipoLiquidacion() As Int32
        Get
            Return _idTipoLiquidacion
        End Get
        Set(value As Int32)
            If (_idTipoLiquidacion <> value) Then
                ReportPropertyChanging("idTipoLiquidacion")
                _idTipoLiquidacion = StructuralObject.SetValidValue(value, "idTipoLiquidacion")
                ReportPropertyChanged("idTipoLiquidacion")
            End If
        End Set
    End Property

    Private _idTipoLiquidacion As Int32

    ''' <summary>
    ''' Not part of the key and nullable, unlike the properties on either side of it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ReferenciaHP() As String
        Get
            Return _ReferenciaHP
        End Get
        Set(value As String)
            ' There is no equality guard here: every assignment, even of the current value, raises
            ' both notifications, so code that copies values across should expect change events
            ' for unchanged text.
            ReportPropertyChanging("ReferenciaHP")
            ' The True argument declares the column nullable, so Nothing is stored as is; with
            ' False, SetValidValue would throw a constraint error on Nothing.
            _ReferenciaHP = StructuralObject.SetValidValue(value, True, "ReferenciaHP")
            ReportPropertyChanged("ReferenciaHP")
        End Set
    End Property

    Private _ReferenciaHP As String

    ''' <summary>
    ''' Key part held as Int32, while the other amounts in the key are Double; the factory also
    ''' takes it as Int32, so fractional values cannot be passed there.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property BrutoComisiones() As Int32
        Get
            Return _BrutoComisiones
        End Get
        Set(value As Int32)
            ' Integer comparison: assigning 5 over 5 skips the write, while assigning 6 over 5
            ' raises both notifications and stores 6.
            If (_BrutoComisiones <> value) Then
                ReportPropertyChanging("BrutoComisiones")
                _BrutoComisiones = StructuralObject.SetValidValue(value, "BrutoComisiones")
                ReportPropertyChanged("BrutoComisiones")
            End If
        End Set
    End Property

    Private _BrutoComisiones As Int32

    ''' <summary>
    ''' Key part stored as Double, so the amount is a binary floating-point value: 0.1 + 0.2 gives
    ''' 0.30000000000000004, which would not match a key of 0.3.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property BaseImponible() As Double
        Get
            Return _BaseImponible
        End Get
        Set(value As Double)
            ' With Double, 0.0 and -0.0 compare equal, so switching between them is skipped, while
            ' NaN is unequal even to itself, so assigning NaN always passes this check.
            If (_BaseImponible <> value) Then
                ReportPropertyChanging("BaseImponible")
                _BaseImponible = StructuralObject.SetValidValue(value, "BaseImponible")
                ReportPropertyChanged("BaseImponible")
            End If
        End Set
    End Property

    Private _BaseImponible As Double

    ''' <summary>
    ''' Key part; like the other Double keys, its exact binary value takes part in identity
    ''' resolution.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property IVA() As Double
        Get
            Return _IVA
        End Get
        Set(value As Double)
            If (_IVA <> value) Then
                ReportPropertyChanging("IVA")
                _IVA = StructuralObject.SetValidValue(value, "IVA")
                ReportPropertyChanged("IVA")
            End If
        End Set
    End Property

    Private _IVA As Double

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property IRPF() As Double
        Get
            Return _IRPF
        End Get
        Set(value As Double)
            ' Same guard as the other key setters: an equal value leaves both the field and the
            ' tracking state untouched.
            If (_IRPF <> value) Then
                ReportPropertyChanging("IRPF")
                _IRPF = StructuralObject.SetValidValue(value, "IRPF")
                ReportPropertyChanged("IRPF")
            End If
        End Set
    End Property

    Private _IRPF As Double

    ''' <summary>
    ''' Last of the eight key properties, all of which the factory requires.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Importe() As Double
        Get
            Return _Importe
        End Get
        Set(value As Double)
            ' Exact Double comparison: assigning 10.000000001 over 10.0 counts as a change and is
            ' written, because no tolerance is applied.
            If (_Importe <> value) Then
                ReportPropertyChanging("Importe")
                _Importe = StructuralObject.SetValidValue(value, "Importe")
                ReportPropertyChanged("Importe")
            End If
        End Set
    End Property

    Private _Importe As Double

    ''' <summary>
    ''' Nullable Int32: Nothing and 0 are distinct states, and HasValue tells them apart.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroGeneracion() As Nullable(Of Int32)
        Get
            Return _NumeroGeneracion
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("NumeroGeneracion")
            ' The Nullable overload of SetValidValue accepts Nothing, so clearing this property
            ' needs no special path.
            _NumeroGeneracion = StructuralObject.SetValidValue(value, "NumeroGeneracion")
            ReportPropertyChanged("NumeroGeneracion")
        End Set
    End Property

    Private _NumeroGeneracion As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroSEPA() As Nullable(Of Int32)
        Get
            Return _idFicheroSEPA
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idFicheroSEPA")
            _idFicheroSEPA = StructuralObject.SetValidValue(value, "idFicheroSEPA")
            ReportPropertyChanged("idFicheroSEPA")
        End Set
    End Property

    Private _idFicheroSEPA As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAsiento() As Nullable(Of Int32)
        Get
            Return _idAsiento
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idAsiento")
            _idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
            ReportPropertyChanged("idAsiento")
        End Set
    End Property

    Private _idAsiento As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IdCorreo() As Nullable(Of Int32)
        Get
            Return _IdCorreo
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("IdCorreo")
            _IdCorreo = StructuralObject.SetValidValue(value, "IdCorreo")
            ReportPropertyChanged("IdCorreo")
        End Set
    End Property

    Private _IdCorreo As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroFactura() As String
        Get
            Return _NumeroFactura
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroFactura")
            _NumeroFactura = StructuralObject.SetValidValue(value, True, "NumeroFactura")
            ReportPropertyChanged("NumeroFactura")
        End Set
    End Property

    Private _NumeroFactura As String

    ''' <summary>
    ''' Nullable DateTime, unlike the key Fecha above, so a missing date reads as Nothing rather
    ''' than as a default date.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaFactura() As Nullable(Of DateTime)
        Get
            Return _FechaFactura
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaFactura")
            _FechaFactura = StructuralObject.SetValidValue(value, "FechaFactura")
            ReportPropertyChanged("FechaFactura")
        End Set
    End Property

    Private _FechaFactura As Nullable(Of DateTime)

    ''' <summary>
    ''' Nullable, while the key idLiquidacionAgente is required, so a row can exist with no idAgente
    ''' value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAgente() As Nullable(Of Int32)
        Get
            Return _idAgente
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idAgente")
            _idAgente = StructuralObject.SetValidValue(value, "idAgente")
            ReportPropertyChanged("idAgente")
        End Set
    End Property

    Private _idAgente As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idSerieFactura() As Nullable(Of Int32)
        Get
            Return _idSerieFactura
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idSerieFactura")
            _idSerieFactura = StructuralObject.SetValidValue(value, "idSerieFactura")
            ReportPropertyChanged("idSerieFactura")
        End Set
    End Property

    Private _idSerieFactura As Nullable(Of Int32)

    ''' <summary>
    ''' Holds another record's id as a plain number; no navigation property or constraint is
    ''' declared here, so nothing in this class checks that the referenced record exists.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idLiquidacionRectificativa() As Nullable(Of Int32)
        Get
            Return _idLiquidacionRectificativa
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idLiquidacionRectificativa")
            _idLiquidacionRectificativa = StructuralObject.SetValidValue(value, "idLiquidacionRectificativa")
            ReportPropertyChanged("idLiquidacionRectificativa")
        End Set
    End Property

    Private _idLiquidacionRectificativa As Nullable(Of Int32)

    ''' <summary>
    ''' Nullable Double: Nothing means no value is stored, which differs from 0.0, while the
    ''' non-null amounts above use plain Double.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PorcentajeIVA() As Nullable(Of Double)
        Get
            Return _PorcentajeIVA
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("PorcentajeIVA")
            _PorcentajeIVA = StructuralObject.SetValidValue(value, "PorcentajeIVA")
            ReportPropertyChanged("PorcentajeIVA")
        End Set
    End Property

    Private _PorcentajeIVA As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRegistro() As Nullable(Of Int32)
        Get
            Return _idRegistro
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idRegistro")
            _idRegistro = StructuralObject.SetValidValue(value, "idRegistro")
            ReportPropertyChanged("idRegistro")
        End Set
    End Property

    Private _idRegistro As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRespuestaVerifactu() As Nullable(Of Int32)
        Get
            Return _idRespuestaVerifactu
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idRespuestaVerifactu")
            _idRespuestaVerifactu = StructuralObject.SetValidValue(value, "idRespuestaVerifactu")
            ReportPropertyChanged("idRespuestaVerifactu")
        End Set
    End Property

    Private _idRespuestaVerifactu As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Operacion() As Nullable(Of Int32)
        Get
            Return _Operacion
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("Operacion")
            _Operacion = StructuralObject.SetValidValue(value, "Operacion")
            ReportPropertyChanged("Operacion")
        End Set
    End Property

    Private _Operacion As Nullable(Of Int32)

    ''' <summary>
    ''' Stored as a raw Int32; unlike Estado, it gets no enum wrapper in the partial class.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoFactura() As Nullable(Of Int32)
        Get
            Return _TipoFactura
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("TipoFactura")
            _TipoFactura = StructuralObject.SetValidValue(value, "TipoFactura")
            ReportPropertyChanged("TipoFactura")
        End Set
    End Property

    Private _TipoFactura As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaGeneracion() As Nullable(Of DateTime)
        Get
            Return _FechaGeneracion
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaGeneracion")
            _FechaGeneracion = StructuralObject.SetValidValue(value, "FechaGeneracion")
            ReportPropertyChanged("FechaGeneracion")
        End Set
    End Property

    Private _FechaGeneracion As Nullable(Of DateTime)

    ''' <summary>
    ''' The partial class reads this through EstadoVerifactu, which maps Nothing to SIN_REGISTROS;
    ''' the setter notifies only for Estado, so bindings to EstadoVerifactu or
    ''' DescripcionEstadoVerifactu are not told when it changes.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Estado() As Nullable(Of Int32)
        Get
            Return _Estado
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("Estado")
            _Estado = StructuralObject.SetValidValue(value, "Estado")
            ReportPropertyChanged("Estado")
        End Set
    End Property

    Private _Estado As Nullable(Of Int32)

    ''' <summary>
    ''' A plain nullable number like idRegistro; this class does not link the two ids or check that
    ''' they refer to existing rows.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRegistroAnterior() As Nullable(Of Int32)
        Get
            Return _idRegistroAnterior
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idRegistroAnterior")
            _idRegistroAnterior = StructuralObject.SetValidValue(value, "idRegistroAnterior")
            ReportPropertyChanged("idRegistroAnterior")
        End Set
    End Property

    Private _idRegistroAnterior As Nullable(Of Int32)

    ''' <summary>
    ''' Stored as text without length or format checks; SetValidValue applies only the nullability
    ''' rule.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Huella() As String
        Get
            Return _Huella
        End Get
        Set(value As String)
            ReportPropertyChanging("Huella")
            _Huella = StructuralObject.SetValidValue(value, True, "Huella")
            ReportPropertyChanged("Huella")
        End Set
    End Property

    Private _Huella As String

    ''' <summary>
    ''' Nullable DateTime; like every nullable setter here, it records Nothing without turning it
    ''' into a default date.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaEncadenado() As Nullable(Of DateTime)
        Get
            Return _FechaEncadenado
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaEncadenado")
            _FechaEncadenado = StructuralObject.SetValidValue(value, "FechaEncadenado")
            ReportPropertyChanged("FechaEncadenado")
        End Set
    End Property

    Private _FechaEncadenado As Nullable(Of DateTime)

    ''' <summary>
    ''' Nullable text, so Nothing and an empty string stay distinct stored values.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ErrorVerifactu() As String
        Get
            Return _ErrorVerifactu
        End Get
        Set(value As String)
            ReportPropertyChanging("ErrorVerifactu")
            _ErrorVerifactu = StructuralObject.SetValidValue(value, True, "ErrorVerifactu")
            ReportPropertyChanged("ErrorVerifactu")
        End Set
    End Property

    Private _ErrorVerifactu As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Aplicacion() As Nullable(Of Int32)
        Get
            Return _Aplicacion
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("Aplicacion")
            _Aplicacion = StructuralObject.SetValidValue(value, "Aplicacion")
            ReportPropertyChanged("Aplicacion")
        End Set
    End Property

    Private _Aplicacion As Nullable(Of Int32)

    ''' <summary>
    ''' A separate column from Aplicacion above; the two nullable integers are set and tracked
    ''' independently.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAplicacion() As Nullable(Of Int32)
        Get
            Return _idAplicacion
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idAplicacion")
            _idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            ReportPropertyChanged("idAplicacion")
        End Set
    End Property

    Private _idAplicacion As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property OtrosDatos() As String
        Get
            Return _OtrosDatos
        End Get
        Set(value As String)
            ReportPropertyChanging("OtrosDatos")
            _OtrosDatos = StructuralObject.SetValidValue(value, True, "OtrosDatos")
            ReportPropertyChanged("OtrosDatos")
        End Set
    End Property

    Private _OtrosDatos As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRegistroCorreccion() As Nullable(Of Int32)
        Get
            Return _idRegistroCorreccion
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idRegistroCorreccion")
            _idRegistroCorreccion = StructuralObject.SetValidValue(value, "idRegistroCorreccion")
            ReportPropertyChanged("idRegistroCorreccion")
        End Set
    End Property

    Private _idRegistroCorreccion As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Agente() As String
        Get
            Return _Agente
        End Get
        Set(value As String)
            ReportPropertyChanging("Agente")
            _Agente = StructuralObject.SetValidValue(value, True, "Agente")
            ReportPropertyChanged("Agente")
        End Set
    End Property

    Private _Agente As String

    ''' <summary>
    ''' Nullable text column next to the numeric idTipoLiquidacion key; the two are stored
    ''' independently, and no code here keeps them consistent.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoLiquidacion() As String
        Get
            Return _TipoLiquidacion
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoLiquidacion")
            _TipoLiquidacion = StructuralObject.SetValidValue(value, True, "TipoLiquidacion")
            ReportPropertyChanged("TipoLiquidacion")
        End Set
    End Property

    ''' <summary>
    ''' Last backing field of this class; a property added here needs the same attributes, field and
    ''' notification pattern to be mapped and tracked.
    ''' </summary>
    Private _TipoLiquidacion As String

End Class

<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vf_liquidacionesciasextendidas")>
<DataContractAttribute(IsReference:=True)>
Partial Public Class vf_liquidacionesciasextendidas
    Inherits EntityObject

    ''' <summary>
    ''' Creates a detached instance with its two key properties set; all other columns, including
    ''' Fecha and Importe, stay Nothing.
    ''' </summary>
    Public Shared Function Createvf_liquidacionesciasextendidas(idliquidacioncia As Int32, numeroCias As Int64) As vf_liquidacionesciasextendidas

        ' As in the other factory, the local variable shadows the class name for the rest of this
        ' function.
        Dim vf_liquidacionesciasextendidas As New vf_liquidacionesciasextendidas

        vf_liquidacionesciasextendidas.idliquidacioncia = idliquidacioncia

        ' The right-hand NumeroCias is the Int64 parameter numeroCias, since VB ignores case.
        vf_liquidacionesciasextendidas.NumeroCias = NumeroCias

        Return vf_liquidacionesciasextendidas
    End Function

    ''' <summary>
    ''' Key part together with NumeroCias; EF identifies a row by both, so the same idliquidacioncia
    ''' with a different count is a different entity.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idliquidacioncia() As Int32
        Get
            Return _idliquidacioncia
        End Get
        Set(value As Int32)
            If (_idliquidacioncia <> value) Then
                ReportPropertyChanging("idliquidacioncia")
                _idliquidacioncia = StructuralObject.SetValidValue(value, "idliquidacioncia")
                ReportPropertyChanged("idliquidacioncia")
            End If
        End Set
    End Property

    Private _idliquidacioncia As Int32

    ''' <summary>
    ''' Int64 key part; Compañia in the partial class reads it to decide whether Cia is shown.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NumeroCias() As Int64
        Get
            Return _NumeroCias
        End Get
        Set(value As Int64)
            ' An unchanged count is skipped, so reloading the same value raises no notification.
            If (_NumeroCias <> value) Then
                ReportPropertyChanging("NumeroCias")
                _NumeroCias = StructuralObject.SetValidValue(value, "NumeroCias")
                ReportPropertyChanged("NumeroCias")
            End If
        End Set
    End Property

    Private _NumeroCias As Int64

    ''' <summary>
    ''' Nullable text; Compañia returns it unchanged when NumeroCias is 1, so Nothing here can reach
    ''' callers.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Cia() As String
        Get
            Return _Cia
        End Get
        Set(value As String)
            ReportPropertyChanging("Cia")
            _Cia = StructuralObject.SetValidValue(value, True, "Cia")
            ReportPropertyChanged("Cia")
        End Set
    End Property

    Private _Cia As String

    ''' <summary>
    ''' Same name and rules as ReferenciaHP in the other class, but each class stores its own value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ReferenciaHP() As String
        Get
            Return _ReferenciaHP
        End Get
        Set(value As String)
            ReportPropertyChanging("ReferenciaHP")
            _ReferenciaHP = StructuralObject.SetValidValue(value, True, "ReferenciaHP")
            ReportPropertyChanged("ReferenciaHP")
        End Set
    End Property

    Private _ReferenciaHP As String

    ''' <summary>
    ''' Nullable in this class, while the other class requires Fecha as a key, so code shared
    ''' between the two must handle Nothing here.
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

    Private _Fecha As Nullable(Of DateTime)

    ''' <summary>
    ''' Nullable Double here, unlike the required key Importe of the other class; Nothing means no
    ''' amount.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Importe() As Nullable(Of Double)
        Get
            Return _Importe
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("Importe")
            _Importe = StructuralObject.SetValidValue(value, "Importe")
            ReportPropertyChanged("Importe")
        End Set
    End Property

    Private _Importe As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAsiento() As Nullable(Of Int32)
        Get
            Return _idAsiento
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idAsiento")
            _idAsiento = StructuralObject.SetValidValue(value, "idAsiento")
            ReportPropertyChanged("idAsiento")
        End Set
    End Property

    Private _idAsiento As Nullable(Of Int32)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idPagoLiquidacionCia() As Nullable(Of Int32)
        Get
            Return _idPagoLiquidacionCia
        End Get
        Set(value As Nullable(Of Int32))
            ReportPropertyChanging("idPagoLiquidacionCia")
            _idPagoLiquidacionCia = StructuralObject.SetValidValue(value, "idPagoLiquidacionCia")
            ReportPropertyChanged("idPagoLiquidacionCia")
        End Set
    End Property

    Private _idPagoLiquidacionCia As Nullable(Of Int32)

    ''' <summary>
    ''' Free text with only the nullability rule applied, like Cia and ReferenciaHP.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tipo() As String
        Get
            Return _Tipo
        End Get
        Set(value As String)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, True, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    ''' <summary>
    ''' Last backing field; like the others, it must change through the Tipo setter to stay tracked.
    ''' </summary>
    Private _Tipo As String

End Class
