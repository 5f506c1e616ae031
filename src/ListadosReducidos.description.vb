''' <summary>
''' Flattens one vf_polizasextendidas record into a reduced listing row: the constructor copies the
''' policy identifier, registration date, insurer, branch, payment type and policyholder contact
''' fields one to one under listing-friendly property names.
''' </summary>
Public Class ListadoReducido
    Public Property NumeroPropuesta As Integer
    Public Property FechaAlta As Date?
    Public Property NumeroPóliza As String
    Public Property Matrícula As String
    Public Property BienesAsegurados As String
    Public Property Compañía As String
    Public Property Ramo As String
    Public Property TipoPago As String
    Public Property CIFTomador As String
    Public Property Tomador As String
    Public Property Teléfono1 As String
    Public Property Teléfono2 As String
    Public Property Email As String

    ''' <summary>
    ''' Poliza must not be Nothing, since every member read would throw; each value is read once
    ''' here, so later changes to Poliza do not show in this row.
    ''' </summary>
    Public Sub New(Poliza As vf_polizasextendidas)
        NumeroPropuesta = Poliza.idPoliza
        FechaAlta = Poliza.FechaAlta
        NumeroPóliza = Poliza.NumeroPoliza
        Matrícula = Poliza.Matricula
        Compañía = Poliza.Compania
        Ramo = Poliza.Ramo
        BienesAsegurados = Poliza.BienesAsegurados
        TipoPago = Poliza.TipoPago
        CIFTomador = Poliza.CIFTomador
        Tomador = Poliza.Tomador
        Teléfono1 = Poliza.Telefono1Tomador
        Teléfono2 = Poliza.Telefono2Tomador
        Email = Poliza.EmailTomador
    End Sub
End Class
