' Stand-in for tsl5 (the maker's utility library): extension methods on strings, numbers and entities.
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions

Namespace tsl5.Extensiones

    Public Module StringExtensions

        ''' <summary>"" for Nothing.</summary>
        <Extension()>
        Public Function NothingAVacio(Texto As String) As String
            Return If(Texto, "")
        End Function

        ''' <summary>0 for Nothing.</summary>
        <Extension()>
        Public Function NothingA0(Valor As Double?) As Double
            Return Valor.GetValueOrDefault
        End Function

        ''' <summary>The first Longitud characters of the text.</summary>
        <Extension()>
        Public Function Acortar(Texto As String, Longitud As Integer) As String
            Return If(Texto Is Nothing OrElse Texto.Length <= Longitud, Texto, Texto.Substring(0, Longitud))
        End Function

        ''' <summary>
        ''' A Spanish mobile number: nine digits starting with 6 or 7, optionally after +34, 0034
        ''' or 34, with spaces, dots, dashes and brackets ignored.
        ''' </summary>
        <Extension()>
        Public Function EsNumeroTelefonoMovilEspañolValido(Telefono As String) As Boolean
            Return Regex.IsMatch(Regex.Replace(If(Telefono, ""), "[\s.\-()]", ""), "^(\+34|0034|34)?[67]\d{8}$")
        End Function

    End Module

    Public Module EntityExtensions

        ''' <summary>The ObjectContext that tracks the entity (Nothing when it is detached).</summary>
        <Extension()>
        Public Function ObtieneContexto(Entidad As IEntityWithRelationships) As ObjectContext
            Dim f = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
            Dim rm = Entidad.RelationshipManager
            Dim wo = rm.GetType.GetProperty("WrappedOwner", f).GetValue(rm)
            Return CType(wo.GetType.GetProperty("Context", f).GetValue(wo), ObjectContext)
        End Function

    End Module

End Namespace
