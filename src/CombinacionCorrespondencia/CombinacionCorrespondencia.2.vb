' Declares two flat record classes whose public properties are all String, with no logic,
' validation or conversion, so dates, head counts, areas, amounts and IBANs are held as text
' exactly as assigned. One class covers a policyholder, an owner, farm and livestock data and
' three priced options; the other covers a vehicle and one holder.
Imports System.Data.Common
Imports System.Data.Entity.Core.Common.CommandTrees.ExpressionBuilder
Imports DevExpress.Data.Internal
Imports DevExpress.Spreadsheet

Namespace CombinacionCorrespondencia
''' <summary>
''' Each instance holds one record; properties stay Nothing until assigned, and no field is required
''' or defaulted.
''' </summary>
Public Class CombinacionCorrespondenciaRCSociosZurich
    Public Property TipoRC As String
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
    ''' <summary>
    ''' The Propietario block mirrors the Tomador block field for field, but the two are
    ''' independent, so filling one never fills the other.
    ''' </summary>
    Public Property PropietarioCIF As String
    Public Property PropietarioNombre As String
    Public Property PropietarioApellidos As String
    Public Property PropietarioTelefono As String
    ''' <summary>
    ''' Named with a lowercase first letter and Correo where the Tomador block has TomadorEmail;
    ''' refer to it by this exact spelling.
    ''' </summary>
    Public Property propietarioCorreo As String
    Public Property PropietarioDomicilio As String
    Public Property PropietarioCodigoPostal As String
    Public Property PropietarioPoblacion As String
    Public Property PropietarioProvincia As String
    Public Property PropietarioCodigoMunicipio As String
    Public Property Dehesa As String
    Public Property SuperficieCosechable As String
    Public Property CotoDeCaza As String
    Public Property VidaPrivada As String
    Public Property CabezasVacuno As String
    Public Property CabezasOvino As String
    Public Property CabezasPorcino As String
    Public Property CabezasEquino As String
    Public Property CabezasGanadoBravo As String
    Public Property NumeroRega As String
    Public Property CodigoGanadero As String
    Public Property SumaContratar As String
    Public Property Observaciones As String
    Public Property FormaPago As String
    ''' <summary>
    ''' Options A, B and C pair with the same letter in PrimaNeta, Impuestos and PrimaTotal; nothing
    ''' here computes or checks a total from net premium and taxes.
    ''' </summary>
    Public Property OpcionA As String
    Public Property OpcionB As String
    Public Property OpcionC As String
    Public Property PrimaNetaA As String
    Public Property PrimaNetaB As String
    Public Property PrimaNetaC As String
    Public Property ImpuestosA As String
    Public Property ImpuestosB As String
    Public Property ImpuestosC As String
    Public Property PrimaTotalA As String
    Public Property PrimaTotalB As String
    Public Property PrimaTotalC As String
    Public Property IBAN As String
    Public Property FechaEfecto As String
    Public Property FechaVencimiento As String
End Class
''' <summary>
''' Dates such as FechaMatriculacion and FechaNacimiento are plain strings, so their format is
''' whatever the caller supplies.
''' </summary>
Public Class CombinacionCorrespondenciaTractoresEuropAssistance
    Public Property Matricula As String
    Public Property Marca As String
    Public Property Modelo As String
    Public Property Version As String
    Public Property FechaMatriculacion As String
    Public Property CIF As String
    Public Property RazonSocial As String
    Public Property FechaNacimiento As String
    Public Property EstadoCivil As String
    Public Property Sexo As String
    Public Property Telefono1 As String
    Public Property Telefono2 As String
    Public Property Email As String
    Public Property Direccion As String
    Public Property CodigoPostal As String
    Public Property CodigoPoblacion As String
    Public Property Poblacion As String
    Public Property CodigoProvincia As String
    Public Property Provincia As String
    Public Property IBAN As String
    Public Property FechaEfecto As String
    Public Property FechaVencimiento As String
End Class
End Namespace
