' Holds a flat set of text values for a claim, with no behaviour of its own. Each value is a
' public auto-implemented String property that callers fill and read directly. The properties fall
' into groups by name suffix: Tomador, Agente, compania, Taller and Contrario, plus a few
' claim-level fields. Nothing in the class validates, formats or links these values, so any
' consistency between groups rests with the code that sets them.
Imports System.Data.Entity
Imports System.Web
Imports bdGestionSeltefen.tsModelGestion
Imports DevExpress.Data.Filtering
Imports DevExpress.DataAccess.ConnectionParameters
Imports DevExpress.Drawing
Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames
Imports DevExpress.XtraReports.Native.ToolboxIcons
Imports Newtonsoft.Json
Namespace CombinacionCorrespondencia
    ''' <summary>
    ''' Has no constructor or methods, so a new instance has every property set to Nothing until a
    ''' caller assigns it.
    ''' </summary>
    Public Class CombinacionCorrespondenciaSiniestros

#Region "PROPIEDADES DE COMBINACION EN COPIAS...CONFITMACION"
        ''' <summary>
        ''' Any property left unassigned stays Nothing rather than an empty string, so code reading
        ''' these values must handle both.
        ''' </summary>
        Public Property DomicilioSeltefen As String
        Public Property CodigoPostalSeltefen As String
        Public Property PoblacionSeltefen As String
        Public Property ProvinciaSeltefen As String
        Public Property RazonSocialTomador As String
        Public Property ApellidosTomador As String
        Public Property NombreTomador As String
        Public Property DomicilioTomador As String
        Public Property CodigoPostalTomador As String
        Public Property PoblacionTomador As String
        Public Property ProvinciaTomador As String
        Public Property TratamientoTomador As String
        ''' <summary>
        ''' FechaHoy and FechaAccidente are plain strings rather than dates, so whoever sets them
        ''' decides the date format, and the class never parses or checks them.
        ''' </summary>
        Public Property FechaHoy As String
        Public Property NumeroSiniestro As String
        Public Property FechaAccidente As String
        Public Property Matrícula As String
        Public Property ReferenciaCompañía As String
        Public Property Agente As String
        Public Property DomicilioAgente As String
        Public Property CodigoPostalAgente As String
        Public Property PoblacionAgente As String
        Public Property ProvinciaAgente As String
        Public Property Ramo As String
        Public Property NumeroPoliza As String
        Public Property compania As String
        Public Property Domiciliocompania As String
        Public Property CodigoPostalcompania As String
        Public Property Poblacioncompania As String
        Public Property Provinciacompania As String
        Public Property Telefonocompania As String
        Public Property Faxcompania As String
        Public Property Taller As String
        Public Property DomicilioTaller As String
        Public Property PoblacionTaller As String
        Public Property CodigoPostalTaller As String
        Public Property ProvinciaTaller As String
        Public Property TelefonoTaller As String
        Public Property RazonSocialContrario As String
        Public Property NombreContrario As String
        Public Property ApellidosContrario As String
        Public Property DomicilioContrario As String
        Public Property PoblacionContrario As String
        Public Property CodigoPostalContrario As String
        Public Property ProvinciaContrario As String
        Public Property TratamientoContrario As String
        Public Property MatriculaContrario As String
        ''' <summary>
        ''' OficinaAgente belongs by name to the Agente group but is declared last, apart from it.
        ''' </summary>
        Public Property OficinaAgente As String
#End Region

    End Class

End Namespace
