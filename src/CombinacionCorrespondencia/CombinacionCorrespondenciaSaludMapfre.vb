Namespace CombinacionCorrespondencia
''' <summary>
''' Holds one flat record of text values: a policyholder, up to four insured persons, five
''' questionnaire answers per insured, a coverage summary and payment data. Every member is an
''' auto-implemented String with no constructor, logic or validation, so each value starts as
''' Nothing until a caller assigns it.
''' </summary>
Public Class CombinacionCorrespondenciaSaludMapfre
    ''' <summary>
    ''' Policyholder block. Whatever the caller sets is returned unchanged, so trimming, casing and
    ''' format checks must happen before assignment.
    ''' </summary>
    Public Property TomadorCIF As String
    Public Property TomadorNombre As String
    Public Property TomadorApellidos As String
    Public Property TomadorTelefono As String
    Public Property TomadorEmail As String
    Public Property TomadorDomicilio As String
    Public Property TomadorCodigoPostal As String
    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so Visual Basic callers can write this as
    ''' TomadorPoblacion like its neighbours. The declared lowercase spelling is still the name the
    ''' compiled property carries.
    ''' </summary>
    Public Property tomadorPoblacion As String
    Public Property TomadorProvincia As String
    Public Property TomadorCodigoMunicipio As String
    ''' <summary>
    ''' Dates here are plain text, with no parsing or format enforced. A value such as an empty
    ''' string or a malformed date is kept as given.
    ''' </summary>
    Public Property TomadorFechaNacimiento As String
    Public Property TomadorSexo As String
    Public Property TomadorEstadoCivil As String

    '''''''''''''''ASEGURADO 1 '''''''''''''''''''''''''''''''

    Public Property Asegurado1CIF As String
    Public Property Asegurado1Nombre As String
    Public Property Asegurado1Apellidos As String
    Public Property Asegurado1Domicilio As String
    Public Property Asegurado1CodigoPostal As String
    Public Property Asegurado1Poblacion As String
    Public Property Asegurado1Provincia As String
    Public Property Asegurado1CodigoMunicipio As String
    Public Property Asegurado1Telefono As String
    Public Property Asegurado1Email As String
    Public Property Asegurado1FechaNacimiento As String
    Public Property Asegurado1Sexo As String
    ''' <summary>
    ''' Weight and height are stored as text, so units and numeric ranges are whatever the caller
    ''' supplies. Nothing here converts or compares them.
    ''' </summary>
    Public Property Asegurado1Peso As String
    Public Property Asegurado1Estatura As String
    Public Property Asegurado1Profesion As String
    ''' <summary>
    ''' The relationship is free text, and nothing links it to the policyholder fields above.
    ''' </summary>
    Public Property Asegurado1Parentesco As String

    '''''''''''''''ASEGURADO 2 '''''''''''''''''''''''''''''''

    Public Property Asegurado2CIF As String
    Public Property Asegurado2Nombre As String
    Public Property Asegurado2Apellidos As String
    Public Property Asegurado2Domicilio As String
    Public Property Asegurado2CodigoPostal As String
    Public Property Asegurado2Poblacion As String
    Public Property Asegurado2Provincia As String
    Public Property Asegurado2CodigoMunicipio As String
    Public Property Asegurado2Telefono As String
    Public Property Asegurado2Email As String
    Public Property Asegurado2FechaNacimiento As String
    Public Property Asegurado2Sexo As String
    Public Property Asegurado2Peso As String
    Public Property Asegurado2Estatura As String
    Public Property Asegurado2Profesion As String
    Public Property Asegurado2Parentesco As String

    ''''''''''''''''''ASEGURADO3''''''''''''''''''''''''''''''''''
    Public Property Asegurado3CIF As String
    Public Property Asegurado3Nombre As String
    Public Property Asegurado3Apellidos As String
    Public Property Asegurado3Domicilio As String
    Public Property Asegurado3CodigoPostal As String
    Public Property Asegurado3Poblacion As String
    Public Property Asegurado3Provincia As String
    Public Property Asegurado3CodigoMunicipio As String
    Public Property Asegurado3Telefono As String
    Public Property Asegurado3Email As String
    Public Property Asegurado3FechaNacimiento As String
    Public Property Asegurado3Sexo As String
    Public Property Asegurado3Peso As String
    Public Property Asegurado3Estatura As String
    Public Property Asegurado3Profesion As String
    Public Property Asegurado3Parentesco As String

    ''''''''''''''ASEGURADO 4 '''''''''''''''''''''''''''''''

    Public Property Asegurado4CIF As String
    Public Property Asegurado4Nombre As String
    Public Property Asegurado4Apellidos As String
    Public Property Asegurado4Domicilio As String
    Public Property Asegurado4CodigoPostal As String
    Public Property Asegurado4Poblacion As String
    Public Property Asegurado4Provincia As String
    Public Property Asegurado4CodigoMunicipio As String
    Public Property Asegurado4Telefono As String
    Public Property Asegurado4Email As String
    Public Property Asegurado4FechaNacimiento As String
    Public Property Asegurado4Sexo As String
    Public Property Asegurado4Peso As String
    Public Property Asegurado4Estatura As String
    Public Property Asegurado4Profesion As String
    Public Property Asegurado4Parentesco As String


    ''''''''''''''''''' CUESTIONARIO ACTUALIZACION DE DATOS''''''''''''''''

    '---ASEGURADO 1'

    Public Property pregunta1Asegurado1 As String
    Public Property pregunta2Asegurado1 As String
    Public Property pregunta3Asegurado1 As String
    Public Property pregunta4Asegurado1 As String
    Public Property pregunta5Asegurado1 As String


    '---ASEGURADO 2'

    Public Property pregunta1Asegurado2 As String
    Public Property pregunta2Asegurado2 As String
    Public Property pregunta3Asegurado2 As String
    Public Property pregunta4Asegurado2 As String
    Public Property pregunta5Asegurado2 As String


    '---ASEGURADO 3'

    Public Property pregunta1Asegurado3 As String
    Public Property pregunta2Asegurado3 As String
    Public Property pregunta3Asegurado3 As String
    Public Property pregunta4Asegurado3 As String
    Public Property pregunta5Asegurado3 As String


    '---ASEGURADO 4'

    Public Property pregunta1Asegurado4 As String
    Public Property pregunta2Asegurado4 As String
    Public Property pregunta3Asegurado4 As String
    Public Property pregunta4Asegurado4 As String
    Public Property pregunta5Asegurado4 As String

    ''''''''''''' FIN CUESTIONARIO ACTUALIZACION DE DATOS'''''''

    ''''''''''Cuadro  Resumen Presupuestario'''''''''''''''''
    Public Property Observaciones As String
    Public Property AsistenciaSanitaria As String
    ''' <summary>
    ''' This identifier contains an accented letter, which Visual Basic allows. Any code naming the
    ''' property must use that exact character.
    ''' </summary>
    Public Property GarantíaBucodental As String
    Public Property ReembolsoGastosCompletos As String
    Public Property ReembolsoGastosHospitalarios As String
    Public Property ReembolsoGranCobertura As String

    ''' <summary>
    ''' Payment data. The payment method and IBAN are kept as given, with no check of IBAN length or
    ''' checksum.
    ''' </summary>
    Public Property FormaPago As String
    Public Property IBAN As String
    ''' <summary>
    ''' Effective and expiry dates are independent strings. Nothing checks that the expiry date
    ''' falls after the effective date.
    ''' </summary>
    Public Property FechaEfecto As String
    Public Property FechaVencimiento As String
End Class
End Namespace
