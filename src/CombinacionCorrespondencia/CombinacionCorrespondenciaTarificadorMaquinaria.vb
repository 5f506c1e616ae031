' Holds one record of flat text values: two parallel party blocks, machinery counts with matching
' computed figures, premium amounts, payment details and dates. The class has no methods, so
' callers fill and read every value.
Namespace CombinacionCorrespondencia
''' <summary>
''' No constructor or defaults, so each property starts as Nothing until a caller sets it.
''' </summary>
Public Class CombinacionCorrespondenciaTarificadorMaquinaria
    Public Property TomadorCIF As String
    Public Property TomadorNombre As String
    Public Property TomadorApellidos As String
    Public Property TomadorTelefono As String
    Public Property TomadorEmail As String
    Public Property TomadorDomicilio As String
    Public Property TomadorCodigoPostal As String
    ''' <summary>
    ''' Visual Basic ignores identifier case, so VB code may refer to this property with any casing.
    ''' </summary>
    Public Property tomadorPoblacion As String
    Public Property TomadorProvincia As String
    Public Property TomadorCodigoMunicipio As String

    ''' <summary>
    ''' This block repeats the ten fields above one for one, so a change to one block usually needs
    ''' the same change here.
    ''' </summary>
    Public Property PropietarioCIF As String
    Public Property PropietarioNombre As String
    Public Property PropietarioApellidos As String
    Public Property PropietarioTelefono As String
    Public Property PropietarioEmail As String
    Public Property PropietarioDomicilio As String
    Public Property PropietarioCodigoPostal As String
    Public Property PropietarioPoblacion As String
    Public Property PropietarioProvincia As String
    Public Property PropietarioCodigoMunicipio As String

    Public Property Matricula As String
    Public Property UsoAlQueSeDestina As String
    Public Property AntiguedadMaquinaria As String
    Public Property NumeroMaquinasAseguradas As String
    Public Property Cosechadoras As String
    Public Property CosechadorasRotura As String
    Public Property TractoresAgricolas As String
    Public Property Empacadoras As String
    Public Property Vendimiadoras As String
    Public Property NoAutoPropulsados As String
    Public Property VibradoresOlivos As String
    ''' <summary>
    ''' These are plain settable strings; the class never derives them from the counts above.
    ''' </summary>
    Public Property CosechadorasCalculado As String
    Public Property CosechadorasRoturaCalculado As String
    Public Property TractoresAgricolasCalculado As String
    Public Property EmpacadorasCalculado As String
    Public Property VendimiadorasCalculado As String
    Public Property NoAutoPropulsadosCalculado As String
    Public Property VibradoresOlivosCalculado As String
    ''' <summary>
    ''' Amounts are stored as text, so any arithmetic or formatting is up to the caller.
    ''' </summary>
    Public Property PrimaNetaMinima As String
    Public Property PrimaNeta As String
    Public Property Impuestos As String
    Public Property PrimaTotal As String
    Public Property Condicionantes As String
    Public Property Observaciones As String
    Public Property IBAN As String
    ''' <summary>
    ''' Dates are stored as text, not parsed, so their format depends entirely on the caller.
    ''' </summary>
    Public Property FechaEfecto As String
    Public Property FechaVencimiento As String
    Public Property DaniosLuna As String

End Class
End Namespace
