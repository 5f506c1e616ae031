' Holds one record of text fields in two blocks, prefixed Tomador and Propietario, followed by
' product, identifier, premium, IBAN and date fields. It has no methods or checks, and every
' auto-property stays Nothing until a caller sets it.
Namespace CombinacionCorrespondencia
    Public Class CombinacionCorrespondenciaPatinetes


        Public Property TomadorCIF As String
        Public Property TomadorNombre As String
        Public Property TomadorApellidos As String
        Public Property TomadorTelefono As String
        Public Property TomadorCorreo As String
        Public Property TomadorDomicilio As String
        Public Property TomadorCodigoPostal As String
        Public Property tomadorPoblacion As String
        Public Property TomadorProvincia As String
        Public Property TomadorCodigoMunicipio As String


        ''' <summary>
        ''' This block repeats the ten Tomador fields in the same order, and nothing here copies one
        ''' block into the other, so each must be filled separately.
        ''' </summary>
        Public Property PropietarioCIF As String
        Public Property PropietarioNombre As String
        Public Property PropietarioApellidos As String
        Public Property PropietarioTelefono As String
        Public Property propietarioCorreo As String
        Public Property PropietarioDomicilio As String
        Public Property PropietarioCodigoPostal As String
        Public Property PropietarioPoblacion As String
        Public Property PropietarioProvincia As String
        Public Property PropietarioCodigoMunicipio As String

        Public Property Producto As String
        Public Property Identificador As String
        ''' <summary>
        ''' The dates and PrimaAnualizada are plain Strings, so nothing here parses, validates or
        ''' compares them.
        ''' </summary>
        Public Property FechaCompra As String
        Public Property PrimaAnualizada As String
        Public Property Observaciones As String
        Public Property IBAN As String
        Public Property FechaEfecto As String
        Public Property FechaVencimiento As String
    End Class
End Namespace
