' Flags a gestionessiniestros record as pending review once its reminder date is due. A record
' with no reminder date is never flagged.
Option Explicit On
Option Strict On

Imports System.Data.Entity.Core.Objects.DataClasses


Partial Public Class gestionessiniestros
    Inherits EntityObject

    Public ReadOnly Property PendienteRevision() As Boolean
        Get
            ' The comparison is against the current local time and includes it, so a reminder set
            ' for exactly now already counts.
            Return Me.FechaRecordatorio.HasValue AndAlso Me.FechaRecordatorio.Value <= Now
        End Get
    End Property

End Class
