' Holds one flat record of string auto-properties with no behaviour, so each value starts as
' Nothing and is stored exactly as assigned.
Namespace CombinacionCorrespondencia
Public Class CombinacionCorrespondenciaRCCaballos
    Public Property TomadorCIF As String
    Public Property TomadorNombre As String
    Public Property TomadorApellidos As String
    Public Property TomadorTelefono As String
    Public Property TomadorEmail As String
    Public Property TomadorDomicilio As String
    Public Property TomadorCodigoPostal As String
    Public Property tomadorPoblacion As String
    Public Property TomadorProvincia As String
    Public Property TomadorCodigoMunicipio As String
    Public Property DocumentacionEquina As String
    Public Property Observaciones As String
    Public Property IBAN As String
    ''' <summary>
    ''' Dates and the IBAN are kept as text, so any parsing or format check falls to the code that
    ''' reads them.
    ''' </summary>
    Public Property FechaEfecto As String
    Public Property FechaVencimiento As String
End Class
End Namespace
