' Copies a polizasagrario record and its related line, company and insured entity into plain
' properties for one listing row, all in the constructor; each contact field prefers the policy's
' own value over the entity's.
Imports tsl5.Extensiones.StringExtensions

Public Class ListadoGenericoPA

    ''' <summary>
    ''' Poliza's planeslineas, companias and entidades1 must all be set, or reading their members
    ''' throws.
    ''' </summary>
    Public Sub New(ByVal Poliza As polizasagrario)

        NumeroPóliza = Poliza.poliza
        FechaPóliza = Poliza.fechaPoliza
        Línea = Poliza.planeslineas.descripcion
        Compañía = Poliza.companias.Nombre
        CIFAsegurado = Poliza.entidades1.CIF
        Asegurado = Poliza.entidades1.RazonSocial
        ' A policy phone that is "" after NothingAVacio falls back to the entity's Telefono1; a
        ' non-empty one is kept unchanged.
        Teléfono1 = If(Poliza.telefono1Asegurado.NothingAVacio() <> "", Poliza.telefono1Asegurado, Poliza.entidades1.Telefono1.NothingAVacio())
        Teléfono2 = If(Poliza.telefono2Asegurado.NothingAVacio() <> "", Poliza.telefono2Asegurado, Poliza.entidades1.Telefono2.NothingAVacio())
        Email = If(Poliza.emailAsegurado.NothingAVacio() <> "", Poliza.emailAsegurado, Poliza.entidades1.Email.NothingAVacio())

    End Sub

    Public Property NumeroPóliza As String
    Public Property FechaPóliza As Date?
    Public Property Compañía As String
    Public Property Línea As String
    Public Property CIFAsegurado As String
    Public Property Asegurado As String
    Public Property Teléfono1 As String
    Public Property Teléfono2 As String
    Public Property Email As String
End Class
