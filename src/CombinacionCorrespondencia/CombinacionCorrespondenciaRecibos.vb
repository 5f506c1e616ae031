' Holds text values as a flat property bag; every member is a public auto-implemented String
' property with no logic, so nothing validates, converts or links the values.
Namespace CombinacionCorrespondencia
''' <summary>
''' Only the implicit parameterless constructor exists, so every property starts as Nothing until
''' assigned; consumers wanting empty text must handle Nothing themselves.
''' </summary>
Public Class CombinacionCorrespondenciaRecibos
    Property NumeroPresupuesto As String
    Property Compañia As String
    Property ReferenciaSEPACia As String
    Property DomicilioCompañia As String
    Property CodigoPostalCompañia As String
    Property PoblacionCompañia As String
    Property ProvinciaCompañia As String
    Property TelefonoCompañia As String
    Property FaxCompañia As String
    Property RazonSocialTomador As String
    Property DomicilioTomador As String
    Property CodigoPostalTomador As String
    Property PoblacionTomador As String
    Property ProvinciaTomador As String
    Property TratamientoTomador As String
    ''' <summary>
    ''' IBAN and IBAN_Parcial are stored independently; setting one never updates the other, so
    ''' whoever fills the object must keep them consistent.
    ''' </summary>
    Property IBAN As String
    Property IBAN_Parcial As String
    Property EntidadBancaria As String
    Property TipoPagoSEPA As String
    ''' <summary>
    ''' Date values here and below are plain strings whose format is whatever the caller writes;
    ''' FechaHoy is not filled in automatically.
    ''' </summary>
    Property FechaHoy As String
    Property BienesAsegurados As String
    ''' <summary>
    ''' Independent of BienesAsegurados and Matricula; no code here combines them.
    ''' </summary>
    Property BienesAseguradosYMatricula As String
    Property Matricula As String
    Property Agente As String
    Property DomicilioAgente As String
    Property CodigoPostalAgente As String
    Property PoblacionAgente As String
    Property ProvinciaAgente As String
    Property Ramo As String
    Property NumeroPoliza As String
    Property NumeroRecibo As String
    ''' <summary>
    ''' Amounts and percentages are also text, so this class does no arithmetic or rounding.
    ''' </summary>
    Property ImporteRecibo As String
    Property FechaEfecto As String
    Property FechaVencimiento As String
    Property EntidadBancariaCartaRemesa As String
    Property SucursalBancariaCartaRemesa As String
    Property IBANcartaRemesa As String
    Property FechaBaja As String
    Property CausaBaja As String
    Property FechaExpedicion As String
    Property Gestor As String
    Property Cobrador As String
    Property TipoPago As String
    Property NIFCIF As String
    Property Modalidad As String
    Property Prima As String
    Property Consorcio As String
    Property Impuestos As String
    Property IPS As String
    Property Bonificacion As String
    Property RecargoExterno As String
    ''' <summary>
    ''' Stored as given, not computed from Prima and Bonificacion, so changing either leaves this
    ''' value stale.
    ''' </summary>
    Property PrimaNetaMenosBonificacion As String
    Property CuotaIPS As String
    Property LeyendaFamiliaAuto0017 As String
    Property LeyendaCarteraProduccion0017 As String
    Property FechaEnvioCompania As String
    Property Suplemento As String
    Property ReciboAsociado As String
    Property FechaNacimientoTomador As String
    Property FechaCarnetTomador As String

    Property Coberturas As String
    Property Familia As String
    Property Duracion As String
    Property Tipo As String
    Property FechaPropuesta As String
    Property Remesa As String
    Property FechaRemesa As String
    Property FechaPago As String
    Property FechaDevolucionBanco As String
    Property CausaDevolucion As String
    Property FechaDevolucionCompañia As String
    Property FechaFactura As String
    Property NumeroLiquidacionCompania As String
    Property FechaLiquidacionCompania As String
    Property NumeroLiquidacionAgente As String
    Property FechaLquidacionAgente As String
    Property DescripcionRecibo As String
    Property ImportePrimaNeta As String
    Property ImporteBonus As String
    Property ImporteCons As String
    Property ImporteImp As String
    Property ImporteRecEx As String
    Property PorcentajeComisionTotal As String
    Property TotalCRec As String
    Property ImporteComisionToRe As String
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so adding PorcentajeComisionAgente would clash with
    ''' this property; PorcentajeComisionAgenteS differs only by its trailing S.
    ''' </summary>
    Property porcentajeComisionAgente As String
    Property ComisionAgente As String
    Property PorcentajeComisionAgenteS As String
    Property ComisionAgenteS As String
    Property ComisionAsegPN As String
    Property ComisionAsegRe As String
    Property ComisionAseCo As String
    Property ComisionAsegTo As String
    Property FechaContBanco As String
    Property FechaContCIA As String
    Property observacion As String
    ''' <summary>
    ''' Like the rest, situacion has no default and no check on allowed values.
    ''' </summary>
    Property situacion As String
End Class
End Namespace
