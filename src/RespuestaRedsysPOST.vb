' Reads the signature version, merchant parameters and signature from posted form data, then
' Base64-decodes the merchant parameters as UTF-8 JSON into a ConfirmacionRedsys kept in
' Confirmacion.
Imports Newtonsoft.Json


Public Class RespuestaRedsysPOST
    Public Ds_SignatureVersion, Ds_MerchantParameters, Ds_Signature As String
    Public Confirmacion As ConfirmacionRedsys
    Public Sub New()

    End Sub
    Public Sub New(datosPOST As Specialized.NameValueCollection)
        For Each param In datosPOST
            If param = "Ds_SignatureVersion" Then Ds_SignatureVersion = datosPOST.Item(param)
            If param = "Ds_MerchantParameters" Then Ds_MerchantParameters = datosPOST.Item(param)
            If param = "Ds_Signature" Then Ds_Signature = datosPOST.Item(param)
        Next
        ' If Ds_MerchantParameters was not posted it is still Nothing here and FromBase64String
        ' throws.
        Dim bytes() As Byte = Convert.FromBase64String(Ds_MerchantParameters)
        Dim jsonConfirm As String
        jsonConfirm = System.Text.Encoding.UTF8.GetString(bytes)
        Dim jsonObj As ConfirmacionRedsys
        jsonObj = JsonConvert.DeserializeObject(jsonConfirm, GetType(ConfirmacionRedsys))
        Confirmacion = jsonObj

    End Sub
End Class
