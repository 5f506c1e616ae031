''' <summary>
''' One receipt read from a company file and checked before it is incorporated. Mensaje tells what
''' was found and Corregible whether it can be fixed.
''' </summary>
Public Class ReciboAIncorporar

    Public Property Código_Recibo As String
    Public Property Código_Cia As String
    Public Property Número_Póliza As String
    Public Property Tipo As String
    Public Property Fecha_Efecto As Date
    Public Property Fecha_Vencimiento As Date
    Public Property Corregible As Boolean
    Public Property Mensaje As String
    Public Property Tomador As String
    Public Property Matrícula As String
    Public Property Bienes_Asegurados As String
    Public Property Agente As String
    Public Property Subagente As String
    Public Property Ramo As String
    Public Property IBAN As String
    Public Property Total_Recibo As Double
    Public Property Comisión As Double?
    Public Property Sobrecomisión As Double?
    Public Property Comisión_Prevista_Agente As Double?
    Public Property Comisión_Prevista_SELTEFEN As Double?
    Public Property Diferencia_Comisión As Double?
    Public Property Número_Fichero As Integer

End Class
