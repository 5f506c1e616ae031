' Builds display texts that describe the state of the correos and mensajes records linked to a
' gestionesrecibos entity. Both properties use the same order of checks. A cancellation date wins
' over a send date, and a send date wins over pending. A missing linked record gives a fixed
' placeholder. Dates are written as day/month/year with a 24-hour time.
Option Explicit On
Option Strict On

Imports System.Data.Entity.Core.Objects.DataClasses

Partial Public Class gestionesrecibos
    Inherits EntityObject

    Public ReadOnly Property DetalleCorreo() As String
        Get
            Dim resultado As String
            ' Cancellation is checked before the send date, so a mail that was sent and later
            ' cancelled is reported only as cancelled.
            If Me.correos IsNot Nothing Then
                If Me.correos.FechaAnulacion.HasValue Then
                    resultado = "Correo a " + Me.correos.Destinatario + " Anulado el " + Me.correos.FechaAnulacion.Value.ToString("dd/MM/yyyy HH:mm")
                Else
                    ' Reaching here means there is no cancellation date, so the text is either a
                    ' sent text or, with no send date, a pending text.
                    If Me.correos.FechaEnvio.HasValue Then
                        resultado = "Correo a " + Me.correos.Destinatario + " Enviado el " + Me.correos.FechaEnvio.Value.ToString("dd/MM/yyyy HH:mm")
                    Else
                        resultado = "Correo a " + Me.correos.Destinatario + " pendiente de envio"
                    End If
                End If
            Else
                resultado = "Sin correo"
            End If
            Return resultado
        End Get
    End Property

    ''' <summary>
    ''' This follows the same order of checks as DetalleCorreo, applied to the linked mensajes
    ''' record.
    ''' </summary>
    Public ReadOnly Property DetalleMensaje() As String
        Get
            Dim resultado As String
            If Me.mensajes IsNot Nothing Then
                If Me.mensajes.FechaAnulacion.HasValue Then
                    resultado = "Mensaje a " + Me.mensajes.Destinatario + " Anulado el " + Me.mensajes.FechaAnulacion.Value.ToString("dd/MM/yyyy HH:mm")
                Else
                    If Me.mensajes.FechaEnvio.HasValue Then
                        resultado = "Mensaje a " + Me.mensajes.Destinatario + " Enviado el " + Me.mensajes.FechaEnvio.Value.ToString("dd/MM/yyyy HH:mm")
                    Else
                        resultado = "Mensaje a " + Me.mensajes.Destinatario + " pendiente de envio"
                    End If
                End If
            Else
                resultado = "Sin Mensaje"
            End If
            Return resultado
        End Get
    End Property

End Class
