' Stand-in for tsl5 (the maker's utility library): text encoding of ids, HTTP and XML text helpers.
Imports System.Net

Namespace tsl5

    Public Class crypt

        ''' <summary>
        ''' Keyed encoding of Texto within a character class ("[AN]": A letters, N digits). Each
        ''' character of ClaseOrigen becomes one of ClaseDestino, shifted by a key stream that also
        ''' depends on the previous plain character; other characters are kept. The same call with
        ''' the negative key gives the text back.
        ''' </summary>
        Public Shared Function FEncS(Texto As String, ClaseOrigen As String, ClaseDestino As String, Clave As Long) As String
            Dim o = Alfabeto(ClaseOrigen), d = Alfabeto(ClaseDestino)
            Dim n = Math.Min(o.Length, d.Length), s As Long = Math.Abs(Clave) Mod 2147483647, ant = 0
            Dim sb As New Text.StringBuilder
            For Each c In Texto
                Dim i = o.IndexOf(c)
                If i < 0 OrElse i >= n Then
                    sb.Append(c)
                Else
                    s = (s * 48271 + 11) Mod 2147483647
                    Dim k = CInt((s + ant) Mod n)
                    Dim j = If(Clave < 0, (i - k + n) Mod n, (i + k) Mod n)
                    sb.Append(d(j))
                    ant = If(Clave < 0, j, i)
                End If
            Next
            Return sb.ToString
        End Function

        Private Shared Function Alfabeto(Clase As String) As String
            Dim a = ""
            If Clase.Contains("A") Then a &= "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz"
            If Clase.Contains("N") Then a &= "0123456789"
            Return a
        End Function

    End Class

    Public Class http

        ''' <summary>GET of Url; the body as text, read as UTF-8 or in the system's code page.</summary>
        Public Shared Function EjecutaURL(Url As String, Utf8 As Boolean, Timeout As Integer, Credenciales As ICredentials) As String
            Dim req = CType(WebRequest.Create(Url), HttpWebRequest)
            req.Timeout = Timeout
            req.ReadWriteTimeout = Timeout
            If Credenciales IsNot Nothing Then req.Credentials = Credenciales
            Using resp = req.GetResponse, sr As New IO.StreamReader(resp.GetResponseStream, If(Utf8, Text.Encoding.UTF8, Text.Encoding.Default))
                Return sr.ReadToEnd
            End Using
        End Function

    End Class

    Public Class Ficheros

        ''' <summary>The text without the characters that XML 1.0 does not allow.</summary>
        Public Shared Function CleanInvalidXmlChars(Texto As String) As String
            Dim sb As New Text.StringBuilder
            Dim i = 0
            While i < Texto.Length
                If Xml.XmlConvert.IsXmlChar(Texto(i)) Then
                    sb.Append(Texto(i))
                ElseIf i + 1 < Texto.Length AndAlso Xml.XmlConvert.IsXmlSurrogatePair(Texto(i + 1), Texto(i)) Then
                    sb.Append(Texto, i, 2)
                    i += 1
                End If
                i += 1
            End While
            Return sb.ToString
        End Function

    End Class

End Namespace
