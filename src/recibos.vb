' Extends the receipt entity with read-only properties that follow its related entities to work
' out values the stored columns lack: the policyholder's name, the net amount owed to the insurer,
' the payment days for a remittance, and the ids and dates of the accounting entries for company
' settlements, uncollections, returns, agent settlements and remittances. Each getter reads the
' navigation properties again on every call and keeps no cached result. Most of them fall back to
' Nothing, 0, an empty string or Date.MinValue when the related entity is absent.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Data.Entity.Core.Objects
Imports System.Runtime.Serialization
Imports Microsoft.SqlServer.Server
Imports System.Data.SqlClient
Imports System.Data.Common
<Serializable()>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="recibos")>
<DataContract(IsReference:=True)>
Partial Public Class recibos
    Inherits EntityObject

    ''' <summary>
    ''' Shared fields hold one value for the whole application domain, not one per receipt, so every
    ''' instance sees the same value.
    ''' </summary>
    Private Shared _idCabaSUPL As Integer?
    Private Shared _idCabaFP As Integer?
    Private Shared _idCabaCIE As Integer?
    Private Shared ListadoBancos As List(Of bancos)
    Private Shared _idTippba As Integer?
    Private Shared _idTippCIA As Integer?
    Private Shared _idTippFAE As Integer?

    ''' <summary>
    ''' Hidden from debugger variable windows.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)>
    Private _FormaComunicacionTMP As FormaComunicacionEnum
    Private _idRecibo As Integer
    Private _NumeroRecibo As String
    Private _idAgente As Integer?
    Private _idSubagente As Integer?
    Private _idReciboAsociado As Integer?
    Private _idTipoPago As Integer?
    Private _idRemesa As Integer?
    Private _idDuracion As Integer?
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
    Private _idUsuario As Integer?
    Private _OrigenRecibo As Integer?
    Private _idFicheroCompania As Integer?
    Private _ComisionPrevistaSeltefen As Double?
    Private _Sobrecomision As Double?
    Private _Libre1 As Double?
    Private _idAsientoFacturacion As Integer?
    Private _idAsientoDevueltoBanco As Integer?
    Private _FechaAsientoDevueltoBanco As Date?
    Private _FechaModificacion As Date?
    Private _FechaUltimaLiquidacionAgente As Date?

    Public ReadOnly Property Tomador As String
        Get
            ' With no policy attached this returns an empty string. When a policy is present, its
            ' Tomador is dereferenced with no null check.
            If polizassg IsNot Nothing Then

                Return polizassg.Tomador.RazonSocial
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property LiquidoCia As Double
        Get
            ' Calling .Value on both totals throws InvalidOperationException if either is Nothing.
            ' The difference is rounded to cents with halves moved away from zero, e.g. 150.50 -
            ' 30.125 = 120.375 gives 120.38.
            Return Math.Round(TotalRecibo.Value - TotalComision.Value, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property


    Public ReadOnly Property NumeroDiasRemesaPago As Integer
        Get
            ' A receipt without a remittance always reports 0 days.
            If idRemesa.HasValue Then

                ' Looks in the insurer's exceptions for an entry whose branch matches the policy's
                ' branch. A match overrides the insurer-wide plazo, e.g. an exception of 30 days
                ' wins over a default of 60.
                Dim ExcepcionesCia = polizassg.companias.excepcionesciasramos.FirstOrDefault(Function(x) x.idRamo = polizassg.idRamo)
                If ExcepcionesCia Is Nothing Then
                    ' Falls back to the insurer's PlazoRetornoComision, which throws if that value
                    ' is Nothing.
                    Return polizassg.companias.PlazoRetornoComision.Value
                Else
                    Return ExcepcionesCia.NumeroDiasRemesaPago
                End If
            Else
                Return 0
            End If
        End Get
    End Property

    Public ReadOnly Property FechaAsientoDevueltoBancoEspecial As Date?
        Get
            ' Prefers the date of the linked accounting entry. The stored
            ' FechaAsientoDevueltoBanco column is used only when no entry is linked.
            If asientos IsNot Nothing Then
                Return asientos.Fecha
            Else
                Return FechaAsientoDevueltoBanco
            End If
        End Get
    End Property
    Public ReadOnly Property FechaFacturacionEspecial As Date?
        Get
            ' Same fallback as above, but through asientos1 and the stored FechaFacturacion.
            If asientos1 IsNot Nothing Then
                Return asientos1.Fecha
            Else
                Return FechaFacturacion
            End If
        End Get
    End Property
    Public ReadOnly Property PrimeraLiquidacionCia As liquidacionescompaniasrecibos
        Get
            ' "First" means the first match in the collection's enumeration order, not the
            ' earliest by date. The match is on the settlement type code of the parent company
            ' settlement.
            Return liquidacionescompaniasrecibos.FirstOrDefault(Function(x) x.liquidacionescompanias.enumeraciones.Codigo = "TIPLIQ.LIQUIDACION")

        End Get
    End Property
    Public ReadOnly Property PrimerDescobroACia As liquidacionescompaniasrecibos
        Get
            Return liquidacionescompaniasrecibos.FirstOrDefault(Function(x) x.liquidacionescompanias.enumeraciones.Codigo = "TIPLIQ.DESCOBRO")
        End Get
    End Property
    Public ReadOnly Property PrimeraDevolucionCia As liquidacionescompaniasrecibos
        Get
            Return liquidacionescompaniasrecibos.FirstOrDefault(Function(x) x.liquidacionescompanias.enumeraciones.Codigo = "TIPLIQ.DEVUELTO")
        End Get
    End Property

    ''' <summary>
    ''' The entry id comes from the payment of the settlement, not from the settlement itself. It is
    ''' Nothing when there is no settlement, or when the settlement has no payment id yet.
    ''' </summary>
    Public ReadOnly Property idAsientoLiquidacionCia As Integer?
        Get
            If PrimeraLiquidacionCia IsNot Nothing Then
                If PrimeraLiquidacionCia.liquidacionescompanias.idPagoLiquidacionCia.HasValue Then

                    ' Settlement and payment are looked up again through PrimeraLiquidacionCia on
                    ' each access, so the collection is searched several times per call.
                    Return PrimeraLiquidacionCia.liquidacionescompanias.pagosliquidacionescias.idAsiento
                Else
                    Return Nothing
                End If
            Else
                Return Nothing
            End If
        End Get
    End Property


    Public ReadOnly Property idAsientoDescobroCia As Integer?
        Get
            If PrimerDescobroACia IsNot Nothing Then
                Return PrimerDescobroACia.liquidacionescompanias.idAsiento
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public ReadOnly Property FechaAsientoLiquidacionCia As Date?
        Get
            If PrimeraLiquidacionCia IsNot Nothing Then


                ' Both the payment id and that payment's entry id must be set before the entry's
                ' date is read. Otherwise Nothing is returned.
                If PrimeraLiquidacionCia.liquidacionescompanias.idPagoLiquidacionCia.HasValue Then
                    If PrimeraLiquidacionCia.liquidacionescompanias.pagosliquidacionescias.idAsiento.HasValue Then
                        Return PrimeraLiquidacionCia.liquidacionescompanias.pagosliquidacionescias.asientos.Fecha

                    Else
                        Return Nothing
                    End If
                Else
                    Return Nothing
                End If
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public ReadOnly Property idAsientoDevueltoCia As Integer?
        Get
            ' Unlike the settlement case, returns and uncollections take the entry id straight
            ' from the company settlement record.
            If PrimeraDevolucionCia IsNot Nothing Then
                Return PrimeraDevolucionCia.liquidacionescompanias.idAsiento
            Else
                Return Nothing
            End If

        End Get
    End Property
    Public ReadOnly Property FechaAsientoDevueltoCia As Date?
        Get
            ' Returns the settlement's own Fecha, not the date of its accounting entry.
            If PrimeraDevolucionCia IsNot Nothing Then
                Return PrimeraDevolucionCia.liquidacionescompanias.Fecha
            Else
                Return Nothing
            End If

        End Get
    End Property

    Public ReadOnly Property FechaAsientoDescobroCia As Date?
        Get
            ' Same pattern as the return date, but for the first settlement coded as an
            ' uncollection.
            If PrimerDescobroACia IsNot Nothing Then
                Return PrimerDescobroACia.liquidacionescompanias.Fecha
            Else
                Return Nothing
            End If

        End Get
    End Property

    Public ReadOnly Property PrimeraLiquidacionAgente As liquidacionesagenterecibos
        Get
            ' Agent settlements are matched on their own code family, so company settlement codes
            ' never match here.
            Return liquidacionesagenterecibos.FirstOrDefault(Function(x) x.liquidacionesagentes.enumeraciones.Codigo = "TIPLIQAG.LIQUIDACION")

        End Get
    End Property
    Public ReadOnly Property idAsientoLiquidacionAgente As Integer?
        Get
            If PrimeraLiquidacionAgente IsNot Nothing Then

                ' The agent entry id and date both come straight from the agent settlement record.
                Return PrimeraLiquidacionAgente.liquidacionesagentes.idAsiento
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public ReadOnly Property FechaAsientoLiquidacionAgente As Date?
        Get
            If PrimeraLiquidacionAgente IsNot Nothing Then

                Return PrimeraLiquidacionAgente.liquidacionesagentes.Fecha
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public ReadOnly Property FechaAsientoDescobroAgente As Date?
        Get
            ' Takes the newest FechaCreacion among the agent payment regularizations. An empty
            ' collection gives Nothing.
            If regularizacionespagosagentes.Any Then
                Return regularizacionespagosagentes.OrderByDescending(Function(x) x.FechaCreacion).First.FechaCreacion
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public ReadOnly Property FechaAsientoRemesa As Date?
        Get
            ' Nothing when the receipt has no remittance, or when the remittance has no linked
            ' accounting entry.
            If remesas IsNot Nothing Then
                If remesas.asientos IsNot Nothing Then
                    Return remesas.asientos.Fecha
                Else
                    Return Nothing
                End If
            Else
                Return Nothing
            End If
        End Get
    End Property


    Public ReadOnly Property idAsientoRemesaOContado As Integer?
        Get
            If remesas IsNot Nothing Then
                ' Gives the remittance's own idAsiento, which may itself be Nothing.
                Return remesas.idAsiento
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public ReadOnly Property FechaRemesa As Date
        Get
            ' Uses Date.MinValue, not Nothing, to mean "no remittance". A remittance whose Fecha
            ' is Nothing throws on .Value.
            If remesas IsNot Nothing Then

                Return remesas.Fecha.Value
            Else
                Return Date.MinValue
            End If
        End Get
    End Property

End Class
