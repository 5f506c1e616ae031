' Maps one row of the vf_recibosextendidos entity onto an Entity Framework EntityObject and
' derives states, labels and amounts from its columns. Each stored column has a private field and
' a property whose setter wraps the write in ReportPropertyChanging and ReportPropertyChanged, so
' the object context tracks every change. Six non-nullable members form the entity key. The
' read-only properties are recomputed on every read, and some of them reach the database: TipoPago
' and IBANoTipoPago fill a process-wide cache of payment types, CuentaContableTomadorErronea fills
' Utilidades.idTippPE, and idSubAgente_Especial queries subagentes each time.
' ImporteALiquidarAgente and TipoLiquidacionAgente both follow EsRetornoComision_TMP.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports tsl5
Imports tsl5.Extensiones

''' <summary>
''' Entity over vf_recibosextendidos: one receipt row flattened with policy, company, branch,
''' policyholder, agent and subagent columns. DataContract uses IsReference, so an instance shared
''' within a serialised graph is written once and referenced after that.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="vf_recibosextendidos")>
<DataContract(IsReference:=True)>
Public Class vf_recibosextendidos
    Inherits EntityObject

    ''' <summary>
    ''' Each field is assigned only inside its own property setter, so every change to a column
    ''' passes through the change notifications. The derived properties further down read the public
    ''' properties, never these fields.
    ''' </summary>
    Private _idRecibo As Integer
    Private _NumeroRecibo As String
    Private _idAgente As Integer?
    Private _idSubagente As Integer?
    Private _idReciboAsociado As Integer?
    Private _idTipoPago As Integer?
    Private _idRemesa As Integer?
    Private _idDuracion As Integer?
    ''' <summary>
    ''' This is one of the six non-nullable key fields, together with _idRecibo, _FechaEfecto,
    ''' _FechaVencimiento, _idPoliza and _Oficina. On a new instance the value-type fields hold 0 or
    ''' Date.MinValue and _Oficina holds Nothing until Createvf_recibosextendidos or the setters
    ''' assign them.
    ''' </summary>
    Private _idTipo As Integer
    Private _FechaExpedicion As Date?
    Private _FechaEfecto As Date
    Private _FechaVencimiento As Date
    Private _FechaPago As Date?
    Private _FechaDevolucionBanco As Date?
    Private _idCausaDevolucion As Integer?
    Private _FechaBaja As Date?
    Private _idCausaBaja As Integer?
    Private _FechaFacturacion As Date?
    Private _FechaCartaRemesaCobroDirecto As Date?
    Private _FechaCartaDevuelto As Date?
    Private _FechaCartaImperativoLegal As Date?
    Private _FechaCartaAvisoAgente As Date?
    Private _FechaCartaEnvioRecibo As Date?
    Private _FechaImpresionTalon As Date?
    Private _FechaImpresionRecibo As Date?
    Private _Observaciones As String
    ''' <summary>
    ''' The amounts are Double?, so the sums and differences in LiquidoCia, PrimaNetaBonificada and
    ''' ImporteALiquidarAgente are binary floating point. The two-decimal rounding in those
    ''' properties is what returns their results to cents.
    ''' </summary>
    Private _PrimaNeta As Double?
    Private _BonificacionORecargo As Double?
    Private _Consorcio As Double?
    Private _Impuesto As Double?
    Private _RecargoExterno As Double?
    Private _TotalRecibo As Double?
    Private _ComisionReciboPrimaNeta As Double?
    Private _PorcentajeReciboPrimaNeta As Double?
    Private _TotalComision As Double?
    Private _PorcentajeComisionAgente As Double?
    Private _ComisionAgente As Double?
    Private _ComisionSeltefenPrimaNeta As Double?
    Private _SeltefenRecargoExterno As Double?
    Private _SeltefenComisionConsorcio As Double?
    Private _SeltefenComisionTotal As Double?
    Private _IBAN As String
    Private _idPoliza As Integer
    Private _BaseComisionAgente As Double?
    Private _PorcentajeBaseComisionAgente As Double?
    Private _PorcentajeComisionPrevista As Double?
    Private _ComisionPrevista As Double?
    Private _idSituacion As Integer?
    Private _FechaRecepcionCia As Date?
    Private _CodigoRecibo As String
    Private _idAsientoFacturacion As Integer?
    Private _idAsientoDevueltoBanco As Integer?
    Private _FechaAsientoDevueltoBanco As Date?
    Private _idCompania As Integer?
    Private _Compania As String
    Private _CodigoCia As String
    Private _idRamo As Integer?
    Private _Ramo As String
    Private _FamiliaRamo As String
    Private _Tomador As String
    Private _CIFTomador As String
    Private _Telefono1Tomador As String
    Private _Telefono2Tomador As String
    Private _EmailTomador As String
    Private _CodigoPostalTomador As String
    Private _FechaMandato As Date?
    Private _CuentaContableTomador As String
    Private _CausaBaja As String
    Private _Situacion As String
    Private _TipoRecibo As String
    Private _NumeroPoliza As String
    Private _NumeroSuplemento As Integer?
    Private _BienesAsegurados As String
    Private _Matricula As String
    Private _Coberturas As String
    Private _CodigoAgente As String
    Private _Agente As String
    Private _IRPFAgente As Double?
    Private _SubAgenteSuperior As String
    Private _Oficina As String
    Private _SubAgente As String
    Private _CodigoSubAgente As String
    Private _FechaLiquidacionAgente As Date?
    Private _CodigoCausaDevolucion As String
    Private _FechaRemesa As Date?

    ''' <summary>
    ''' This has no EdmScalarProperty or DataMember, so it is not a mapped column and is left out of
    ''' the data contract. It is recomputed from idSituacion and idTipoPago on each read by
    ''' gestionseltefenEntities.ObtieneSituacionWeb.
    ''' </summary>
    Public ReadOnly Property Situacion_Web As String
        Get
            Return gestionseltefenEntities.ObtieneSituacionWeb(idSituacion, idTipoPago)
        End Get
    End Property

    Public ReadOnly Property CiaNumeroPoliza As String
        Get
            ' & treats Nothing as "", so a missing company or policy number leaves the slash at
            ' the start or end instead of failing.
            Return Compania & "/" & NumeroPoliza
        End Get
    End Property

    ''' <summary>
    ''' Appends a fixed suffix to Compania. A Nothing company gives the suffix alone, still starting
    ''' with its space, because &amp; treats Nothing as "".
    ''' </summary>
    Public ReadOnly Property CompaniaNumeros As String
        Get
            Return Compania & " (Números de asistencia)"
        End Get
    End Property

    ''' <summary>
    ''' Estado del recibo, ennumerado
    ''' </summary>
    Public ReadOnly Property Estado As recibos.EstadoRecibo
        Get
            ' The checks run in rising priority and each later match overwrites the earlier one.
            ' DEVUELTO_BANCO beats BAJA, which beats LIQUIDADO, then GESTION_COBRO_CIA, then
            ' REMESADO. PENDIENTE stays only when nothing matches. Reordering the blocks changes
            ' the result for receipts that meet several conditions, e.g. a remitted receipt later
            ' returned by the bank must end as DEVUELTO_BANCO.
            Dim est As recibos.EstadoRecibo = recibos.EstadoRecibo.PENDIENTE

            If idRemesa.HasValue Then
                est = recibos.EstadoRecibo.REMESADO
            End If

            ' With idTipoPago Nothing, both comparisons give Nothing and OrElse treats them as
            ' False, so a receipt without payment type never becomes GESTION_COBRO_CIA.
            If idTipoPago = gestionseltefenEntities.TipoPagoCia OrElse idTipoPago = gestionseltefenEntities.TipoPagoFAE Then
                est = recibos.EstadoRecibo.GESTION_COBRO_CIA
            End If

            If FechaLiquidacionAgente.HasValue Then
                est = recibos.EstadoRecibo.LIQUIDADO
            End If

            ' A baja whose cause is a supplement or a substitution (CabaSupl, CabaSust) does not
            ' mark the receipt as BAJA. If idCausaBaja is Nothing, the lifted comparison yields
            ' Nothing, which If treats as False, so a baja without a cause also keeps the earlier
            ' state.
            If FechaBaja.HasValue AndAlso idCausaBaja <> gestionseltefenEntities.CabaSupl AndAlso idCausaBaja <> gestionseltefenEntities.CabaSust Then
                est = recibos.EstadoRecibo.BAJA
            End If

            ' Checked last so that a bank return wins even over a liquidated or cancelled receipt.
            If FechaDevolucionBanco.HasValue Then
                est = recibos.EstadoRecibo.DEVUELTO_BANCO
            End If

            ' PENDIENTE comes back only for a receipt with no idRemesa, no company or FAE payment
            ' type, no liquidation date, no counting baja and no bank return date.
            Return est
        End Get
    End Property

    Public ReadOnly Property EstadoRecibo As String
        Get
            ' Underscores become spaces, e.g. DEVUELTO_BANCO is shown as "DEVUELTO BANCO".
            Return Estado.ToString.Replace("_", " ")
        End Get
    End Property

    ''' <summary>
    ''' Loaded on first use by IBANoTipoPago or TipoPago and shared by every instance for the life
    ''' of the process. Payment types added or renamed in the enumeration table afterwards are not
    ''' seen by these properties.
    ''' </summary>
    Private Shared TiposPago As List(Of enumeraciones)

    ''' <summary>
    ''' Devuelve en tipo de pago
    ''' </summary>
    Public ReadOnly Property IBANoTipoPago As String
        Get
            ' A receipt without a payment type returns "* NO ASIGNADO *" before the cache is
            ' checked, so it never triggers the database load.
            If idTipoPago.HasValue Then
                ' Nothing is the only trigger for loading, and once filled the list is never
                ' cleared. A load that finds no TIPP rows leaves an empty list rather than
                ' Nothing, so it is not retried on later reads.
                If TiposPago Is Nothing Then
                    ' The context from NuevoContextoCN is disposed by Using once ToList has run.
                    ' Afterwards the cached enumeraciones are only read for idEnumeracion, Codigo
                    ' and Descripcion, scalar values that are already loaded.
                    Using dbb As gestionseltefenEntities = gestionseltefenEntities.NuevoContextoCN(False, False, Nothing, True, Nothing)
                    ' Only enumerations of group TIPP are cached; ToList materialises them so the
                    ' list stays usable after the query.
                    TiposPago = (From x In dbb.enumeraciones Where x.gruposenumeraciones.Grupo = "TIPP").ToList
                    End Using
                End If
                ' idTipoPago has a value at this point, so the lambda is a plain integer match.
                Dim tpago As enumeraciones = TiposPago.FirstOrDefault(Function(x) x.idEnumeracion = idTipoPago)
                ' An idTipoPago that is not among the cached TIPP entries gives "* DESCONOCIDO *",
                ' kept distinct from "* NO ASIGNADO *" for a receipt with no payment type at all.
                If tpago Is Nothing Then
                    ' This happens when the id belongs to another enumeration group, or was added
                    ' to TIPP after the shared list was filled.
                    Return "* DESCONOCIDO *"
                End If
                ' For the bank payment type the account replaces the description, so this property
                ' returns either an IBAN or a text, never both.
                If tpago.Codigo = "TIPP.BA" Then
                    ' VB string equality treats Nothing as "", so a null IBAN also gives the
                    ' "without IBAN" text.
                    If IBAN.NothingAVacio = "" Then
                        Return "BANCARIO SIN IBAN ASIGNADO"
                    Else
                        ' The stored IBAN comes back untouched, with no validation or formatting.
                        ' IBANCorrecto is the separate check for whether it is well formed.
                        Return IBAN
                    End If
                Else
                    ' A non-bank type gives its Descripcion as stored, so a Nothing description
                    ' yields Nothing here rather than a placeholder.
                    Return tpago.Descripcion
                End If
            Else
                Return "* NO ASIGNADO *"
            End If
        End Get
    End Property

    ''' <summary>
    ''' Devuleve el nombre del tipo de pago
    ''' </summary>
    Public ReadOnly Property TipoPago As String
        Get
            ' Same lookup and shared cache as IBANoTipoPago, but always returns the description,
            ' even for the bank type.
            If idTipoPago.HasValue Then
                If TiposPago Is Nothing Then
                    Using dbb As gestionseltefenEntities = gestionseltefenEntities.NuevoContextoCN(False, False, Nothing, True, Nothing)
                    ' Both properties fill the same shared list; whichever runs first loads it.
                    TiposPago = (From x In dbb.enumeraciones Where x.gruposenumeraciones.Grupo = "TIPP").ToList
                    End Using
                End If
                Dim tpago As enumeraciones = TiposPago.FirstOrDefault(Function(x) x.idEnumeracion = idTipoPago)
                If tpago Is Nothing Then
                    Return "* DESCONOCIDO *"
                Else
                    Return tpago.Descripcion
                End If
            Else
                ' This placeholder matches IBANoTipoPago, so both properties read "* NO ASIGNADO
                ' *" for the same receipts.
                Return "* NO ASIGNADO *"
            End If
        End Get
    End Property

    Public ReadOnly Property IBANCorrecto As Boolean
        Get
            ' Both conditions must hold. Passing the generic IBAN validation is not enough,
            ' because one specific literal is rejected even when it validates. Comparing Nothing
            ' with the literal gives True in VB, so a null IBAN is decided by the first call
            ' alone.
            Return Bancos.Genericas.IBANCorrecto(IBAN.NothingAVacio) AndAlso IBAN <> "ES8200000000000000000000"
        End Get
    End Property

    ''' <summary>
    ''' Obtiene el subagente asociado en el caso especial del código de primer agente
    ''' </summary>
    Public ReadOnly Property idSubAgente_Especial As Integer?
        Get

            'Si es el CodigoAgente es 000047002186
            If idSubagente.HasValue AndAlso Me.CodigoAgente = "000047002186" Then

                ' If ObtieneContexto returns Nothing, CType also gives Nothing and the subagentes
                ' query below throws NullReferenceException. This path therefore needs the receipt
                ' to be reachable from a gestionseltefenEntities context.
                Dim db As gestionseltefenEntities = CType(Me.ObtieneContexto, gestionseltefenEntities)
                ' Substring(0, 2) throws when CodigoSubAgente is Nothing or shorter than two
                ' characters; only idSubagente is checked beforehand. The searched code keeps the
                ' first two characters and appends "00", e.g. "1734" becomes "1700".
                Dim codigo As String = Me.CodigoSubAgente.Substring(0, 2) & "00"


                ' The search is limited to the receipt's own agent. If no subagent has the derived
                ' code, the receipt's own idSubagente is returned unchanged. This queries the
                ' database on every read of the property.
                Dim subagenteEncontrado As subagentes = db.subagentes.FirstOrDefault(Function(x) x.idAgente = Me.idAgente And x.Codigo = codigo)
                If subagenteEncontrado IsNot Nothing Then
                    ' FirstOrDefault keeps the first row the database returns. If several
                    ' subagents of the same agent share the derived code, no ordering here decides
                    ' which one's id is returned.
                    Return subagenteEncontrado.idSubagente
                Else
                    Return idSubagente
                End If
            Else
                ' For every other agent code, or when idSubagente is Nothing, the stored
                ' idSubagente is returned without any database query.
                Return idSubagente
            End If

        End Get
    End Property

    Public ReadOnly Property NumeroPolizaSuplementoLargo As String
        Get
            ' NumeroSuplemento is nullable. When it is Nothing it is treated as 0, so the result
            ' is the bare policy number. With 0 it is "123"; with 2 it is "123 (2)".
            If NumeroSuplemento.GetValueOrDefault = 0 Then
                ' NumeroPoliza is returned as is, so a Nothing policy number stays Nothing here
                ' rather than becoming "".
                Return NumeroPoliza
            Else
                ' Only 0 and Nothing suppress the suffix. Any other value is printed as is, so a
                ' supplement of -1 gives "123 (-1)".
                Return NumeroPoliza & " (" & NumeroSuplemento.ToString & ")"
            End If
        End Get
    End Property

    Public ReadOnly Property NumeroPolizaSuplemento As String
        Get
            ' Same rule with "#" as separator: 0 gives "123", 2 gives "123#2", Nothing gives
            ' "123".
            If NumeroSuplemento.GetValueOrDefault = 0 Then
                Return NumeroPoliza
            Else
                ' With NumeroPoliza Nothing and supplement 2, the & operator gives "#2", because
                ' Nothing is treated as an empty string.
                Return NumeroPoliza & "#" & NumeroSuplemento.ToString
            End If
        End Get
    End Property

    ''' <summary>
    ''' Obtiene el liquido a pagar a Seltefen para este recibo
    ''' </summary>
    Public ReadOnly Property LiquidoCia As Double
        Get
            ' Value throws InvalidOperationException if TotalRecibo or TotalComision is Nothing.
            ' The difference is rounded to two decimals with halves away from zero, e.g. a raw
            ' 0.125 gives 0.13 rather than the banker's 0.12.
            Return Math.Round(TotalRecibo.Value - TotalComision.Value, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    ''' <summary>
    ''' Only PrimaNeta and BonificacionORecargo take part in this figure. Consorcio, Impuesto and
    ''' RecargoExterno are not added.
    ''' </summary>
    Public ReadOnly Property PrimaNetaBonificada As Double
        Get
            ' BonificacionORecargo is added as stored, so a discount must already be negative:
            ' 200.00 + (-20.00) = 180.00. Throws if either amount is Nothing.
            Return Math.Round(PrimaNeta.Value + BonificacionORecargo.Value, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    ''' <summary>
    ''' Guarda la cantidad indicada en Comision Agente en positivo o en negativo en función de si es o no una devolución de la comisión
    ''' </summary>
    Public ReadOnly Property ImporteALiquidarAgente As Double
        Get
            ' posneg is an Integer, and multiplying it by the Double ComisionAgente produces a
            ' Double before rounding. The sign flip therefore changes nothing but the sign.
            Dim posneg As Integer
            ' The sign follows EsRetornoComision_TMP: a ComisionAgente of 12.5 is liquidated as
            ' 12.50, or as -12.50 when it is a commission return. Throws if ComisionAgente is
            ' Nothing.
            If EsRetornoComision_TMP Then
                posneg = -1
            Else
                posneg = 1
            End If
            ' Rounding after the sign flip with AwayFromZero is symmetric around zero: 0.125 gives
            ' 0.13 and -0.125 gives -0.13. The magnitude of a return therefore matches the normal
            ' liquidation.
            Return Math.Round((posneg * ComisionAgente.Value), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    ''' <summary>
    ''' Si es True indica que es una devolución de comisión, de lo contrario, es una liquidación normal
    ''' </summary>
    Public Property EsRetornoComision_TMP As Boolean

    ''' <summary>
    ''' Id de la regularización de la que proviene la linea, se guarda para luego poder borrar todas las lineas de liquidacion de un agente relativas
    ''' a una regularización determinada
    ''' </summary>
    Public Property idRegularizacion_TMP As Integer


    ''' <summary>
    ''' The two labels are fixed strings, with LIQUIDACIÓN accented and RETORNO COMISION not. Any
    ''' comparison against them must use them exactly as written here.
    ''' </summary>
    Public ReadOnly Property TipoLiquidacionAgente As String
        Get
            ' Must agree with ImporteALiquidarAgente, which negates the amount under the same
            ' flag.
            If EsRetornoComision_TMP Then
                Return "RETORNO COMISION"
            Else
                Return "LIQUIDACIÓN"
            End If
        End Get
    End Property

    Public ReadOnly Property CuentaContableTomadorErronea As Boolean
        Get
            ' The id of payment type TIPP.PE is read once and kept in Utilidades.idTippPE for all
            ' later calls. First throws InvalidOperationException if no enumeration has that code.
            ' The match is on Codigo only, not on group.
            If Utilidades.idTippPE Is Nothing Then
                ' This lookup runs before idTipoPago is tested, so the first read on any receipt,
                ' even one without a payment type, can query the database. As in
                ' idSubAgente_Especial, a Nothing context makes the query throw.
                Dim db As gestionseltefenEntities = CType(Me.ObtieneContexto, gestionseltefenEntities)
                ' First is used rather than FirstOrDefault, so when no TIPP.PE row exists the
                ' exception propagates before the assignment. idTippPE stays Nothing and the next
                ' read tries the lookup again.
                Utilidades.idTippPE = db.enumeraciones.First(Function(x) x.Codigo = "TIPP.PE").idEnumeracion
            End If

            ' Only receipts with payment type TIPP.PE are checked; for them any account length
            ' other than exactly 8 characters counts as erroneous. A receipt without payment type
            ' is never flagged.
            Return idTipoPago.HasValue AndAlso idTipoPago = Utilidades.idTippPE.Value AndAlso Me.CuentaContableTomador.NothingAVacio.Length <> 8


        End Get
    End Property

    Public ReadOnly Property TelefonoMovilValido As String
        Get
            ' Telefono1Tomador has priority. When neither number is a valid Spanish mobile the
            ' result is "", never Nothing.
            If Telefono1Tomador.EsNumeroTelefonoMovilEspañolValido Then
                ' The raw stored number is returned, not a normalised form. The mobile check only
                ' decides which of the two fields is chosen.
                Return Me.Telefono1Tomador
            Else
                If Telefono2Tomador.EsNumeroTelefonoMovilEspañolValido Then
                    Return Me.Telefono2Tomador
                Else
                    Return ""
                End If
            End If
        End Get
    End Property

    Public ReadOnly Property ProvinciaTomador As String
        Get
            ' Spanish postal codes start with the two-digit province code, so "28001" gives "28".
            ' Codes of two characters or fewer, and Nothing, give "" rather than a partial value.
            If Not CodigoPostalTomador Is Nothing AndAlso CodigoPostalTomador.Length > 2 Then
                ' The two characters are taken without checking that they are digits. Any text
                ' longer than two characters yields its first two, whatever they are.
                Return CodigoPostalTomador.Substring(0, 2)
            Else
                Return ""
            End If
        End Get
    End Property


    Public ReadOnly Property AntiguedadMayor2M As Boolean
        Get
            ' Counts elapsed days from FechaEfecto, including its time of day, not calendar
            ' months. An effect date 61 days ago gives True, exactly 60 days gives False, and a
            ' future date gives a negative count and False.
            Dim dias As Double = Today().Subtract(FechaEfecto).TotalDays
            Return dias > 60

        End Get
    End Property

    ''' <summary>
    ''' Crea un listado de asegurados a partir de este recibo
    ''' </summary>
    Public Function AListadoAsegurados() As ListadoAsegurados
        ' Each call builds a new ListadoAsegurados around this receipt, and nothing is cached on
        ' the entity between calls.
        Return New ListadoAsegurados(Me)
    End Function

    ''' <summary>
    ''' Sets exactly the members marked as entity key, which are also the only non-nullable ones;
    ''' every other value starts as Nothing.
    ''' </summary>
    Public Shared Function Createvf_recibosextendidos(idRecibo As Integer, idTipo As Integer, fechaEfecto As Date, fechaVencimiento As Date, idPoliza As Integer, oficina As String) As vf_recibosextendidos
        ' The object is created with New rather than through a context, so it starts detached and
        ' is tracked only once a caller attaches or adds it.
        Dim recibo As vf_recibosextendidos = New vf_recibosextendidos
        ' The fresh field already holds 0, so passing an idRecibo of 0 leaves the setter's guard
        ' false and raises no notification. The resulting value is the same either way.
        recibo.idRecibo = idRecibo
        recibo.idTipo = idTipo
        ' Likewise, a fechaEfecto equal to Date.MinValue matches the field's initial value, so the
        ' setter skips and reports nothing.
        recibo.FechaEfecto = fechaEfecto
        recibo.FechaVencimiento = fechaVencimiento
        recibo.idPoliza = idPoliza
        ' An oficina of "" compares equal to the initial Nothing under VB string rules. The setter
        ' therefore skips, and Oficina stays Nothing rather than "".
        recibo.Oficina = oficina
        ' Every nullable column is still Nothing, and the _TMP properties keep their defaults of
        ' False and 0.
        Return recibo
    End Function

    ''' <summary>
    ''' idRecibo, idTipo, FechaEfecto, FechaVencimiento, idPoliza and Oficina together form the
    ''' entity key. Changing any of them changes the identity Entity Framework uses for this object.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idRecibo As Integer
        Get
            Return _idRecibo
        End Get
        Set(value As Integer)
            ' Key setters raise change notifications only when the value actually changes. The
            ' nullable setters below always report, even when the same value is assigned again.
            If _idRecibo <> value Then
                ' Changing and Changed bracket the assignment. The context records the old value
                ' on Changing and marks the property modified on Changed, so the assignment has to
                ' stay between the two calls.
                ReportPropertyChanging("idRecibo")
                _idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
                ReportPropertyChanged("idRecibo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' EntityKeyProperty False with IsNullable True describes an ordinary nullable column. For
    ''' strings the setter passes True to SetValidValue so that Nothing is accepted.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroRecibo As String
        Get
            Return _NumeroRecibo
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroRecibo")
            ' The True argument lets SetValidValue accept a null string for this nullable column.
            _NumeroRecibo = StructuralObject.SetValidValue(value, True, "NumeroRecibo")
            ReportPropertyChanged("NumeroRecibo")
        End Set
    End Property

    ''' <summary>
    ''' idSubAgente_Especial filters subagentes on this id, so the special lookup only ever finds
    ''' subagents of the receipt's own agent.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAgente As Integer?
        Get
            Return _idAgente
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idAgente")
            _idAgente = StructuralObject.SetValidValue(value, "idAgente")
            ReportPropertyChanged("idAgente")
        End Set
    End Property

    ''' <summary>
    ''' The HasValue of this id gates the special lookup in idSubAgente_Especial, and the same value
    ''' is that property's fallback result.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idSubagente As Integer?
        Get
            Return _idSubagente
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idSubagente")
            _idSubagente = StructuralObject.SetValidValue(value, "idSubagente")
            ReportPropertyChanged("idSubagente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idReciboAsociado As Integer?
        Get
            Return _idReciboAsociado
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idReciboAsociado")
            _idReciboAsociado = StructuralObject.SetValidValue(value, "idReciboAsociado")
            ReportPropertyChanged("idReciboAsociado")
        End Set
    End Property

    ''' <summary>
    ''' Estado, Situacion_Web, IBANoTipoPago, TipoPago and CuentaContableTomadorErronea all read
    ''' this on every access. They see a change at once, but changing it never reloads the shared
    ''' TiposPago list.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    ''' <summary>
    ''' Any value, 0 included, raises Estado to at least REMESADO, because only HasValue is tested.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idRemesa As Integer?
        Get
            Return _idRemesa
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idRemesa")
            _idRemesa = StructuralObject.SetValidValue(value, "idRemesa")
            ReportPropertyChanged("idRemesa")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idTipo As Integer
        Get
            Return _idTipo
        End Get
        Set(value As Integer)
            ' Assigning the current value skips both notifications, so reassigning the same type
            ' number never marks this key as modified.
            If _idTipo <> value Then
                ReportPropertyChanging("idTipo")
                _idTipo = StructuralObject.SetValidValue(value, "idTipo")
                ReportPropertyChanged("idTipo")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaExpedicion As Date?
        Get
            Return _FechaExpedicion
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaExpedicion")
            _FechaExpedicion = StructuralObject.SetValidValue(value, "FechaExpedicion")
            ReportPropertyChanged("FechaExpedicion")
        End Set
    End Property

    ''' <summary>
    ''' This key column is also read by AntiguedadMayor2M, so changing it moves the receipt's age
    ''' test as well as its identity.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property FechaEfecto As Date
        Get
            Return _FechaEfecto
        End Get
        Set(value As Date)
            ' Date comparison uses the full value, including time of day. The same calendar day at
            ' another hour counts as a change and is reported.
            If _FechaEfecto <> value Then
                ReportPropertyChanging("FechaEfecto")
                _FechaEfecto = StructuralObject.SetValidValue(value, "FechaEfecto")
                ReportPropertyChanged("FechaEfecto")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Key column that no derived property in this class reads.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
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
    ''' A payment date alone does not change Estado, which never reads this property.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaPago As Date?
        Get
            Return _FechaPago
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaPago")
            _FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            ReportPropertyChanged("FechaPago")
        End Set
    End Property

    ''' <summary>
    ''' Estado is recomputed on every read, so clearing this back to Nothing lets Estado fall back
    ''' to BAJA, LIQUIDADO or a lower state, as the other columns decide.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaDevolucionBanco As Date?
        Get
            Return _FechaDevolucionBanco
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaDevolucionBanco")
            _FechaDevolucionBanco = StructuralObject.SetValidValue(value, "FechaDevolucionBanco")
            ReportPropertyChanged("FechaDevolucionBanco")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCausaDevolucion As Integer?
        Get
            Return _idCausaDevolucion
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idCausaDevolucion")
            _idCausaDevolucion = StructuralObject.SetValidValue(value, "idCausaDevolucion")
            ReportPropertyChanged("idCausaDevolucion")
        End Set
    End Property

    ''' <summary>
    ''' Set this together with idCausaBaja. Estado turns BAJA only when both are present and the
    ''' cause is neither CabaSupl nor CabaSust.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaFacturacion As Date?
        Get
            Return _FechaFacturacion
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaFacturacion")
            _FechaFacturacion = StructuralObject.SetValidValue(value, "FechaFacturacion")
            ReportPropertyChanged("FechaFacturacion")
        End Set
    End Property

    ''' <summary>
    ''' None of the letter and printing dates, from here to FechaImpresionRecibo, feed any derived
    ''' property in this class. They are only stored and reported like the other nullable columns.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCartaRemesaCobroDirecto As Date?
        Get
            Return _FechaCartaRemesaCobroDirecto
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaCartaRemesaCobroDirecto")
            _FechaCartaRemesaCobroDirecto = StructuralObject.SetValidValue(value, "FechaCartaRemesaCobroDirecto")
            ReportPropertyChanged("FechaCartaRemesaCobroDirecto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCartaDevuelto As Date?
        Get
            Return _FechaCartaDevuelto
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaCartaDevuelto")
            _FechaCartaDevuelto = StructuralObject.SetValidValue(value, "FechaCartaDevuelto")
            ReportPropertyChanged("FechaCartaDevuelto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCartaImperativoLegal As Date?
        Get
            Return _FechaCartaImperativoLegal
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaCartaImperativoLegal")
            _FechaCartaImperativoLegal = StructuralObject.SetValidValue(value, "FechaCartaImperativoLegal")
            ReportPropertyChanged("FechaCartaImperativoLegal")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCartaAvisoAgente As Date?
        Get
            Return _FechaCartaAvisoAgente
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaCartaAvisoAgente")
            _FechaCartaAvisoAgente = StructuralObject.SetValidValue(value, "FechaCartaAvisoAgente")
            ReportPropertyChanged("FechaCartaAvisoAgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaCartaEnvioRecibo As Date?
        Get
            Return _FechaCartaEnvioRecibo
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaCartaEnvioRecibo")
            _FechaCartaEnvioRecibo = StructuralObject.SetValidValue(value, "FechaCartaEnvioRecibo")
            ReportPropertyChanged("FechaCartaEnvioRecibo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaImpresionTalon As Date?
        Get
            Return _FechaImpresionTalon
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaImpresionTalon")
            _FechaImpresionTalon = StructuralObject.SetValidValue(value, "FechaImpresionTalon")
            ReportPropertyChanged("FechaImpresionTalon")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaImpresionRecibo As Date?
        Get
            Return _FechaImpresionRecibo
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaImpresionRecibo")
            _FechaImpresionRecibo = StructuralObject.SetValidValue(value, "FechaImpresionRecibo")
            ReportPropertyChanged("FechaImpresionRecibo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PrimaNeta As Double?
        Get
            Return _PrimaNeta
        End Get
        Set(value As Double?)
            ReportPropertyChanging("PrimaNeta")
            _PrimaNeta = StructuralObject.SetValidValue(value, "PrimaNeta")
            ReportPropertyChanged("PrimaNeta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property BonificacionORecargo As Double?
        Get
            Return _BonificacionORecargo
        End Get
        Set(value As Double?)
            ReportPropertyChanging("BonificacionORecargo")
            _BonificacionORecargo = StructuralObject.SetValidValue(value, "BonificacionORecargo")
            ReportPropertyChanged("BonificacionORecargo")
        End Set
    End Property

    ''' <summary>
    ''' Consorcio, like Impuesto and RecargoExterno, appears in no computed amount of this class.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Consorcio As Double?
        Get
            Return _Consorcio
        End Get
        Set(value As Double?)
            ReportPropertyChanging("Consorcio")
            _Consorcio = StructuralObject.SetValidValue(value, "Consorcio")
            ReportPropertyChanged("Consorcio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Impuesto As Double?
        Get
            Return _Impuesto
        End Get
        Set(value As Double?)
            ReportPropertyChanging("Impuesto")
            _Impuesto = StructuralObject.SetValidValue(value, "Impuesto")
            ReportPropertyChanged("Impuesto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property RecargoExterno As Double?
        Get
            Return _RecargoExterno
        End Get
        Set(value As Double?)
            ReportPropertyChanging("RecargoExterno")
            _RecargoExterno = StructuralObject.SetValidValue(value, "RecargoExterno")
            ReportPropertyChanged("RecargoExterno")
        End Set
    End Property

    ''' <summary>
    ''' LiquidoCia subtracts TotalComision from this value, e.g. 150.00 minus 22.50 gives 127.50.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TotalRecibo As Double?
        Get
            Return _TotalRecibo
        End Get
        Set(value As Double?)
            ReportPropertyChanging("TotalRecibo")
            _TotalRecibo = StructuralObject.SetValidValue(value, "TotalRecibo")
            ReportPropertyChanged("TotalRecibo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ComisionReciboPrimaNeta As Double?
        Get
            Return _ComisionReciboPrimaNeta
        End Get
        Set(value As Double?)
            ReportPropertyChanging("ComisionReciboPrimaNeta")
            _ComisionReciboPrimaNeta = StructuralObject.SetValidValue(value, "ComisionReciboPrimaNeta")
            ReportPropertyChanged("ComisionReciboPrimaNeta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PorcentajeReciboPrimaNeta As Double?
        Get
            Return _PorcentajeReciboPrimaNeta
        End Get
        Set(value As Double?)
            ReportPropertyChanging("PorcentajeReciboPrimaNeta")
            _PorcentajeReciboPrimaNeta = StructuralObject.SetValidValue(value, "PorcentajeReciboPrimaNeta")
            ReportPropertyChanged("PorcentajeReciboPrimaNeta")
        End Set
    End Property

    ''' <summary>
    ''' LiquidoCia deducts this whole commission, not ComisionAgente. The agent's share is reported
    ''' separately through ImporteALiquidarAgente.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TotalComision As Double?
        Get
            Return _TotalComision
        End Get
        Set(value As Double?)
            ReportPropertyChanging("TotalComision")
            _TotalComision = StructuralObject.SetValidValue(value, "TotalComision")
            ReportPropertyChanged("TotalComision")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PorcentajeComisionAgente As Double?
        Get
            Return _PorcentajeComisionAgente
        End Get
        Set(value As Double?)
            ReportPropertyChanging("PorcentajeComisionAgente")
            _PorcentajeComisionAgente = StructuralObject.SetValidValue(value, "PorcentajeComisionAgente")
            ReportPropertyChanged("PorcentajeComisionAgente")
        End Set
    End Property

    ''' <summary>
    ''' ImporteALiquidarAgente applies the sign from EsRetornoComision_TMP on top of this value. A
    ''' value already stored as negative therefore comes out positive for a return: -(-12.5) gives
    ''' 12.50.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ComisionAgente As Double?
        Get
            Return _ComisionAgente
        End Get
        Set(value As Double?)
            ReportPropertyChanging("ComisionAgente")
            _ComisionAgente = StructuralObject.SetValidValue(value, "ComisionAgente")
            ReportPropertyChanged("ComisionAgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ComisionSeltefenPrimaNeta As Double?
        Get
            Return _ComisionSeltefenPrimaNeta
        End Get
        Set(value As Double?)
            ReportPropertyChanging("ComisionSeltefenPrimaNeta")
            _ComisionSeltefenPrimaNeta = StructuralObject.SetValidValue(value, "ComisionSeltefenPrimaNeta")
            ReportPropertyChanged("ComisionSeltefenPrimaNeta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SeltefenRecargoExterno As Double?
        Get
            Return _SeltefenRecargoExterno
        End Get
        Set(value As Double?)
            ReportPropertyChanging("SeltefenRecargoExterno")
            _SeltefenRecargoExterno = StructuralObject.SetValidValue(value, "SeltefenRecargoExterno")
            ReportPropertyChanged("SeltefenRecargoExterno")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SeltefenComisionConsorcio As Double?
        Get
            Return _SeltefenComisionConsorcio
        End Get
        Set(value As Double?)
            ReportPropertyChanging("SeltefenComisionConsorcio")
            _SeltefenComisionConsorcio = StructuralObject.SetValidValue(value, "SeltefenComisionConsorcio")
            ReportPropertyChanged("SeltefenComisionConsorcio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SeltefenComisionTotal As Double?
        Get
            Return _SeltefenComisionTotal
        End Get
        Set(value As Double?)
            ReportPropertyChanging("SeltefenComisionTotal")
            _SeltefenComisionTotal = StructuralObject.SetValidValue(value, "SeltefenComisionTotal")
            ReportPropertyChanged("SeltefenComisionTotal")
        End Set
    End Property

    ''' <summary>
    ''' IBANoTipoPago reads this for bank payments and IBANCorrecto validates it. This class neither
    ''' trims nor normalises it before passing it on, so stored spaces reach both.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    ''' <summary>
    ''' Numeric key of the policy, not read by any derived property. The policy labels are built
    ''' from the NumeroPoliza text instead.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idPoliza As Integer
        Get
            Return _idPoliza
        End Get
        Set(value As Integer)
            If _idPoliza <> value Then
                ReportPropertyChanging("idPoliza")
                _idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
                ReportPropertyChanged("idPoliza")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property BaseComisionAgente As Double?
        Get
            Return _BaseComisionAgente
        End Get
        Set(value As Double?)
            ReportPropertyChanging("BaseComisionAgente")
            _BaseComisionAgente = StructuralObject.SetValidValue(value, "BaseComisionAgente")
            ReportPropertyChanged("BaseComisionAgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PorcentajeBaseComisionAgente As Double?
        Get
            Return _PorcentajeBaseComisionAgente
        End Get
        Set(value As Double?)
            ReportPropertyChanging("PorcentajeBaseComisionAgente")
            _PorcentajeBaseComisionAgente = StructuralObject.SetValidValue(value, "PorcentajeBaseComisionAgente")
            ReportPropertyChanged("PorcentajeBaseComisionAgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property PorcentajeComisionPrevista As Double?
        Get
            Return _PorcentajeComisionPrevista
        End Get
        Set(value As Double?)
            ReportPropertyChanging("PorcentajeComisionPrevista")
            _PorcentajeComisionPrevista = StructuralObject.SetValidValue(value, "PorcentajeComisionPrevista")
            ReportPropertyChanged("PorcentajeComisionPrevista")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property ComisionPrevista As Double?
        Get
            Return _ComisionPrevista
        End Get
        Set(value As Double?)
            ReportPropertyChanging("ComisionPrevista")
            _ComisionPrevista = StructuralObject.SetValidValue(value, "ComisionPrevista")
            ReportPropertyChanged("ComisionPrevista")
        End Set
    End Property

    ''' <summary>
    ''' Situacion_Web passes this with idTipoPago to ObtieneSituacionWeb. The Situacion text column
    ''' is separate, and Situacion_Web does not read it.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaRecepcionCia As Date?
        Get
            Return _FechaRecepcionCia
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaRecepcionCia")
            _FechaRecepcionCia = StructuralObject.SetValidValue(value, "FechaRecepcionCia")
            ReportPropertyChanged("FechaRecepcionCia")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoRecibo As String
        Get
            Return _CodigoRecibo
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoRecibo")
            _CodigoRecibo = StructuralObject.SetValidValue(value, True, "CodigoRecibo")
            ReportPropertyChanged("CodigoRecibo")
        End Set
    End Property

    ''' <summary>
    ''' Estado does not consult this, so a billed receipt keeps whatever state the other columns
    ''' give.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAsientoFacturacion As Integer?
        Get
            Return _idAsientoFacturacion
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idAsientoFacturacion")
            _idAsientoFacturacion = StructuralObject.SetValidValue(value, "idAsientoFacturacion")
            ReportPropertyChanged("idAsientoFacturacion")
        End Set
    End Property

    ''' <summary>
    ''' This asiento id and FechaAsientoDevueltoBanco are stored only. Estado's DEVUELTO_BANCO test
    ''' looks at FechaDevolucionBanco alone.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAsientoDevueltoBanco As Integer?
        Get
            Return _idAsientoDevueltoBanco
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idAsientoDevueltoBanco")
            _idAsientoDevueltoBanco = StructuralObject.SetValidValue(value, "idAsientoDevueltoBanco")
            ReportPropertyChanged("idAsientoDevueltoBanco")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaAsientoDevueltoBanco As Date?
        Get
            Return _FechaAsientoDevueltoBanco
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaAsientoDevueltoBanco")
            _FechaAsientoDevueltoBanco = StructuralObject.SetValidValue(value, "FechaAsientoDevueltoBanco")
            ReportPropertyChanged("FechaAsientoDevueltoBanco")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCompania As Integer?
        Get
            Return _idCompania
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idCompania")
            _idCompania = StructuralObject.SetValidValue(value, "idCompania")
            ReportPropertyChanged("idCompania")
        End Set
    End Property

    ''' <summary>
    ''' CiaNumeroPoliza and CompaniaNumeros are built from this text. Neither of them reads
    ''' idCompania.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idRamo As Integer?
        Get
            Return _idRamo
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("idRamo")
            _idRamo = StructuralObject.SetValidValue(value, "idRamo")
            ReportPropertyChanged("idRamo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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
    ''' TelefonoMovilValido checks this number first, so a valid mobile here hides whatever
    ''' Telefono2Tomador holds.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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
    ''' TelefonoMovilValido consults this only when Telefono1Tomador fails the mobile check.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    ''' <summary>
    ''' ProvinciaTomador cuts the first two characters from this text, so a code stored without its
    ''' leading zero changes the province: "8001" gives "80".
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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
    ''' CuentaContableTomadorErronea tests the length of this text. For a TIPP.PE receipt an
    ''' eight-character account passes, while seven characters or Nothing (length 0 after
    ''' NothingAVacio) are flagged.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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
    ''' This is descriptive text only. Estado works from idCausaBaja, so editing it has no effect on
    ''' whether the receipt is BAJA.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Situacion As String
        Get
            Return _Situacion
        End Get
        Set(value As String)
            ReportPropertyChanging("Situacion")
            _Situacion = StructuralObject.SetValidValue(value, True, "Situacion")
            ReportPropertyChanged("Situacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property TipoRecibo As String
        Get
            Return _TipoRecibo
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoRecibo")
            _TipoRecibo = StructuralObject.SetValidValue(value, True, "TipoRecibo")
            ReportPropertyChanged("TipoRecibo")
        End Set
    End Property

    ''' <summary>
    ''' CiaNumeroPoliza, NumeroPolizaSuplemento and NumeroPolizaSuplementoLargo all use this text,
    ''' while idPoliza stays the numeric key.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroPoliza As String
        Get
            Return _NumeroPoliza
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroPoliza")
            _NumeroPoliza = StructuralObject.SetValidValue(value, True, "NumeroPoliza")
            ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property NumeroSuplemento As Integer?
        Get
            Return _NumeroSuplemento
        End Get
        Set(value As Integer?)
            ReportPropertyChanging("NumeroSuplemento")
            _NumeroSuplemento = StructuralObject.SetValidValue(value, "NumeroSuplemento")
            ReportPropertyChanged("NumeroSuplemento")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    ''' <summary>
    ''' idSubAgente_Especial compares this with one hard-coded code by exact string equality. The
    ''' same digits padded differently, e.g. without the leading zeros, do not trigger the special
    ''' lookup.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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
    ''' ImporteALiquidarAgente does not apply this. The liquidated amount is ComisionAgente with
    ''' only its sign adjusted.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property IRPFAgente As Double?
        Get
            Return _IRPFAgente
        End Get
        Set(value As Double?)
            ReportPropertyChanging("IRPFAgente")
            _IRPFAgente = StructuralObject.SetValidValue(value, "IRPFAgente")
            ReportPropertyChanged("IRPFAgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property SubAgenteSuperior As String
        Get
            Return _SubAgenteSuperior
        End Get
        Set(value As String)
            ReportPropertyChanging("SubAgenteSuperior")
            _SubAgenteSuperior = StructuralObject.SetValidValue(value, True, "SubAgenteSuperior")
            ReportPropertyChanged("SubAgenteSuperior")
        End Set
    End Property

    ''' <summary>
    ''' Oficina is the only key member of reference type, and the only string property whose setter
    ''' passes False to SetValidValue.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property Oficina As String
        Get
            Return _Oficina
        End Get
        Set(value As String)
            ' VB string <> treats Nothing and "" as equal, so switching between them raises no
            ' notification. SetValidValue with False rejects a null Oficina with a
            ' ConstraintException, because this key column is not nullable. Assigning Nothing over
            ' Nothing skips the call and does not throw.
            If _Oficina <> value Then
                ReportPropertyChanging("Oficina")
                _Oficina = StructuralObject.SetValidValue(value, False, "Oficina")
                ReportPropertyChanged("Oficina")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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
    ''' The first two characters of this code decide which subagent idSubAgente_Especial looks for.
    ''' Editing it can change that property's result without touching idSubagente.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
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
    ''' Setting this back to Nothing returns Estado to GESTION_COBRO_CIA, REMESADO or PENDIENTE,
    ''' whichever the other columns give, unless a counting baja or a bank return still applies.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaLiquidacionAgente As Date?
        Get
            Return _FechaLiquidacionAgente
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaLiquidacionAgente")
            _FechaLiquidacionAgente = StructuralObject.SetValidValue(value, "FechaLiquidacionAgente")
            ReportPropertyChanged("FechaLiquidacionAgente")
        End Set
    End Property

    ''' <summary>
    ''' Estado ignores this code: any FechaDevolucionBanco gives DEVUELTO_BANCO whatever the cause.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property CodigoCausaDevolucion As String
        Get
            Return _CodigoCausaDevolucion
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoCausaDevolucion")
            _CodigoCausaDevolucion = StructuralObject.SetValidValue(value, True, "CodigoCausaDevolucion")
            ReportPropertyChanged("CodigoCausaDevolucion")
        End Set
    End Property

    ''' <summary>
    ''' Estado tests idRemesa, not this date, so a remittance date without idRemesa does not make
    ''' the receipt REMESADO.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaRemesa As Date?
        Get
            Return _FechaRemesa
        End Get
        Set(value As Date?)
            ReportPropertyChanging("FechaRemesa")
            _FechaRemesa = StructuralObject.SetValidValue(value, "FechaRemesa")
            ReportPropertyChanged("FechaRemesa")
        End Set
    End Property

End Class
