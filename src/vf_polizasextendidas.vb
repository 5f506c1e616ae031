' Maps one row of the vf_polizasextendidas model entity onto an Entity Framework EntityObject. It
' combines policy columns with descriptive text columns such as Compania, Ramo, Tomador, Agente
' and Oficina. Each mapped property writes its backing field between ReportPropertyChanging and
' ReportPropertyChanged, the inherited pair through which a change tracker learns of edits, and
' the setters of key members also skip equal values. Read-only properties recompute display values
' (supplement text, web status, company and policy label, age, mobile number) from the mapped
' fields on every read, and the mobile check comes from the imported StringExtensions. Unmapped
' TMP slots hold values that live only on the instance, and the shared factory returns a new
' instance with only the key members filled.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports tsl5.Extensiones.StringExtensions

''' <summary>
''' Entity for the vf_polizasextendidas view in gestionseltefenModel. Every non-nullable column is
''' flagged as part of the entity key, which makes eleven members, the same ones
''' Createvf_polizasextendidas takes. Identity within a context depends on all of them, including
''' the two pending-document counts. With IsReference=True, object references are preserved during
''' data-contract serialization. Only DataMember members are written, so the computed properties and
''' the TMP slots are left out.
''' </summary>
<Serializable()>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vf_polizasextendidas")>
<DataContractAttribute(IsReference:=True)>
Public Class vf_polizasextendidas
    Inherits EntityObject

    ''' <summary>
    ''' Backing fields. The nullable types match the columns the model marks IsNullable=True. Write
    ''' these only through the properties, because a direct write skips the change notifications the
    ''' tracker relies on.
    ''' </summary>
    Private _idPoliza As Integer
    ''' <summary>
    ''' Date? fields hold Nothing when the column is null, and reading .Value from one of them
    ''' without a HasValue check throws InvalidOperationException.
    ''' </summary>
    Private _FechaAlta As Date?
    Private _FechaEnvioCompania As Date?
    ''' <summary>
    ''' _NumeroPoliza is the right-hand half of CiaNumeroPoliza, and _Compania, further down, is the
    ''' left-hand half.
    ''' </summary>
    Private _NumeroPoliza As String
    Private _FechaReciboCompania As Date?
    ''' <summary>
    ''' _FechaEfecto and _FechaVencimiento are non-nullable key dates. Before any assignment they
    ''' hold Date.MinValue, and the key setters compare against that value, so assigning
    ''' Date.MinValue to a fresh instance changes nothing.
    ''' </summary>
    Private _FechaEfecto As Date
    Private _FechaVencimiento As Date
    Private _idCompania As Integer
    Private _idRamo As Integer
    Private _idAgente As Integer
    Private _idSubAgente As Integer?
    Private _idTipoCobro As Integer?
    Private _Matricula As String
    Private _idModelo As Integer?
    ''' <summary>
    ''' _NumeroSuplemento is a key member and also the only input of NumeroSuplemento_String.
    ''' </summary>
    Private _NumeroSuplemento As Integer
    Private _idUsuario As Integer?
    Private _FechaBaja As Date?
    Private _idCausaBaja As Integer?
    Private _FechaIncorporacionPropuesta As Date?
    Private _RechazoSuplemento As Boolean
    Private _idMultitarificador As Integer?
    Private _BienesAsegurados As String
    Private _Coberturas As String
    Private _Garantias As String
    Private _Observaciones As String
    ''' <summary>
    ''' _idTipoPago and _idSituacion, further down, are the two inputs of Situacion_Web. The text in
    ''' _TipoPago is not consulted there.
    ''' </summary>
    Private _idTipoPago As Integer?
    Private _FechaMandato As Date?
    Private _NumeroDirectorio As Integer?
    Private _IBAN As String
    Private _DescripcionSuplemento As String
    Private _idDuracion As Integer?
    Private _idSituacion As Integer?
    Private _idFicheroPresupuesto As Integer?
    Private _FechaAceptacionPresupuesto As Date?
    Private _idOrigenPresupuesto As Integer?
    Private _ReferenciaSeltefen As String
    Private _Compania As String
    Private _CodigoCia As String
    Private _PlazoRetornoComision As Integer?
    Private _Ramo As String
    Private _FamiliaRamo As String
    Private _Tomador As String
    Private _CIFTomador As String
    ''' <summary>
    ''' TelefonoMovilValido checks _Telefono1Tomador before _Telefono2Tomador.
    ''' </summary>
    Private _Telefono1Tomador As String
    Private _Telefono2Tomador As String
    ''' <summary>
    ''' _FechaNacimientoTomador drives EdadTomador. While it is Nothing, the age is Nothing too.
    ''' </summary>
    Private _FechaNacimientoTomador As Date?
    Private _EmailTomador As String
    Private _DireccionTomador As String
    Private _CodigoPostalTomador As String
    Private _PoblacionTomador As String
    Private _ProvinciaTomador As String
    Private _CuentaContableTomador As String
    Private _CausaBaja As String
    Private _TipoPago As String
    Private _Usuario As String
    Private _CodigoAgente As String
    Private _Agente As String
    ''' <summary>
    ''' _Oficina is the only String among the eleven key members, and every other string field maps
    ''' a nullable column.
    ''' </summary>
    Private _Oficina As String
    Private _SubAgente As String
    Private _CodigoSubAgente As String
    ''' <summary>
    ''' Both pending-document counts start at 0 and are key members, so a change to either of them
    ''' changes the entity's identity.
    ''' </summary>
    Private _DocumentosPendientesSubir As Integer
    Private _DocumentosPendientesComprobar As Integer
    Private _FechaDocumentosSuplementoRevisado As Date?

    ''' <summary>
    ''' Display form of NumeroSuplemento for lists and exports.
    ''' </summary>
    Public ReadOnly Property NumeroSuplemento_String As String
        Get
            ' A supplement number of zero is shown as blank. Any other value, negatives included,
            ' is printed as it is.
            If NumeroSuplemento = 0 Then
                Return ""
            Else
                ' Integer.ToString with no format uses the general format, so 1234 prints as
                ' "1234" with no group separator, and -2 prints with the current culture's
                ' negative sign.
                Return NumeroSuplemento.ToString
            End If
        End Get
    End Property

    ''' <summary>
    ''' The setters of idSituacion and idTipoPago report changes only under their own names. No
    ''' notification is ever raised for Situacion_Web, so a bound display sees the new status only
    ''' when it reads this property again.
    ''' </summary>
    Public ReadOnly Property Situacion_Web As String
        Get
            ' Recomputed on every read from the two nullable ids through the shared
            ' ObtieneSituacionWeb, with nothing cached. A change to idSituacion or idTipoPago
            ' shows on the next read. It has no Edm or DataMember attribute, so it is neither
            ' mapped nor serialized.
            Return CStr(gestionseltefenEntities.ObtieneSituacionWeb(idSituacion, idTipoPago))
        End Get
    End Property

    ''' <summary>
    ''' Compania "ABC" with NumeroPoliza "123" gives "ABC/123". Like the other computed properties
    ''' it raises no change notification of its own, so a change to either part shows up only on the
    ''' next read.
    ''' </summary>
    Public ReadOnly Property CiaNumeroPoliza As String
        Get
            ' The & operator treats Nothing as "". A missing company gives "/" followed by the
            ' policy number, a missing number gives the company followed by "/", and the slash is
            ' always present.
            Return Compania & "/" & NumeroPoliza
        End Get
    End Property

    ''' <summary>
    ''' Nothing when there is no birth date, otherwise a whole-number age.
    ''' </summary>
    Public ReadOnly Property EdadTomador As Integer?
        Get
            ' For a Date?, IsNot Nothing tests HasValue, so the .Value read below runs only when a
            ' date is present and cannot throw for a missing one.
            If FechaNacimientoTomador IsNot Nothing Then
                ' The elapsed days are divided by the mean Gregorian year (365.2425 days) and the
                ' result is rounded down to a whole number of completed years. For example, 11,177
                ' days is 30.60 years, which returns 30. Because the start point is local Now, the
                ' value depends on when it is read, and a birth date in the future gives a
                ' negative age.
                Return CInt(Math.Floor((Now.Subtract(FechaNacimientoTomador.Value)).TotalDays / 365.2425))
            End If
            ' Nothing returned as Integer? is an empty nullable, not 0, so a caller can tell a
            ' missing birth date apart from an age of zero.
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Whether a number counts as valid is decided entirely by EsNumeroTelefonoMovilEspañolValido
    ''' from tsl5.Extensiones.StringExtensions. This property only picks the first of the two
    ''' numbers that the extension accepts.
    ''' </summary>
    Public ReadOnly Property TelefonoMovilValido As String
        Get
            ' Telefono1Tomador is preferred when both numbers pass the check. The number is
            ' returned exactly as stored, with no reformatting. Either string may be Nothing and
            ' is passed to the extension method as it is. When neither number qualifies, the
            ' result is "", never Nothing.
            If Telefono1Tomador.EsNumeroTelefonoMovilEspañolValido Then
                Return Telefono1Tomador
            ElseIf Telefono2Tomador.EsNumeroTelefonoMovilEspañolValido Then
                Return Telefono2Tomador
            Else
                ' Because the fallback is "", callers can test the result with Length or = "" and
                ' need no separate null check.
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Twenty free text slots with no Edm or DataMember attribute. Entity Framework does not map
    ''' them, so they are never loaded or saved, and data-contract serialization skips them. They
    ''' raise no change notifications and start as Nothing. Their values live only on this instance.
    ''' </summary>
    Public Property LibreAlfabetico_TMP_1 As String
    ''' <summary>
    ''' These are plain auto-properties. An assignment writes a hidden field directly, with no
    ''' SetValidValue call and no tracker involvement, so setting one never marks the entity as
    ''' modified.
    ''' </summary>
    Public Property LibreAlfabetico_TMP_2 As String
    Public Property LibreAlfabetico_TMP_3 As String
    Public Property LibreAlfabetico_TMP_4 As String
    Public Property LibreAlfabetico_TMP_5 As String
    Public Property LibreAlfabetico_TMP_6 As String
    Public Property LibreAlfabetico_TMP_7 As String
    Public Property LibreAlfabetico_TMP_8 As String
    Public Property LibreAlfabetico_TMP_9 As String
    ''' <summary>
    ''' The slots are reached only by name and there is no indexer, so code that fills them by
    ''' position has to name each property from 1 to 20.
    ''' </summary>
    Public Property LibreAlfabetico_TMP_10 As String
    Public Property LibreAlfabetico_TMP_11 As String
    Public Property LibreAlfabetico_TMP_12 As String
    Public Property LibreAlfabetico_TMP_13 As String
    Public Property LibreAlfabetico_TMP_14 As String
    Public Property LibreAlfabetico_TMP_15 As String
    Public Property LibreAlfabetico_TMP_16 As String
    Public Property LibreAlfabetico_TMP_17 As String
    Public Property LibreAlfabetico_TMP_18 As String
    Public Property LibreAlfabetico_TMP_19 As String
    Public Property LibreAlfabetico_TMP_20 As String

    ''' <summary>
    ''' Free numeric slots that follow the same rules as the text slots. They start at 0, so an
    ''' unused slot cannot be told apart from a real zero.
    ''' </summary>
    Public Property LibreDoble_TMP_1 As Double
    ''' <summary>
    ''' The numeric slots are Double, so decimal amounts are stored as binary approximations. For
    ''' example 0.1 + 0.2 is not exactly 0.3, and comparisons of stored amounts need a tolerance.
    ''' </summary>
    Public Property LibreDoble_TMP_2 As Double
    Public Property LibreDoble_TMP_3 As Double
    Public Property LibreDoble_TMP_4 As Double
    Public Property LibreDoble_TMP_5 As Double
    Public Property LibreDoble_TMP_6 As Double
    Public Property LibreDoble_TMP_7 As Double
    Public Property LibreDoble_TMP_8 As Double
    Public Property LibreDoble_TMP_9 As Double
    Public Property LibreDoble_TMP_10 As Double
    Public Property LibreDoble_TMP_11 As Double
    Public Property LibreDoble_TMP_12 As Double
    Public Property LibreDoble_TMP_13 As Double
    Public Property LibreDoble_TMP_14 As Double
    Public Property LibreDoble_TMP_15 As Double
    Public Property LibreDoble_TMP_16 As Double
    Public Property LibreDoble_TMP_17 As Double
    Public Property LibreDoble_TMP_18 As Double
    Public Property LibreDoble_TMP_19 As Double
    Public Property LibreDoble_TMP_20 As Double

    ''' <summary>
    ''' Builds a new ListadoReducido around this entity on every call.
    ''' </summary>
    Public Overloads Function AListadoReducido() As ListadoReducido

        ' Each call allocates a new wrapper, so two calls on the same entity return two distinct
        ' objects. Code that compares the results should not rely on reference equality.
        Return New ListadoReducido(Me)

    End Function

    ''' <summary>
    ''' Factory that sets exactly the non-nullable key members and leaves every other column at
    ''' Nothing. Values go through the property setters, and those skip equal values. Passing a type
    ''' default (0, False, the minimum Date, or Nothing or "" for oficina) therefore leaves that
    ''' field at its default and raises no change notification.
    ''' </summary>
    Public Shared Function Createvf_polizasextendidas(idPoliza As Integer, fechaEfecto As Date, fechaVencimiento As Date, idCompania As Integer, idRamo As Integer, idAgente As Integer, numeroSuplemento As Integer, rechazoSuplemento As Boolean, oficina As String, documentosPendientesSubir As Integer, documentosPendientesComprobar As Integer) As vf_polizasextendidas
        ' A newly constructed EntityObject belongs to no context. It is tracked only after the
        ' caller adds or attaches it.
        Dim e As New vf_polizasextendidas()
        ' The order of these assignments does not matter, because each setter reads and writes
        ' only its own field and raises notifications only under its own name.
        e.idPoliza = idPoliza
        e.FechaEfecto = fechaEfecto
        e.FechaVencimiento = fechaVencimiento
        e.idCompania = idCompania
        e.idRamo = idRamo
        e.idAgente = idAgente
        e.NumeroSuplemento = numeroSuplemento
        e.RechazoSuplemento = rechazoSuplemento
        e.Oficina = oficina
        e.DocumentosPendientesSubir = documentosPendientesSubir
        e.DocumentosPendientesComprobar = documentosPendientesComprobar
        Return e
    End Function

    ''' <summary>
    ''' idPoliza alone is not the key. It is one of the eleven members flagged EntityKeyProperty.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idPoliza As Integer
        Get
            Return _idPoliza
        End Get
        Set(value As Integer)
            ' Key members only raise notifications when the value really differs, so reassigning
            ' the current key value leaves change tracking untouched. ReportPropertyChanging has
            ' to run before the field is written and ReportPropertyChanged after it, so the
            ' tracker sees the old value first.
            If _idPoliza <> value Then
                ' Once the entity is attached and not in the Added state, Entity Framework refuses
                ' a change to a key member with InvalidOperationException. That refusal comes from
                ' ReportPropertyChanging, before the field is written, so the old key stays
                ' intact.
                ReportPropertyChanging("idPoliza")
                ' For an Integer, SetValidValue returns the value unchanged, because the
                ' nullability check it can perform only applies to the reference-type overloads.
                _idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
                ReportPropertyChanged("idPoliza")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date? columns use the two-argument SetValidValue, which accepts Nothing, so clearing this
    ''' date is a plain assignment of Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAlta As Date?
        Get
            Return _FechaAlta
        End Get
        Set(value As Date?)
            ' Non-key setters have no equality check. Every assignment raises both notifications,
            ' even when it stores the value already held.
            ReportPropertyChanging("FechaAlta")
            _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaEnvioCompania As Date?
        Get
            Return _FechaEnvioCompania
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaEnvioCompania")
            _FechaEnvioCompania = StructuralObject.SetValidValue(value, "FechaEnvioCompania")
            ReportPropertyChanged("FechaEnvioCompania")
        End Set
    End Property

    ''' <summary>
    ''' NumeroPoliza is not part of the key, so it can change on a tracked entity. CiaNumeroPoliza
    ''' reflects the new value on its next read.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroPoliza As String
        Get
            Return _NumeroPoliza
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroPoliza")
            ' The True argument marks the column as nullable, so Nothing is accepted and stored.
            _NumeroPoliza = StructuralObject.SetValidValue(value, True, "NumeroPoliza")
            ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaReciboCompania As Date?
        Get
            Return _FechaReciboCompania
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaReciboCompania")
            _FechaReciboCompania = StructuralObject.SetValidValue(value, "FechaReciboCompania")
            ReportPropertyChanged("FechaReciboCompania")
        End Set
    End Property

    ''' <summary>
    ''' Date inequality compares ticks, so the same day at 00:00 and at 12:00 are different values.
    ''' A key date that differs only in its time of day is therefore a different key.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaEfecto As Date
        Get
            Return _FechaEfecto
        End Get
        Set(value As Date)
            If _FechaEfecto <> value Then
                ReportPropertyChanging("FechaEfecto")
                _FechaEfecto = StructuralObject.SetValidValue(value, "FechaEfecto")
                ReportPropertyChanged("FechaEfecto")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This setter checks FechaVencimiento independently of FechaEfecto. No ordering between the
    ''' two dates is checked here, and whatever value passes the equality test is stored.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaVencimiento As Date
        Get
            Return _FechaVencimiento
        End Get
        Set(value As Date)
            If _FechaVencimiento <> value Then
                ReportPropertyChanging("FechaVencimiento")
                _FechaVencimiento = StructuralObject.SetValidValue(value, "FechaVencimiento")
                ReportPropertyChanged("FechaVencimiento")
            End If
        End Set
    End Property

    ''' <summary>
    ''' idCompania is a key member while the company text in Compania is not. No setter here keeps
    ''' the id and the text in step, so changing one leaves the other as it was.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCompania As Integer
        Get
            Return _idCompania
        End Get
        Set(value As Integer)
            If _idCompania <> value Then
                ReportPropertyChanging("idCompania")
                _idCompania = StructuralObject.SetValidValue(value, "idCompania")
                ReportPropertyChanged("idCompania")
            End If
        End Set
    End Property

    ''' <summary>
    ''' idRamo is a key member. Its text columns Ramo and FamiliaRamo are separate, nullable and not
    ''' updated by this setter.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRamo As Integer
        Get
            Return _idRamo
        End Get
        Set(value As Integer)
            If _idRamo <> value Then
                ReportPropertyChanging("idRamo")
                _idRamo = StructuralObject.SetValidValue(value, "idRamo")
                ReportPropertyChanged("idRamo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' idAgente is a key member. CodigoAgente and Agente hold separate text that this setter does
    ''' not touch.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAgente As Integer
        Get
            Return _idAgente
        End Get
        Set(value As Integer)
            If _idAgente <> value Then
                ReportPropertyChanging("idAgente")
                _idAgente = StructuralObject.SetValidValue(value, "idAgente")
                ReportPropertyChanged("idAgente")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike idAgente, idSubAgente is nullable and outside the key, so a row without a sub agent
    ''' still has a complete key.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idSubAgente As Integer?
        Get
            Return _idSubAgente
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idSubAgente")
            _idSubAgente = StructuralObject.SetValidValue(value, "idSubAgente")
            ReportPropertyChanged("idSubAgente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoCobro As Integer?
        Get
            Return _idTipoCobro
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idTipoCobro")
            _idTipoCobro = StructuralObject.SetValidValue(value, "idTipoCobro")
            ReportPropertyChanged("idTipoCobro")
        End Set
    End Property

    ''' <summary>
    ''' With True passed, SetValidValue checks only nullability. The plate text keeps whatever case
    ''' and spacing it is given.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Matricula As String
        Get
            Return _Matricula
        End Get
        Set(value As String)
            ReportPropertyChanging("Matricula")
            _Matricula = StructuralObject.SetValidValue(value, True, "Matricula")
            ReportPropertyChanged("Matricula")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idModelo As Integer?
        Get
            Return _idModelo
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idModelo")
            _idModelo = StructuralObject.SetValidValue(value, "idModelo")
            ReportPropertyChanged("idModelo")
        End Set
    End Property

    ''' <summary>
    ''' NumeroSuplemento is a key member, so two rows for the same idPoliza with different
    ''' supplement numbers are separate entities. NumeroSuplemento_String reflects a change here on
    ''' its next read.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NumeroSuplemento As Integer
        Get
            Return _NumeroSuplemento
        End Get
        Set(value As Integer)
            If _NumeroSuplemento <> value Then
                ReportPropertyChanging("NumeroSuplemento")
                _NumeroSuplemento = StructuralObject.SetValidValue(value, "NumeroSuplemento")
                ReportPropertyChanged("NumeroSuplemento")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idUsuario As Integer?
        Get
            Return _idUsuario
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property

    ''' <summary>
    ''' FechaBaja, idCausaBaja and CausaBaja are each set on their own. No setter makes one of them
    ''' depend on another, so clearing FechaBaja leaves both cause fields unchanged.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja As Date?
        Get
            Return _FechaBaja
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idCausaBaja As Integer?
        Get
            Return _idCausaBaja
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idCausaBaja")
            _idCausaBaja = StructuralObject.SetValidValue(value, "idCausaBaja")
            ReportPropertyChanged("idCausaBaja")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaIncorporacionPropuesta As Date?
        Get
            Return _FechaIncorporacionPropuesta
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaIncorporacionPropuesta")
            _FechaIncorporacionPropuesta = StructuralObject.SetValidValue(value, "FechaIncorporacionPropuesta")
            ReportPropertyChanged("FechaIncorporacionPropuesta")
        End Set
    End Property

    ''' <summary>
    ''' As a Boolean key member, RechazoSuplemento makes two rows that are otherwise equal distinct
    ''' entities when one holds True and the other False.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property RechazoSuplemento As Boolean
        Get
            Return _RechazoSuplemento
        End Get
        Set(value As Boolean)
            If _RechazoSuplemento <> value Then
                ReportPropertyChanging("RechazoSuplemento")
                _RechazoSuplemento = StructuralObject.SetValidValue(value, "RechazoSuplemento")
                ReportPropertyChanged("RechazoSuplemento")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idMultitarificador As Integer?
        Get
            Return _idMultitarificador
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idMultitarificador")
            _idMultitarificador = StructuralObject.SetValidValue(value, "idMultitarificador")
            ReportPropertyChanged("idMultitarificador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property BienesAsegurados As String
        Get
            Return _BienesAsegurados
        End Get
        Set(value As String)
            ReportPropertyChanging("BienesAsegurados")
            _BienesAsegurados = StructuralObject.SetValidValue(value, True, "BienesAsegurados")
            ReportPropertyChanged("BienesAsegurados")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Coberturas As String
        Get
            Return _Coberturas
        End Get
        Set(value As String)
            ReportPropertyChanging("Coberturas")
            _Coberturas = StructuralObject.SetValidValue(value, True, "Coberturas")
            ReportPropertyChanged("Coberturas")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Garantias As String
        Get
            Return _Garantias
        End Get
        Set(value As String)
            ReportPropertyChanging("Garantias")
            _Garantias = StructuralObject.SetValidValue(value, True, "Garantias")
            ReportPropertyChanged("Garantias")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    ''' <summary>
    ''' idTipoPago is one of the two inputs to Situacion_Web. Changing it here raises notifications
    ''' only for idTipoPago.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idTipoPago As Integer?
        Get
            Return _idTipoPago
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idTipoPago")
            _idTipoPago = StructuralObject.SetValidValue(value, "idTipoPago")
            ReportPropertyChanged("idTipoPago")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaMandato As Date?
        Get
            Return _FechaMandato
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaMandato")
            _FechaMandato = StructuralObject.SetValidValue(value, "FechaMandato")
            ReportPropertyChanged("FechaMandato")
        End Set
    End Property

    ''' <summary>
    ''' NumeroDirectorio is an Integer? with no range check. Nothing means no value, which is
    ''' different from 0.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroDirectorio As Integer?
        Get
            Return _NumeroDirectorio
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("NumeroDirectorio")
            _NumeroDirectorio = StructuralObject.SetValidValue(value, "NumeroDirectorio")
            ReportPropertyChanged("NumeroDirectorio")
        End Set
    End Property

    ''' <summary>
    ''' The IBAN is stored exactly as given, with no format, length or checksum test in this setter.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBAN As String
        Get
            Return _IBAN
        End Get
        Set(value As String)
            ReportPropertyChanging("IBAN")
            _IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            ReportPropertyChanged("IBAN")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DescripcionSuplemento As String
        Get
            Return _DescripcionSuplemento
        End Get
        Set(value As String)
            ReportPropertyChanging("DescripcionSuplemento")
            _DescripcionSuplemento = StructuralObject.SetValidValue(value, True, "DescripcionSuplemento")
            ReportPropertyChanged("DescripcionSuplemento")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idDuracion As Integer?
        Get
            Return _idDuracion
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idDuracion")
            _idDuracion = StructuralObject.SetValidValue(value, "idDuracion")
            ReportPropertyChanged("idDuracion")
        End Set
    End Property

    ''' <summary>
    ''' idSituacion is the other input to Situacion_Web. A bound status display updates only when it
    ''' reads Situacion_Web again.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idSituacion As Integer?
        Get
            Return _idSituacion
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idSituacion")
            _idSituacion = StructuralObject.SetValidValue(value, "idSituacion")
            ReportPropertyChanged("idSituacion")
        End Set
    End Property

    ''' <summary>
    ''' idFicheroPresupuesto, FechaAceptacionPresupuesto and idOrigenPresupuesto are independent
    ''' nullable columns. Setting one leaves the others as they are.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idFicheroPresupuesto As Integer?
        Get
            Return _idFicheroPresupuesto
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idFicheroPresupuesto")
            _idFicheroPresupuesto = StructuralObject.SetValidValue(value, "idFicheroPresupuesto")
            ReportPropertyChanged("idFicheroPresupuesto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAceptacionPresupuesto As Date?
        Get
            Return _FechaAceptacionPresupuesto
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaAceptacionPresupuesto")
            _FechaAceptacionPresupuesto = StructuralObject.SetValidValue(value, "FechaAceptacionPresupuesto")
            ReportPropertyChanged("FechaAceptacionPresupuesto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idOrigenPresupuesto As Integer?
        Get
            Return _idOrigenPresupuesto
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idOrigenPresupuesto")
            _idOrigenPresupuesto = StructuralObject.SetValidValue(value, "idOrigenPresupuesto")
            ReportPropertyChanged("idOrigenPresupuesto")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ReferenciaSeltefen As String
        Get
            Return _ReferenciaSeltefen
        End Get
        Set(value As String)
            ReportPropertyChanging("ReferenciaSeltefen")
            _ReferenciaSeltefen = StructuralObject.SetValidValue(value, True, "ReferenciaSeltefen")
            ReportPropertyChanged("ReferenciaSeltefen")
        End Set
    End Property

    ''' <summary>
    ''' The Compania text is not tied to idCompania by any setter. Nothing or "" here makes
    ''' CiaNumeroPoliza start with "/".
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Compania As String
        Get
            Return _Compania
        End Get
        Set(value As String)
            ReportPropertyChanging("Compania")
            _Compania = StructuralObject.SetValidValue(value, True, "Compania")
            ReportPropertyChanged("Compania")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoCia As String
        Get
            Return _CodigoCia
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoCia")
            _CodigoCia = StructuralObject.SetValidValue(value, True, "CodigoCia")
            ReportPropertyChanged("CodigoCia")
        End Set
    End Property

    ''' <summary>
    ''' PlazoRetornoComision is an Integer? stored as given with no range check. Nothing means no
    ''' value, not zero.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PlazoRetornoComision As Integer?
        Get
            Return _PlazoRetornoComision
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("PlazoRetornoComision")
            _PlazoRetornoComision = StructuralObject.SetValidValue(value, "PlazoRetornoComision")
            ReportPropertyChanged("PlazoRetornoComision")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Ramo As String
        Get
            Return _Ramo
        End Get
        Set(value As String)
            ReportPropertyChanging("Ramo")
            _Ramo = StructuralObject.SetValidValue(value, True, "Ramo")
            ReportPropertyChanged("Ramo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FamiliaRamo As String
        Get
            Return _FamiliaRamo
        End Get
        Set(value As String)
            ReportPropertyChanging("FamiliaRamo")
            _FamiliaRamo = StructuralObject.SetValidValue(value, True, "FamiliaRamo")
            ReportPropertyChanged("FamiliaRamo")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tomador As String
        Get
            Return _Tomador
        End Get
        Set(value As String)
            ReportPropertyChanging("Tomador")
            _Tomador = StructuralObject.SetValidValue(value, True, "Tomador")
            ReportPropertyChanged("Tomador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CIFTomador As String
        Get
            Return _CIFTomador
        End Get
        Set(value As String)
            ReportPropertyChanging("CIFTomador")
            _CIFTomador = StructuralObject.SetValidValue(value, True, "CIFTomador")
            ReportPropertyChanged("CIFTomador")
        End Set
    End Property

    ''' <summary>
    ''' TelefonoMovilValido checks this number first, so a valid number here hides Telefono2Tomador
    ''' even when the second number is valid as well.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono1Tomador As String
        Get
            Return _Telefono1Tomador
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono1Tomador")
            _Telefono1Tomador = StructuralObject.SetValidValue(value, True, "Telefono1Tomador")
            ReportPropertyChanged("Telefono1Tomador")
        End Set
    End Property

    ''' <summary>
    ''' TelefonoMovilValido consults this number only when Telefono1Tomador fails the mobile check.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono2Tomador As String
        Get
            Return _Telefono2Tomador
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono2Tomador")
            _Telefono2Tomador = StructuralObject.SetValidValue(value, True, "Telefono2Tomador")
            ReportPropertyChanged("Telefono2Tomador")
        End Set
    End Property

    ''' <summary>
    ''' Setting this date to Nothing makes EdadTomador return Nothing, and setting it to a future
    ''' date makes the age negative on the next read.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaNacimientoTomador As Date?
        Get
            Return _FechaNacimientoTomador
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaNacimientoTomador")
            _FechaNacimientoTomador = StructuralObject.SetValidValue(value, "FechaNacimientoTomador")
            ReportPropertyChanged("FechaNacimientoTomador")
        End Set
    End Property

    ''' <summary>
    ''' The email address is stored as given. No format test happens in this setter.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property EmailTomador As String
        Get
            Return _EmailTomador
        End Get
        Set(value As String)
            ReportPropertyChanging("EmailTomador")
            _EmailTomador = StructuralObject.SetValidValue(value, True, "EmailTomador")
            ReportPropertyChanged("EmailTomador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DireccionTomador As String
        Get
            Return _DireccionTomador
        End Get
        Set(value As String)
            ReportPropertyChanging("DireccionTomador")
            _DireccionTomador = StructuralObject.SetValidValue(value, True, "DireccionTomador")
            ReportPropertyChanged("DireccionTomador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoPostalTomador As String
        Get
            Return _CodigoPostalTomador
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoPostalTomador")
            _CodigoPostalTomador = StructuralObject.SetValidValue(value, True, "CodigoPostalTomador")
            ReportPropertyChanged("CodigoPostalTomador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PoblacionTomador As String
        Get
            Return _PoblacionTomador
        End Get
        Set(value As String)
            ReportPropertyChanging("PoblacionTomador")
            _PoblacionTomador = StructuralObject.SetValidValue(value, True, "PoblacionTomador")
            ReportPropertyChanged("PoblacionTomador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ProvinciaTomador As String
        Get
            Return _ProvinciaTomador
        End Get
        Set(value As String)
            ReportPropertyChanging("ProvinciaTomador")
            _ProvinciaTomador = StructuralObject.SetValidValue(value, True, "ProvinciaTomador")
            ReportPropertyChanged("ProvinciaTomador")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CuentaContableTomador As String
        Get
            Return _CuentaContableTomador
        End Get
        Set(value As String)
            ReportPropertyChanging("CuentaContableTomador")
            _CuentaContableTomador = StructuralObject.SetValidValue(value, True, "CuentaContableTomador")
            ReportPropertyChanged("CuentaContableTomador")
        End Set
    End Property

    ''' <summary>
    ''' CausaBaja holds text separate from idCausaBaja, and neither setter updates the other.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CausaBaja As String
        Get
            Return _CausaBaja
        End Get
        Set(value As String)
            ReportPropertyChanging("CausaBaja")
            _CausaBaja = StructuralObject.SetValidValue(value, True, "CausaBaja")
            ReportPropertyChanged("CausaBaja")
        End Set
    End Property

    ''' <summary>
    ''' The TipoPago text is separate from idTipoPago, and only idTipoPago reaches Situacion_Web.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoPago As String
        Get
            Return _TipoPago
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoPago")
            _TipoPago = StructuralObject.SetValidValue(value, True, "TipoPago")
            ReportPropertyChanged("TipoPago")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Usuario As String
        Get
            Return _Usuario
        End Get
        Set(value As String)
            ReportPropertyChanging("Usuario")
            _Usuario = StructuralObject.SetValidValue(value, True, "Usuario")
            ReportPropertyChanged("Usuario")
        End Set
    End Property

    ''' <summary>
    ''' CodigoAgente and Agente are nullable text columns, while idAgente is a non-nullable key
    ''' member.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoAgente As String
        Get
            Return _CodigoAgente
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoAgente")
            _CodigoAgente = StructuralObject.SetValidValue(value, True, "CodigoAgente")
            ReportPropertyChanged("CodigoAgente")
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Agente As String
        Get
            Return _Agente
        End Get
        Set(value As String)
            ReportPropertyChanging("Agente")
            _Agente = StructuralObject.SetValidValue(value, True, "Agente")
            ReportPropertyChanged("Agente")
        End Set
    End Property

    ''' <summary>
    ''' Oficina is the only string key member. The factory always routes its oficina argument
    ''' through this setter, so the equality check below also applies there.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Oficina As String
        Get
            Return _Oficina
        End Get
        Set(value As String)
            ' VB string comparison treats Nothing and "" as equal. Assigning "" over Nothing, or
            ' Nothing over "", is therefore seen as no change and the stored value stays as it
            ' was. Past this check, the False argument marks the column as non-nullable for
            ' SetValidValue.
            If _Oficina <> value Then
                ReportPropertyChanging("Oficina")
                _Oficina = StructuralObject.SetValidValue(value, False, "Oficina")
                ReportPropertyChanged("Oficina")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SubAgente is the text counterpart of idSubAgente. Both are nullable and outside the key.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SubAgente As String
        Get
            Return _SubAgente
        End Get
        Set(value As String)
            ReportPropertyChanging("SubAgente")
            _SubAgente = StructuralObject.SetValidValue(value, True, "SubAgente")
            ReportPropertyChanged("SubAgente")
        End Set
    End Property

    ''' <summary>
    ''' CodigoSubAgente is stored as given and is independent of idSubAgente and SubAgente.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoSubAgente As String
        Get
            Return _CodigoSubAgente
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoSubAgente")
            _CodigoSubAgente = StructuralObject.SetValidValue(value, True, "CodigoSubAgente")
            ReportPropertyChanged("CodigoSubAgente")
        End Set
    End Property

    ''' <summary>
    ''' The pending-document counts are key members, so two rows that differ only in these counts
    ''' are different entities.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property DocumentosPendientesSubir As Integer
        Get
            Return _DocumentosPendientesSubir
        End Get
        Set(value As Integer)
            ' The count is a plain Integer with no range check, so a negative value passes
            ' SetValidValue and is stored.
            If _DocumentosPendientesSubir <> value Then
                ReportPropertyChanging("DocumentosPendientesSubir")
                _DocumentosPendientesSubir = StructuralObject.SetValidValue(value, "DocumentosPendientesSubir")
                ReportPropertyChanged("DocumentosPendientesSubir")
            End If
        End Set
    End Property

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property DocumentosPendientesComprobar As Integer
        Get
            Return _DocumentosPendientesComprobar
        End Get
        Set(value As Integer)
            ' The same rules as DocumentosPendientesSubir apply here. The two counts are
            ' independent, and changing one leaves the other as it was.
            If _DocumentosPendientesComprobar <> value Then
                ReportPropertyChanging("DocumentosPendientesComprobar")
                _DocumentosPendientesComprobar = StructuralObject.SetValidValue(value, "DocumentosPendientesComprobar")
                ReportPropertyChanged("DocumentosPendientesComprobar")
            End If
        End Set
    End Property

    ''' <summary>
    ''' FechaDocumentosSuplementoRevisado is a nullable date outside the key. Assigning Nothing
    ''' clears it and, like every other non-key setter, still raises both notifications.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaDocumentosSuplementoRevisado As Date?
        Get
            Return _FechaDocumentosSuplementoRevisado
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaDocumentosSuplementoRevisado")
            _FechaDocumentosSuplementoRevisado = StructuralObject.SetValidValue(value, "FechaDocumentosSuplementoRevisado")
            ReportPropertyChanged("FechaDocumentosSuplementoRevisado")
        End Set
    End Property

End Class
