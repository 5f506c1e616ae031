' Holds one company row as an Entity Framework object-context entity. Mapped scalar properties
' keep their values in private fields and report every change to the change tracker, while
' navigation properties reach related rows through the relationship manager by association name.
' On top of those, unmapped Tmp properties expose the linked address for editing: each reads from
' the address on first use, caches the result behind a per-property flag, and writes edits back
' into the address. When the address has no municipality object, the municipality code can be
' recovered from the postal-code table, and setting the code refreshes the town and province
' through the municipios lookups. Shared helpers list the settlement modes and build a new entity
' with its non-nullable columns filled in.
Imports System.Data.Entity
Imports System.Linq
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity Framework entity for the companias type in gestionseltefenModel. Related entities refer
''' back to the company, and IsReference True lets data contract serialization handle those cycles
''' without looping.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="companias")>
<DataContractAttribute(IsReference:=True)>
Public Class companias
    Inherits EntityObject

#Region "Enumeraciones"
    ''' <summary>
    ''' Values stored in the integer FormaLiquidacion column. DescripcionFormaLiquidacion and
    ''' ListadoFormaLiquidacion turn them back into member names, so renaming a member changes the
    ''' text shown for existing rows, and renumbering one would reinterpret values already stored.
    ''' </summary>
    Public Enum FormaLiquidacionEnum As Integer
        TRANSFERENCIA = 0
        RECIBO = 1
    End Enum
#End Region

#Region "Propiedades de la entidad CÓDIGO SELTEFEN"

    ''' <summary>
    ''' Each EsNulo flag starts True, meaning its Tmp value has been neither read from the address
    ''' nor assigned. While it is True the getter derives the value, and once it is False the stored
    ''' field is returned as is. No code here sets a flag back to True, so after the first
    ''' successful read or any assignment the cached text stays even if the address or idDireccion
    ''' changes later.
    ''' </summary>
    Private _CodigoPostalTmpEsNulo As Boolean = True
    Private _CodigoPostalTmp As String
    Private _DomicilioTmpEsNulo As Boolean = True
    Private _DomicilioTmp As String
    Private _CodigoPoblacionTmpEsNulo As Boolean = True
    Private _CodigoPoblacionTmp As String
    ''' <summary>
    ''' The population and province flags differ from the three pairs above: only their setters
    ''' clear them, never their getters. Until one of them is assigned, every read repeats the
    ''' municipios lookup.
    ''' </summary>
    Private _PoblacionTmp As String
    Private _PoblacionTmpEsNulo As Boolean = True
    Private _ProvinciaTmp As String
    Private _ProvinciaTmpEsNulo As Boolean = True

    ''' <summary>
    ''' Gates the direcciones navigation on the foreign key. With idDireccion Nothing, 0 or negative
    ''' it returns Nothing even if an address object is attached, so the Tmp properties treat such a
    ''' company as having no address. The Tmp accessors call this several times per access, and each
    ''' call goes back to the relationship manager.
    ''' </summary>
    Public ReadOnly Property Direccion As direcciones
        Get
            Return If(idDireccion.HasValue AndAlso idDireccion.Value > 0, Me.direcciones, Nothing)
        End Get
    End Property

    ''' <summary>
    ''' Editable copy of the address's postal code. With no address, the getter returns an empty
    ''' string without caching it, so an address that appears later is still picked up. Once the
    ''' address supplies a value, that value is cached, and later direct edits to the address's
    ''' CodigoPostal are not seen through this property.
    ''' </summary>
    Public Property CodigoPostalTmp As String
        Get
            If _CodigoPostalTmpEsNulo Then
                If Direccion Is Nothing Then
                    Return ""
                Else
                    ' Caches the address value before returning it, so later reads skip the
                    ' address entirely.
                    _CodigoPostalTmp = Direccion.CodigoPostal
                    _CodigoPostalTmpEsNulo = False
                    Return Direccion.CodigoPostal
                End If
            Else
                Return _CodigoPostalTmp
            End If
        End Get
        Set(ByVal value As String)
            ' The setter always stores the value and clears the flag, even when there is no
            ' address, so the getter returns the typed value from then on. The write into the
            ' address happens only when Direccion exists; otherwise the edit lives only in this
            ' object.
            _CodigoPostalTmp = value
            _CodigoPostalTmpEsNulo = False
            If Direccion IsNot Nothing Then
                Direccion.CodigoPostal = value
            End If
            ' OnPropertyChanged only raises PropertyChanged for bindings. This property is not
            ' part of the mapped model, so nothing tells the change tracker about it; only the
            ' assignment into the address entity above touches mapped data.
            OnPropertyChanged("CodigoPostalTmp")
        End Set
    End Property

    ''' <summary>
    ''' Same read, cache and write-through rules as CodigoPostalTmp, applied to the address's
    ''' Direccion field. The getter gives an empty string while there is no address, the address
    ''' value once it has been read, and the typed value after any assignment.
    ''' </summary>
    Public Property DomicilioTmp As String
        Get
            If _DomicilioTmpEsNulo Then
                If Direccion Is Nothing Then
                    Return ""
                Else
                    _DomicilioTmp = Direccion.Direccion
                    _DomicilioTmpEsNulo = False
                    Return Direccion.Direccion
                End If
            Else
                Return _DomicilioTmp
            End If
        End Get
        Set(ByVal value As String)
            _DomicilioTmp = value
            _DomicilioTmpEsNulo = False
            If Direccion IsNot Nothing Then
                Direccion.Direccion = value
            End If
            OnPropertyChanged("DomicilioTmp")
        End Set
    End Property

    ''' <summary>
    ''' Municipality code of the address, with a fallback lookup. No address gives an empty string.
    ''' An address whose municipios navigation returns an object gives its CodigoMunicipio, which is
    ''' cached. An address without municipios but with a postal code looks the code up in
    ''' codigospostales. An address with neither gives an empty string. Only the loaded and the
    ''' found outcomes are cached, so the others are evaluated again on every read.
    ''' </summary>
    Public Property CodigoPoblacionTmp As String
        Get
            If _CodigoPoblacionTmpEsNulo Then
                ' Both a missing address and a missing municipios object enter this branch. The
                ' inner test below separates them, so only an existing address whose municipios is
                ' Nothing attempts the postal-code lookup.
                If Direccion Is Nothing OrElse Direccion.municipios Is Nothing Then
                    If Direccion IsNot Nothing AndAlso Direccion.municipios Is Nothing Then
                        ' The lookup runs only when the postal code, passed through NothingAVacio,
                        ' is not an empty string. Otherwise the getter returns an empty string and
                        ' leaves the flag set, so this check runs again on the next read.
                        If tsl5.Extensiones.StringExtensions.NothingAVacio(Direccion.CodigoPostal) <> "" Then
                            ' Opens a separate, short-lived context just for this lookup. The
                            ' Using block disposes it on every exit, including the early return
                            ' below. Only the municipality code string is taken from the row it
                            ' returns, so no entity from this context reaches the company's own
                            ' context.
                            Using n As New gestionseltefenEntities
                                ' The query has no ordering, so when several rows share one postal
                                ' code, the database decides which comes first. With no match,
                                ' FirstOrDefault yields Nothing.
                                Dim DESCodigoPostal = (From x In n.codigospostales Where x.CodigoPostal = Direccion.CodigoPostal).FirstOrDefault
                                ' An unknown postal code returns the marker text CP.ERRONEO
                                ' instead of a code. The flag stays True and nothing is written to
                                ' the address, so every later read queries again. PoblacionTmp and
                                ' ProvinciaTmp, while unassigned, pass this marker to their
                                ' municipios lookups.
                                If DESCodigoPostal Is Nothing Then Return ("CP.ERRONEO")
                                _CodigoPoblacionTmp = DESCodigoPostal.CodigoMunicipio
                                ' The found code is also written into the address entity, so
                                ' reading this property fills in the address's CodigoMunicipio. A
                                ' plain read can therefore change mapped data on the address.
                                Direccion.CodigoMunicipio = DESCodigoPostal.CodigoMunicipio
                            End Using
                            ' The flag is cleared only after a match, outside the Using block; the
                            ' no-match path returns before reaching it.
                            _CodigoPoblacionTmpEsNulo = False
                            Return _CodigoPoblacionTmp
                        Else
                            Return ""
                        End If
                    Else
                        Return ""
                    End If
                Else
                    ' Here both the address and its municipios object are present. The code comes
                    ' from the address's own CodigoMunicipio field, not from the municipios
                    ' object.
                    _CodigoPoblacionTmp = Direccion.CodigoMunicipio
                    _CodigoPoblacionTmpEsNulo = False
                    Return Direccion.CodigoMunicipio
                End If
            Else
                Return _CodigoPoblacionTmp
            End If
        End Get
        Set(ByVal value As String)
            ' Stores the code and clears the flag before anything else, because the lookups below
            ' read _CodigoPoblacionTmp. When the address exists, the code is written into it, just
            ' as the postal-code and street setters do.
            _CodigoPoblacionTmp = value
            _CodigoPoblacionTmpEsNulo = False
            If Direccion IsNot Nothing Then
                Direccion.CodigoMunicipio = value
            End If
            ' The code's notification is raised first; province and town follow through their own
            ' setters, which clear their flags and raise their own notifications. For example,
            ' assigning a code writes it to the address, raises CodigoPoblacionTmp, then sets
            ' ProvinciaTmp and PoblacionTmp to whatever the municipios lookups return for that
            ' code.
            OnPropertyChanged("CodigoPoblacionTmp")
            ' After these assignments, the province and town no longer follow the code on their
            ' own. They change again only when this setter runs or when they are set directly.
            ProvinciaTmp = municipios.ObtieneProvincia(_CodigoPoblacionTmp)
            PoblacionTmp = municipios.ObtienePoblacion(_CodigoPoblacionTmp)
        End Set
    End Property

    ''' <summary>
    ''' Town name derived from the municipality code. Until it is assigned, each read evaluates
    ''' CodigoPoblacionTmp, which may open a database context as described there, and then calls the
    ''' municipios lookup. After assignment the stored text is returned unchanged. Assignments are
    ''' never copied into the address entity.
    ''' </summary>
    Public Property PoblacionTmp As String
        Get
            ' Passes the CodigoPoblacionTmp property, not its field, so a code that has not been
            ' read yet is derived first. With no address, the lookup receives an empty string.
            If _PoblacionTmpEsNulo Then _PoblacionTmp = municipios.ObtienePoblacion(CodigoPoblacionTmp)
            Return _PoblacionTmp
        End Get
        Set(ByVal value As String)
            _PoblacionTmp = value
            _PoblacionTmpEsNulo = False
            OnPropertyChanged("PoblacionTmp")
        End Set
    End Property

    ''' <summary>
    ''' Province counterpart of PoblacionTmp, with the same rules: derived on every read until it is
    ''' set, then fixed, and never copied into the address entity.
    ''' </summary>
    Public Property ProvinciaTmp As String
        Get
            ' Like the town lookup, this goes through the CodigoPoblacionTmp getter, so reading
            ' the province can trigger the postal-code query and its side effect on the address.
            If _ProvinciaTmpEsNulo Then _ProvinciaTmp = municipios.ObtieneProvincia(CodigoPoblacionTmp)
            Return _ProvinciaTmp
        End Get
        Set(ByVal value As String)
            _ProvinciaTmp = value
            _ProvinciaTmpEsNulo = False
            OnPropertyChanged("ProvinciaTmp")
        End Set
    End Property

    ''' <summary>
    ''' Casts the stored integer to FormaLiquidacionEnum and uses its name. 0 gives TRANSFERENCIA
    ''' and 1 gives RECIBO, while a value with no member, such as 2, is shown as the digits 2,
    ''' because Enum.ToString falls back to the number.
    ''' </summary>
    Public ReadOnly Property DescripcionFormaLiquidacion As String
        Get
            Return CType(FormaLiquidacion, companias.FormaLiquidacionEnum).ToString
        End Get
    End Property


    ''' <summary>
    ''' Joins code and name with one space. VB string concatenation treats Nothing as empty, so a
    ''' company with code C1 and no name yields C1 followed by a trailing space, and one with
    ''' neither yields a single space.
    ''' </summary>
    Public ReadOnly Property CodigoNombre As String
        Get
            Return Codigo + " " + Nombre
        End Get
    End Property


    ''' <summary>
    ''' Builds one FormaLiquidacion item per enum member, in the ascending value order that
    ''' Enum.GetValues returns. Each item takes the member's number as id and its name as
    ''' Descripcion. With the current members the list is {0, TRANSFERENCIA} then {1, RECIBO}. The
    ''' descriptions match DescripcionFormaLiquidacion, so a list bound by id shows the same text as
    ''' the property.
    ''' </summary>
    Public Shared Function ListadoFormaLiquidacion() As List(Of FormaLiquidacion)
        Dim Listado As New List(Of FormaLiquidacion)
        ' Adding a member to FormaLiquidacionEnum adds an item here with no further change. A new
        ' list is built on each call, so callers may modify it freely.
        For Each op As FormaLiquidacionEnum In [Enum].GetValues(GetType(FormaLiquidacionEnum))
            Listado.Add(New FormaLiquidacion With {.id = op, .Descripcion = op.ToString})
        Next
        Return Listado
    End Function

    ''' <summary>
    ''' Factory that fills exactly the three scalar properties declared non-nullable: idCompania,
    ''' FormaLiquidacion and LimiteRemesa. Every other column starts at Nothing, and all Tmp flags
    ''' start True. The object is created detached, so it takes part in saving only once it is added
    ''' to a context.
    ''' </summary>
    Public Shared Function Createcompanias(ByVal idCompania As Int32, ByVal formaLiquidacion As Int32, ByVal limiteRemesa As Double) As companias

        Dim compañias As New companias()
        compañias.idCompania = idCompania
        compañias.FormaLiquidacion = formaLiquidacion
        compañias.LimiteRemesa = limiteRemesa
        Return compañias
    End Function

#End Region

    ''' <summary>
    ''' Backing fields for the mapped columns. Strings and nullable value types correspond to
    ''' IsNullable True on their properties, and the plain Integer and Double fields back the three
    ''' non-nullable columns. The fields are written only through the property setters, which keeps
    ''' the change reports in step with the stored values.
    ''' </summary>
    Private _idCompania As Integer
    Private _Codigo As String
    Private _CodigoSeltefen As String
    Private _Nombre As String
    Private _CodigoAgrario As String
    Private _idDireccion As Integer?
    Private _CIF As String
    Private _FechaAlta As DateTime?
    Private _FechaBaja As DateTime?
    Private _Telefono1 As String
    Private _Telefono2 As String
    Private _Fax As String
    Private _LimiteRecargoExterno As Double?
    Private _idTipoCobro As Integer?
    Private _Consorcio As Double?
    Private _PlazoRetornoComision As Integer?
    Private _DiaPlazoRetornoComision As Integer?
    Private _CBSB As String
    Private _idTipoRedondeo As Integer?
    Private _CuentaRecargosExternos As String
    Private _CuentaAlCobro As String
    Private _Rapell As Double?
    Private _Sufijo As String
    Private _Observaciones As String
    Private _Email As String
    Private _idUsuarioRevisor As Integer?
    Private _IBANLiquidacion As String
    Private _emailLiquidacion As String
    Private _FormaLiquidacion As Integer
    Private _CodigoDGS As String
    Private _LimiteRemesa As Double
    Private _NumeroDiasLimiteRemesa As Integer?
    Private _NumeroDiasLimiteFBCartera As Integer?
    Private _NumeroDiasLimiteFBEmision As Integer?
    Private _IBANCobros1 As String
    Private _IBANCobros2 As String
    Private _IBANCobros3 As String
    Private _IBANCobros4 As String
    Private _Usuario As String
    Private _Contrasenna As String

    ''' <summary>
    ''' Entity key of the company; Createcompanias takes it as its first argument.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCompania() As Integer
        Get
            Return _idCompania
        End Get
        Set(ByVal value As Integer)
            ' Unlike every other mapped setter, this one reports a change only when the value
            ' actually differs, so assigning the current key again raises no change events.
            If (_idCompania <> value) Then
                ' ReportPropertyChanging must run before the field is written, so the change
                ' tracker can record the original value. ReportPropertyChanged runs afterwards to
                ' mark the property modified and raise PropertyChanged. Every mapped setter below
                ' uses the same pairing around its assignment.
                ReportPropertyChanging("idCompania")
                ' For a value type, SetValidValue returns its argument unchanged. It is kept so
                ' that every setter assigns through the same call.
                _idCompania = StructuralObject.SetValidValue(value, "idCompania")
                ReportPropertyChanged("idCompania")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            ' String setters report a change on every assignment, without comparing it with the
            ' current value, unlike idCompania above.
            ReportPropertyChanging("Codigo")
            ' The True argument declares the column nullable, so SetValidValue lets Nothing
            ' through. With False it would throw a ConstraintException for Nothing.
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoSeltefen() As String
        Get
            Return _CodigoSeltefen
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoSeltefen")
            _CodigoSeltefen = StructuralObject.SetValidValue(value, True, "CodigoSeltefen")
            ReportPropertyChanged("CodigoSeltefen")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Nombre")
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoAgrario() As String
        Get
            Return _CodigoAgrario
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoAgrario")
            _CodigoAgrario = StructuralObject.SetValidValue(value, True, "CodigoAgrario")
            ReportPropertyChanged("CodigoAgrario")
        End Set
    End Property

    ''' <summary>
    ''' Foreign-key column for the address. Direccion reads it to decide whether an address exists,
    ''' and only a value above zero counts. Assigning it does not reset the Tmp caches, so values
    ''' already read from a previous address are kept.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idDireccion() As Integer?
        Get
            Return _idDireccion
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idDireccion")
            _idDireccion = StructuralObject.SetValidValue(value, "idDireccion")
            ReportPropertyChanged("idDireccion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CIF() As String
        Get
            Return _CIF
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CIF")
            _CIF = StructuralObject.SetValidValue(value, True, "CIF")
            ReportPropertyChanged("CIF")
        End Set
    End Property

    ''' <summary>
    ''' Nullable date columns such as this one and FechaBaja accept Nothing; SetValidValue passes
    ''' the value through untouched.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAlta() As DateTime?
        Get
            Return _FechaAlta
        End Get
        Set(ByVal value As DateTime?)
            ReportPropertyChanging("FechaAlta")
            _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja() As DateTime?
        Get
            Return _FechaBaja
        End Get
        Set(ByVal value As DateTime?)
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono1() As String
        Get
            Return _Telefono1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono1")
            _Telefono1 = StructuralObject.SetValidValue(value, True, "Telefono1")
            ReportPropertyChanged("Telefono1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono2() As String
        Get
            Return _Telefono2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Telefono2")
            _Telefono2 = StructuralObject.SetValidValue(value, True, "Telefono2")
            ReportPropertyChanged("Telefono2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fax() As String
        Get
            Return _Fax
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Fax")
            _Fax = StructuralObject.SetValidValue(value, True, "Fax")
            ReportPropertyChanged("Fax")
        End Set
    End Property

    ''' <summary>
    ''' Nullable Double columns such as this one, Consorcio and Rapell start as Nothing rather than
    ''' 0, so a missing value can be told apart from zero.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property LimiteRecargoExterno() As Double?
        Get
            Return _LimiteRecargoExterno
        End Get
        Set(ByVal value As Double?)
            ReportPropertyChanging("LimiteRecargoExterno")
            _LimiteRecargoExterno = StructuralObject.SetValidValue(value, "LimiteRecargoExterno")
            ReportPropertyChanged("LimiteRecargoExterno")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoCobro() As Integer?
        Get
            Return _idTipoCobro
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idTipoCobro")
            _idTipoCobro = StructuralObject.SetValidValue(value, "idTipoCobro")
            ReportPropertyChanged("idTipoCobro")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Consorcio() As Double?
        Get
            Return _Consorcio
        End Get
        Set(ByVal value As Double?)
            ReportPropertyChanging("Consorcio")
            _Consorcio = StructuralObject.SetValidValue(value, "Consorcio")
            ReportPropertyChanged("Consorcio")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PlazoRetornoComision() As Integer?
        Get
            Return _PlazoRetornoComision
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("PlazoRetornoComision")
            _PlazoRetornoComision = StructuralObject.SetValidValue(value, "PlazoRetornoComision")
            ReportPropertyChanged("PlazoRetornoComision")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DiaPlazoRetornoComision() As Integer?
        Get
            Return _DiaPlazoRetornoComision
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("DiaPlazoRetornoComision")
            _DiaPlazoRetornoComision = StructuralObject.SetValidValue(value, "DiaPlazoRetornoComision")
            ReportPropertyChanged("DiaPlazoRetornoComision")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CBSB() As String
        Get
            Return _CBSB
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CBSB")
            _CBSB = StructuralObject.SetValidValue(value, True, "CBSB")
            ReportPropertyChanged("CBSB")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoRedondeo() As Integer?
        Get
            Return _idTipoRedondeo
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idTipoRedondeo")
            _idTipoRedondeo = StructuralObject.SetValidValue(value, "idTipoRedondeo")
            ReportPropertyChanged("idTipoRedondeo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CuentaRecargosExternos() As String
        Get
            Return _CuentaRecargosExternos
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CuentaRecargosExternos")
            _CuentaRecargosExternos = StructuralObject.SetValidValue(value, True, "CuentaRecargosExternos")
            ReportPropertyChanged("CuentaRecargosExternos")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CuentaAlCobro() As String
        Get
            Return _CuentaAlCobro
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CuentaAlCobro")
            _CuentaAlCobro = StructuralObject.SetValidValue(value, True, "CuentaAlCobro")
            ReportPropertyChanged("CuentaAlCobro")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Rapell() As Double?
        Get
            Return _Rapell
        End Get
        Set(ByVal value As Double?)
            ReportPropertyChanging("Rapell")
            _Rapell = StructuralObject.SetValidValue(value, "Rapell")
            ReportPropertyChanged("Rapell")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Sufijo() As String
        Get
            Return _Sufijo
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Sufijo")
            _Sufijo = StructuralObject.SetValidValue(value, True, "Sufijo")
            ReportPropertyChanged("Sufijo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Email")
            _Email = StructuralObject.SetValidValue(value, True, "Email")
            ReportPropertyChanged("Email")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuarioRevisor() As Integer?
        Get
            Return _idUsuarioRevisor
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idUsuarioRevisor")
            _idUsuarioRevisor = StructuralObject.SetValidValue(value, "idUsuarioRevisor")
            ReportPropertyChanged("idUsuarioRevisor")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBANLiquidacion() As String
        Get
            Return _IBANLiquidacion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("IBANLiquidacion")
            _IBANLiquidacion = StructuralObject.SetValidValue(value, True, "IBANLiquidacion")
            ReportPropertyChanged("IBANLiquidacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property emailLiquidacion() As String
        Get
            Return _emailLiquidacion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("emailLiquidacion")
            _emailLiquidacion = StructuralObject.SetValidValue(value, True, "emailLiquidacion")
            ReportPropertyChanged("emailLiquidacion")
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable integer that DescripcionFormaLiquidacion reads as FormaLiquidacionEnum. The
    ''' setter does not check that the value names a defined member, so any integer is stored.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FormaLiquidacion() As Integer
        Get
            Return _FormaLiquidacion
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("FormaLiquidacion")
            _FormaLiquidacion = StructuralObject.SetValidValue(value, "FormaLiquidacion")
            ReportPropertyChanged("FormaLiquidacion")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoDGS() As String
        Get
            Return _CodigoDGS
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoDGS")
            _CodigoDGS = StructuralObject.SetValidValue(value, True, "CodigoDGS")
            ReportPropertyChanged("CodigoDGS")
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable, so a company built with New rather than Createcompanias starts with 0 here.
    ''' FormaLiquidacion likewise starts at 0, which DescripcionFormaLiquidacion shows as
    ''' TRANSFERENCIA.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property LimiteRemesa() As Double
        Get
            Return _LimiteRemesa
        End Get
        Set(ByVal value As Double)
            ReportPropertyChanging("LimiteRemesa")
            _LimiteRemesa = StructuralObject.SetValidValue(value, "LimiteRemesa")
            ReportPropertyChanged("LimiteRemesa")
        End Set
    End Property

    ''' <summary>
    ''' The three day-count limits are nullable integers, so Nothing is stored as is rather than as
    ''' zero days.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroDiasLimiteRemesa() As Integer?
        Get
            Return _NumeroDiasLimiteRemesa
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("NumeroDiasLimiteRemesa")
            _NumeroDiasLimiteRemesa = StructuralObject.SetValidValue(value, "NumeroDiasLimiteRemesa")
            ReportPropertyChanged("NumeroDiasLimiteRemesa")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroDiasLimiteFBCartera() As Integer?
        Get
            Return _NumeroDiasLimiteFBCartera
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("NumeroDiasLimiteFBCartera")
            _NumeroDiasLimiteFBCartera = StructuralObject.SetValidValue(value, "NumeroDiasLimiteFBCartera")
            ReportPropertyChanged("NumeroDiasLimiteFBCartera")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroDiasLimiteFBEmision() As Integer?
        Get
            Return _NumeroDiasLimiteFBEmision
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("NumeroDiasLimiteFBEmision")
            _NumeroDiasLimiteFBEmision = StructuralObject.SetValidValue(value, "NumeroDiasLimiteFBEmision")
            ReportPropertyChanged("NumeroDiasLimiteFBEmision")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBANCobros1() As String
        Get
            Return _IBANCobros1
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("IBANCobros1")
            _IBANCobros1 = StructuralObject.SetValidValue(value, True, "IBANCobros1")
            ReportPropertyChanged("IBANCobros1")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBANCobros2() As String
        Get
            Return _IBANCobros2
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("IBANCobros2")
            _IBANCobros2 = StructuralObject.SetValidValue(value, True, "IBANCobros2")
            ReportPropertyChanged("IBANCobros2")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBANCobros3() As String
        Get
            Return _IBANCobros3
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("IBANCobros3")
            _IBANCobros3 = StructuralObject.SetValidValue(value, True, "IBANCobros3")
            ReportPropertyChanged("IBANCobros3")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBANCobros4() As String
        Get
            Return _IBANCobros4
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("IBANCobros4")
            _IBANCobros4 = StructuralObject.SetValidValue(value, True, "IBANCobros4")
            ReportPropertyChanged("IBANCobros4")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Usuario() As String
        Get
            Return _Usuario
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Usuario")
            _Usuario = StructuralObject.SetValidValue(value, True, "Usuario")
            ReportPropertyChanged("Usuario")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Contrasenna() As String
        Get
            Return _Contrasenna
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Contrasenna")
            _Contrasenna = StructuralObject.SetValidValue(value, True, "Contrasenna")
            ReportPropertyChanged("Contrasenna")
        End Set
    End Property

    ''' <summary>
    ''' Collection navigation. The getter asks the relationship manager for the collection tied to
    ''' this association and role, both named by string. These names must match the model exactly,
    ''' including the ñ in compañias, or the call fails at run time. XmlIgnore and SoapIgnore keep
    ''' related rows out of XML and SOAP output, while DataMember keeps them in data contract
    ''' output.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "comisionesagentes_compañias", "comisionesagentes")>
    Public Property comisionesagentes() As EntityCollection(Of comisionesagentes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of comisionesagentes)("gestionseltefenModel.comisionesagentes_compañias", "comisionesagentes")
        End Get
        Set(ByVal value As EntityCollection(Of comisionesagentes))
            ' The setter only initializes the relationship with a supplied collection and ignores
            ' Nothing. Assigning Nothing therefore neither clears the related rows nor throws.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of comisionesagentes)("gestionseltefenModel.comisionesagentes_compañias", "comisionesagentes", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "comisionescompanias_companias", "comisionescompanias")>
    Public Property comisionescompanias() As EntityCollection(Of comisionescompanias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of comisionescompanias)("gestionseltefenModel.comisionescompanias_companias", "comisionescompanias")
        End Get
        Set(ByVal value As EntityCollection(Of comisionescompanias))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of comisionescompanias)("gestionseltefenModel.comisionescompanias_companias", "comisionescompanias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "comisionlineacompania_compania", "comisionlineacompania")>
    Public Property comisionlineacompania() As EntityCollection(Of comisionlineacompania)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of comisionlineacompania)("gestionseltefenModel.comisionlineacompania_compania", "comisionlineacompania")
        End Get
        Set(ByVal value As EntityCollection(Of comisionlineacompania))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of comisionlineacompania)("gestionseltefenModel.comisionlineacompania_compania", "comisionlineacompania", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reference navigation to the address that Direccion builds on. Setting Value to Nothing
    ''' removes the relationship. Direccion still also requires idDireccion above zero before it
    ''' returns this object.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "compañias_direcciones", "direcciones")>
    Public Property direcciones() As direcciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of direcciones)("gestionseltefenModel.compañias_direcciones", "direcciones").Value
        End Get
        Set(ByVal value As direcciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of direcciones)("gestionseltefenModel.compañias_direcciones", "direcciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, for calls such as Load or for reaching its key, and
    ''' Browsable False hides it from designers. Like the collection setters, its setter ignores
    ''' Nothing.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property direccionesReference() As EntityReference(Of direcciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of direcciones)("gestionseltefenModel.compañias_direcciones", "direcciones")
        End Get
        Set(ByVal value As EntityReference(Of direcciones))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of direcciones)("gestionseltefenModel.compañias_direcciones", "direcciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Two navigations lead to the same enumeraciones type, told apart only by association. This
    ''' one uses compañias_formacobro, and enumeraciones1 uses compañias_tiporedondeo. Swapping the
    ''' strings would swap which related row each property returns.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "compañias_formacobro", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.compañias_formacobro", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.compañias_formacobro", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.compañias_formacobro", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.compañias_formacobro", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The property name carries only a numeric suffix. The association string
    ''' compañias_tiporedondeo, not the name, decides which enumeraciones row is returned.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "compañias_tiporedondeo", "enumeraciones")>
    Public Property enumeraciones1() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.compañias_tiporedondeo", "enumeraciones").Value
        End Get
        Set(ByVal value As enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.compañias_tiporedondeo", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeraciones1Reference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.compañias_tiporedondeo", "enumeraciones")
        End Get
        Set(ByVal value As EntityReference(Of enumeraciones))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.compañias_tiporedondeo", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single related user reached through the compañias_usuariorevisor association. The scalar
    ''' idUsuarioRevisor is a separate property; this one goes through the relationship manager.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "compañias_usuariorevisor", "usuarios")>
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.compañias_usuariorevisor", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.compañias_usuariorevisor", "usuarios").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.compañias_usuariorevisor", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.compañias_usuariorevisor", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same collection pattern as comisionesagentes. Here the association name,
    ''' departamentoscontactoscompania_compania, differs in spelling from the target role, so each
    ''' string has to be copied exactly.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "departamentoscontactoscompania_compania", "departamentoscontactocompanias")>
    Public Property departamentoscontactocompanias() As EntityCollection(Of departamentoscontactocompanias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of departamentoscontactocompanias)("gestionseltefenModel.departamentoscontactoscompania_compania", "departamentoscontactocompanias")
        End Get
        Set(ByVal value As EntityCollection(Of departamentoscontactocompanias))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of departamentoscontactocompanias)("gestionseltefenModel.departamentoscontactoscompania_compania", "departamentoscontactocompanias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "excepcionesciasramos_companias", "excepcionesciasramos")>
    Public Property excepcionesciasramos() As EntityCollection(Of excepcionesciasramos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of excepcionesciasramos)("gestionseltefenModel.excepcionesciasramos_companias", "excepcionesciasramos")
        End Get
        Set(ByVal value As EntityCollection(Of excepcionesciasramos))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of excepcionesciasramos)("gestionseltefenModel.excepcionesciasramos_companias", "excepcionesciasramos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "ficheroscompanias_companias", "ficheroscompanias")>
    Public Property ficheroscompanias() As EntityCollection(Of ficheroscompanias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ficheroscompanias)("gestionseltefenModel.ficheroscompanias_companias", "ficheroscompanias")
        End Get
        Set(ByVal value As EntityCollection(Of ficheroscompanias))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ficheroscompanias)("gestionseltefenModel.ficheroscompanias_companias", "ficheroscompanias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The association name here begins with fk_, unlike the others; it is still looked up purely
    ''' by string, and the role name matches the target type.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "fk_siniestoreseiac_companias", "siniestros_eiac")>
    Public Property siniestros_eiac() As EntityCollection(Of siniestros_eiac)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of siniestros_eiac)("gestionseltefenModel.fk_siniestoreseiac_companias", "siniestros_eiac")
        End Get
        Set(ByVal value As EntityCollection(Of siniestros_eiac))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of siniestros_eiac)("gestionseltefenModel.fk_siniestoreseiac_companias", "siniestros_eiac", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "incentivos_companias", "incentivos")>
    Public Property incentivos() As EntityCollection(Of incentivos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of incentivos)("gestionseltefenModel.incentivos_companias", "incentivos")
        End Get
        Set(ByVal value As EntityCollection(Of incentivos))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of incentivos)("gestionseltefenModel.incentivos_companias", "incentivos", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "pagosliquidacionescias_cias", "pagosliquidacionescias")>
    Public Property pagosliquidacionescias() As EntityCollection(Of pagosliquidacionescias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of pagosliquidacionescias)("gestionseltefenModel.pagosliquidacionescias_cias", "pagosliquidacionescias")
        End Get
        Set(ByVal value As EntityCollection(Of pagosliquidacionescias))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of pagosliquidacionescias)("gestionseltefenModel.pagosliquidacionescias_cias", "pagosliquidacionescias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This association name ends in compañia with an ñ, while the collection type is spelled with
    ''' n, so the two strings cannot be derived from one another.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "personasdecontactocompañia", "personasdecontactocompanias")>
    Public Property personasdecontactocompanias() As EntityCollection(Of personasdecontactocompanias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of personasdecontactocompanias)("gestionseltefenModel.personasdecontactocompañia", "personasdecontactocompanias")
        End Get
        Set(ByVal value As EntityCollection(Of personasdecontactocompanias))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of personasdecontactocompanias)("gestionseltefenModel.personasdecontactocompañia", "personasdecontactocompanias", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizasagrario_cia", "polizasagrario")>
    Public Property polizasagrario() As EntityCollection(Of polizasagrario)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of polizasagrario)("gestionseltefenModel.polizasagrario_cia", "polizasagrario")
        End Get
        Set(ByVal value As EntityCollection(Of polizasagrario))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of polizasagrario)("gestionseltefenModel.polizasagrario_cia", "polizasagrario", value)
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "polizassg_compañias", "polizassg")>
    Public Property polizassg() As EntityCollection(Of polizassg)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of polizassg)("gestionseltefenModel.polizassg_compañias", "polizassg")
        End Get
        Set(ByVal value As EntityCollection(Of polizassg))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of polizassg)("gestionseltefenModel.polizassg_compañias", "polizassg", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection getters return a live EntityCollection. When the company is tracked, adding or
    ''' removing items on it changes the relationship that the context will persist on save.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "ramosdgscompania_companias", "ramosdgscompania")>
    Public Property ramosdgscompania() As EntityCollection(Of ramosdgscompania)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ramosdgscompania)("gestionseltefenModel.ramosdgscompania_companias", "ramosdgscompania")
        End Get
        Set(ByVal value As EntityCollection(Of ramosdgscompania))
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ramosdgscompania)("gestionseltefenModel.ramosdgscompania_companias", "ramosdgscompania", value)
            End If
        End Set
    End Property

End Class
