' Holds one policy record's company, policyholder, agent and policy fields as String
' auto-properties with no logic or validation; each starts as Nothing until assigned.
Namespace CombinacionCorrespondencia
Public Class CombinacionCorrespondenciaPolizasG

    Public Property NumeroPresupuesto As String

    Public Property Compañia As String

    Public Property ReferenciaSEPACia As String

    Public Property DomicilioCompañia As String

    Public Property CodigoPostalCompañia As String

    Public Property PoblacionCompañia As String

    Public Property ProvinciaCompañia As String

    Public Property TelefonoCompañia As String

    Public Property FaxCompañia As String

    Public Property RazonSocialTomador As String

    Public Property DomicilioTomador As String

    Public Property CodigoPostalTomador As String

    Public Property PoblacionTomador As String


    Public Property ProvinciaTomador As String

    Public Property TratamientoTomador As String

    ''' <summary>
    ''' Free text; nothing here checks its format or links it to TipoPagoSEPA.
    ''' </summary>
    Public Property IBAN As String

    Public Property TipoPagoSEPA As String

    ''' <summary>
    ''' A String rather than a Date, so it keeps whatever formatting it was given.
    ''' </summary>
    Public Property FechaHoy As String

    Public Property BienesAsegurados As String


    Public Property MarcaModelo As String

    Public Property Agente As String


    Public Property DomicilioAgente As String

    Public Property CodigoPostalAgente As String

    Public Property PoblacionAgente As String


    Public Property ProvinciaAgente As String

    Public Property Ramo As String

    ''' <summary>
    ''' Like every member, stays Nothing unless set.
    ''' </summary>
    Public Property NumeroPoliza As String

End Class
End Namespace
