' Holds one record of text fields, grouped by the prefixes Tomador, caseta, Edificios, mobiliario
' and existencias, plus IBAN and two dates. It has no methods, so callers set and read the
' auto-properties in any order, and each stays Nothing until set.
Namespace CombinacionCorrespondencia
    Public Class CombinacionCorrespondenciaCasetasRiegoAXA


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
        Public Property casetaUbicacion As String
        Public Property casetaLocalidad As String
        Public Property casetaCodigoPostal As String
        Public Property casetaProvincia As String
        Public Property EdificiosDescripcion As String
        ''' <summary>
        ''' Capital values are stored as String, so this class enforces no number format, range or
        ''' total, and a caller must parse them before any arithmetic.
        ''' </summary>
        Public Property EdificiosCapital As String
        Public Property mobiliarioDescripcion As String
        Public Property mobiliarioCapital As String
        Public Property existenciasDescripcion As String
        Public Property existenciasCapital As String
        Public Property capitalElegido As String
        Public Property IBAN As String
        Public Property FechaEfecto As String
        Public Property FechaVencimiento As String

    End Class
End Namespace
