''' <summary>
''' Plain data holder for one entity targeted for cross-selling. It carries the entity's contact
''' data, policy count and mail count, plus the phone and email of its agent and optional subagent.
''' TelefonoSubAgenteAgente picks which contact phone to show.
''' </summary>
Public Class ve_entidades_venta_cruzada

    Public Property idEntidad As String

    Public Property CIF As String

    Public Property RazonSocial As String

    Public Property Telefono1 As String

    Public Property Telefono2 As String

    Public Property FechaNacimientoTomador As Nullable(Of Date)

    Public Property TelefonoMovilValido As String

    Public Property Email As String

    Public Property NumeroPolizas As Integer

    Public Property idAgente As Integer

    Public Property Agente As String

    Public Property idSubagente As Nullable(Of Integer)

    Public Property SubAgente As String

    Public Property TlfAgente As String

    Public Property EmailAgente As String

    Public Property TlfSubAgente As String

    Public Property EmailSubAgente As String

    Public Property NumeroCorreosVentaCruzada As Integer

    Public Property Compañías As String

    Public ReadOnly Property TelefonoSubAgenteAgente As String
        Get
            ' VB compares Nothing as equal to "", so a missing or empty subagent phone falls back
            ' to TlfAgente, which may itself be Nothing or empty.
            If TlfSubAgente <> "" Then
                Return TlfSubAgente
            Else
                Return TlfAgente
            End If
        End Get
    End Property


End Class
