' Checks that RespuestaRedsysPOST reads a posted Redsys notification. Notificacion builds the form
' fields, encoding the merchant parameters as Base64 of UTF-8 JSON, and each test reads the
' decoded Confirmacion and its typed conversions.
Imports System.Collections.Specialized
Imports System.Text
Imports Xunit

Public Class RedsysTests

    ''' <summary>
    ''' The version and signature are fixed strings that are read back verbatim, and the extra Otro
    ''' key shows that unrelated fields do not break parsing.
    ''' </summary>
    Private Shared Function Notificacion(json As String) As NameValueCollection
        Dim datos As New NameValueCollection
        datos.Add("Ds_SignatureVersion", "HMAC_SHA256_V1")
        datos.Add("Ds_MerchantParameters", Convert.ToBase64String(Encoding.UTF8.GetBytes(json)))
        datos.Add("Ds_Signature", "firma")
        datos.Add("Otro", "x")
        Return datos
    End Function

    <Fact>
    Public Sub LeeLaConfirmacionDeUnaNotificacionPosteada()
        ' Values inside the JSON are URL-encoded: 05%2F03%2F2024 is 05/03/2024, read day first as
        ' 5 March, and 17%3A45 is 17:45. The amount 1250 becomes 12.5.
        Dim r As New RespuestaRedsysPOST(Notificacion(
            "{""Ds_Date"":""05%2F03%2F2024"",""Ds_Hour"":""17%3A45"",""Ds_Amount"":""1250"",""Ds_Order"":""000123"",""Ds_Response"":""0000""}"))

        Assert.Equal("HMAC_SHA256_V1", r.Ds_SignatureVersion)
        Assert.Equal("firma", r.Ds_Signature)
        Assert.Equal("000123", r.Confirmacion.Ds_Order)
        Assert.Equal(New Date(2024, 3, 5), r.Confirmacion.Ds_Date__ComoDate)
        Assert.Equal(New TimeSpan(17, 45, 0), r.Confirmacion.Ds_Hour__ComoTimeSpan)
        Assert.Equal(12.5, r.Confirmacion.Ds_Amount__ComoDouble)
    End Sub

    <Fact>
    Public Sub SinParametrosDelComercioFalla()
        Dim datos As New NameValueCollection
        datos.Add("Ds_Signature", "firma")
        ' ThrowsAny also accepts subclasses of ArgumentNullException if the missing parameters
        ' surface as one.
        Assert.ThrowsAny(Of ArgumentNullException)(Function() New RespuestaRedsysPOST(datos))
    End Sub

    <Fact>
    Public Sub ClasificaLaRespuestaElPagoSeguroYElTipoDeTarjeta()
        Dim autorizada = New RespuestaRedsysPOST(Notificacion(
            "{""Ds_Date"":""31%2F12%2F2023"",""Ds_Hour"":""08%3A05"",""Ds_Response"":""0099"",""Ds_SecurePayment"":""1"",""Ds_Card_Type"":""D""}")).Confirmacion
        ' Response 0099 counts as authorised and 0180 below as denied, while SecurePayment 1 and 0
        ' map to True and False.
        Assert.True(autorizada.Ds_Response__ComoBoolean)
        Assert.True(autorizada.Ds_SecurePayment__ComoBoolean)
        Assert.Equal(RedsysTipoTarjeta.DEBITO, autorizada.Ds_Card_Type__ComoEnum)
        Assert.Equal(New Date(2023, 12, 31, 8, 5, 0), autorizada.FechaHora)

        Dim denegada = New RespuestaRedsysPOST(Notificacion("{""Ds_Response"":""0180"",""Ds_SecurePayment"":""0"",""Ds_Card_Type"":""C""}")).Confirmacion
        Assert.False(denegada.Ds_Response__ComoBoolean)
        Assert.False(denegada.Ds_SecurePayment__ComoBoolean)
        Assert.Equal(RedsysTipoTarjeta.CREDITO, denegada.Ds_Card_Type__ComoEnum)

        Dim vacia = New RespuestaRedsysPOST(Notificacion("{}")).Confirmacion
        ' An empty JSON object falls back to NO_PROPORCIONADO for the card type, but the Boolean
        ' response conversion throws.
        Assert.Equal(RedsysTipoTarjeta.NO_PROPORCIONADO, vacia.Ds_Card_Type__ComoEnum)
        Assert.ThrowsAny(Of ArgumentNullException)(Function() vacia.Ds_Response__ComoBoolean)
    End Sub

End Class
