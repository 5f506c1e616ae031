Imports System.Data.Common
Imports System.Data.Entity.Infrastructure.Interception
Imports System.Text.RegularExpressions

Partial Public Class gestionseltefenEntities

    Shared Sub New()
        DbInterception.Add(New PatronesLike())
    End Sub

    ''' <summary>
    ''' The MySQL provider writes StartsWith, EndsWith and Contains over a variable as a LIKE pattern
    ''' that holds the parameter's name as text ('p__linq__0%'). The pattern is rebuilt around the
    ''' parameter itself.
    ''' </summary>
    Private Class PatronesLike
        Inherits DbCommandInterceptor

        Public Overrides Sub ReaderExecuting(command As DbCommand, interceptionContext As DbCommandInterceptionContext(Of DbDataReader))
            command.CommandText = Regex.Replace(command.CommandText, "'(%?)(p__linq__\d+)(%?)'", "CONCAT('$1', @$2, '$3')")
        End Sub
    End Class

End Class
