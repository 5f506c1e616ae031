Imports System.Data.Common
Imports System.Data.Entity.Infrastructure.Interception
Imports System.Text.RegularExpressions

Partial Public Class gestionseltefenEntities

    Shared Sub New()
        DbInterception.Add(New BusquedasTextoInterceptor())
        ' The dynamic search filters send their values as parameters, not as literals in the SQL.
        System.Linq.Dynamic.Core.ParsingConfig.Default.UseParameterizedNamesInDynamicQuery = True
    End Sub

End Class

''' <summary>
''' The MySQL provider writes StartsWith, EndsWith and Contains over a query parameter as a LIKE of
''' the parameter's name (LIKE '%p__linq__0%') instead of its value; the pattern is rewritten to
''' use the parameter, with its '%', '_' and '\' escaped so that they match themselves.
''' </summary>
Friend Class BusquedasTextoInterceptor
    Inherits DbCommandInterceptor

    Private Shared ReadOnly Patron As New Regex("LIKE '(%?)(p__linq__\d+)(%?)'")

    Public Overrides Sub ReaderExecuting(Comando As DbCommand, Contexto As DbCommandInterceptionContext(Of DbDataReader))
        Reescribe(Comando)
    End Sub

    Public Overrides Sub ScalarExecuting(Comando As DbCommand, Contexto As DbCommandInterceptionContext(Of Object))
        Reescribe(Comando)
    End Sub

    Private Shared Sub Reescribe(Comando As DbCommand)
        Comando.CommandText = Patron.Replace(Comando.CommandText, "LIKE CONCAT('$1', REPLACE(REPLACE(REPLACE(@$2, '\\', '\\\\'), '%', '\\%'), '_', '\\_'), '$3')")
    End Sub

End Class
