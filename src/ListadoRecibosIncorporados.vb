''' <summary>
''' Holds one incorporated receipt row, created either empty for later filling or by copying every
''' value from a ReciboAIncorporar. The copy maps Código_Cia onto Código_Compañía, and all other
''' property names match one to one.
''' </summary>
Public Class ListadoRecibosIncorporados
    ''' <summary>
    ''' Leaves the strings as Nothing, the dates at DateTime.MinValue, the numbers at zero and the
    ''' nullable commissions as Nothing.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Assigns each of the 22 properties exactly once. Rai must not be Nothing, because the first
    ''' read would throw NullReferenceException.
    ''' </summary>
    Public Sub New(Rai As ReciboAIncorporar)
        Me.Código_Recibo = Rai.Código_Recibo
        Me.Código_Compañía = Rai.Código_Cia
        Me.Número_Póliza = Rai.Número_Póliza
        Me.Tipo = Rai.Tipo
        Me.Fecha_Efecto = Rai.Fecha_Efecto
        Me.Fecha_Vencimiento = Rai.Fecha_Vencimiento
        Me.Corregible = Rai.Corregible
        Me.Mensaje = Rai.Mensaje
        Me.Tomador = Rai.Tomador
        Me.Matrícula = Rai.Matrícula
        Me.Bienes_Asegurados = Rai.Bienes_Asegurados
        Me.Agente = Rai.Agente
        Me.Subagente = Rai.Subagente
        Me.Ramo = Rai.Ramo
        Me.IBAN = Rai.IBAN
        Me.Total_Recibo = Rai.Total_Recibo
        Me.Comisión = Rai.Comisión
        Me.Sobrecomisión = Rai.Sobrecomisión
        Me.Comisión_Prevista_Agente = Rai.Comisión_Prevista_Agente
        Me.Comisión_Prevista_SELTEFEN = Rai.Comisión_Prevista_SELTEFEN
        Me.Diferencia_Comisión = Rai.Diferencia_Comisión
        Me.Número_Fichero = Rai.Número_Fichero
    End Sub

    Public Property Código_Recibo() As String
    Public Property Código_Compañía() As String
    Public Property Número_Póliza() As String
    Public Property Tipo() As String
    Public Property Fecha_Efecto() As DateTime
    Public Property Fecha_Vencimiento() As DateTime
    Public Property Corregible() As Boolean
    Public Property Mensaje() As String
    Public Property Tomador() As String
    Public Property Matrícula() As String
    Public Property Bienes_Asegurados() As String
    Public Property Agente() As String
    Public Property Subagente() As String
    Public Property Ramo() As String
    Public Property IBAN() As String
    ''' <summary>
    ''' Not nullable, so an unset total reads as 0 rather than as missing.
    ''' </summary>
    Public Property Total_Recibo() As Double
    ''' <summary>
    ''' These five commission figures are nullable, so Nothing means no figure, which is distinct
    ''' from 0.0.
    ''' </summary>
    Public Property Comisión() As Double?
    Public Property Sobrecomisión() As Double?
    Public Property Comisión_Prevista_Agente() As Double?
    Public Property Comisión_Prevista_SELTEFEN() As Double?
    Public Property Diferencia_Comisión() As Double?
    Public Property Número_Fichero() As Integer
End Class
