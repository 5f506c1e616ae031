''' <summary>
''' Holds a decoded Redsys payment notification as raw strings and turns them into typed values on
''' demand: date and time from URL-encoded text, amount from cents, response and secure-payment
''' flags as booleans, and card type as an enum. Each getter parses anew on every read, so a
''' malformed value fails only when that property is read.
''' </summary>
Public Class ConfirmacionRedsys

    ''' <summary>
    ''' Field names match the notification's JSON keys so deserialization fills them by name.
    ''' </summary>
    Public Ds_Date, Ds_Hour, Ds_Amount, Ds_Currency, Ds_Order, Ds_MerchantCode, Ds_Terminal,
        Ds_Response, Ds_MerchantData, Ds_SecurePayment, Ds_TransactionType, Ds_Card_Country,
        Ds_AuthorisationCode, Ds_ConsumerLanguage, Ds_Card_Type As String

    Dim sSeparadorFecha = "%2F"
    Dim sSeparadorHora = "%3A"

    Public ReadOnly Property Ds_Date__ComoDate As Date
        Get
            ' Ds_Date is URL-encoded as day%2Fmonth%2Fyear; the Substring offsets of 2 skip the
            ' leading "2F" of the month and year pieces, so "25%2F03%2F2024" gives 25, 03 and
            ' 2024.
            Dim dia = Ds_Date.Split(sSeparadorFecha)(0)
            Dim mes = Ds_Date.Split(sSeparadorFecha)(1).Substring(2, 2)
            Dim ano = Ds_Date.Split(sSeparadorFecha)(2).Substring(2, 4)
            Dim fecha As New Date(ano, mes, dia)
            Return fecha
        End Get
    End Property

    Public ReadOnly Property Ds_Hour__ComoTimeSpan As TimeSpan
        Get
            ' Same scheme for the hour: "14%3A30" gives 14 and 30, and seconds are always zero.
            Dim hora = Ds_Hour.Split(sSeparadorHora)(0)
            Dim minutos = Ds_Hour.Split(sSeparadorHora)(1).Substring(2, 2)
            Dim tiempo As New TimeSpan(hora, minutos, 0)
            Return tiempo
        End Get
    End Property

    Public ReadOnly Property Ds_Amount__ComoDouble As Double
        Get
            ' The amount arrives in cents: "1250" gives 12.5.
            Return Ds_Amount / 100
        End Get
    End Property

    Public ReadOnly Property Ds_Response__ComoBoolean As Boolean
        Get
            Dim codigoNumerico As New UInt32
            Dim esOK = False
            ' Codes 0 to 99 count as authorised, e.g. "0000" is True and "0190" is False; a
            ' non-numeric or negative string makes Parse throw.
            codigoNumerico = UInt32.Parse(Ds_Response)
            If codigoNumerico >= 0 AndAlso codigoNumerico <= 99 Then esOK = True
            Return esOK
        End Get
    End Property

    Public ReadOnly Property Ds_SecurePayment__ComoBoolean As Boolean
        Get
            If Ds_SecurePayment = "1" Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property Ds_Card_Type__ComoEnum As RedsysTipoTarjeta
        Get
            ' Anything other than "C" or "D", including Nothing, stays NO_PROPORCIONADO.
            Dim tipo As RedsysTipoTarjeta = RedsysTipoTarjeta.NO_PROPORCIONADO
            If Ds_Card_Type = "C" Then
                tipo = RedsysTipoTarjeta.CREDITO
            ElseIf Ds_Card_Type = "D" Then
                tipo = RedsysTipoTarjeta.DEBITO
            End If
            Return tipo
        End Get
    End Property

    ReadOnly Property FechaHora As Date
        Get
            ' Repeats both parsings above to build one Date with minute precision.
            Dim dia = Ds_Date.Split(sSeparadorFecha)(0)
            Dim mes = Ds_Date.Split(sSeparadorFecha)(1).Substring(2, 2)
            Dim ano = Ds_Date.Split(sSeparadorFecha)(2).Substring(2, 4)
            Dim hora = Ds_Hour.Split(sSeparadorHora)(0)
            Dim minutos = Ds_Hour.Split(sSeparadorHora)(1).Substring(2, 2)
            Dim fecha As New Date(ano, mes, dia, hora, minutos, 0)
            Return fecha
        End Get
    End Property

End Class
