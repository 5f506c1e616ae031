Imports System.Collections.Specialized
Imports System.Text
Imports Xunit

Public Class RedsysTests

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
        Assert.ThrowsAny(Of ArgumentNullException)(Function() New RespuestaRedsysPOST(datos))
    End Sub

End Class
