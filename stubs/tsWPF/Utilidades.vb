' Stand-in for tsWPF (the maker's WPF library): permissions, search expressions and export of
' lists to Excel workbooks (.xlsx, written with ClosedXML).
Imports System.Data.Entity.Core.Objects
Imports System.Globalization
Imports System.Reflection
Imports ClosedXML.Excel

''' <summary>What a user may do in a process.</summary>
Public Class Permisos
    Public Property PermitirConsultas As Boolean
    Public Property PermitirNuevos As Boolean
    Public Property PermitirModificaciones As Boolean
    Public Property PermitirEliminaciones As Boolean
    Public Property PermitirImpresiones As Boolean
    Public Property PermitirExportar As Boolean
    Public Property OtrosPermisos As Boolean
End Class

Public Class Utilidades

    ''' <summary>The current client session; the same one as tsl5.Utilidades.dsc.</summary>
    Public Shared Property dsc As tsl5.Datos.DatosSesionCliente
        Get
            Return tsl5.Utilidades.dsc
        End Get
        Set(value As tsl5.Datos.DatosSesionCliente)
            tsl5.Utilidades.dsc = value
        End Set
    End Property

    Private Const Columnas As String = "PermitirConsultas, PermitirNuevos, PermitirModificaciones, PermitirEliminaciones, PermitirImpresiones, PermitirExportar, OtrosPermisos"

    ''' <summary>
    ''' Permissions of the user for the permission idPermiso: the user's own authorization if there
    ''' is one, else that of the user's group, else none. A process with no permission assigned
    ''' (idPermiso Nothing) is not restricted.
    ''' </summary>
    Public Shared Function ObtienePermisos(ctx As ObjectContext, idPermiso As Integer?, idUsuario As Integer) As Permisos
        If idPermiso Is Nothing Then
            Return New Permisos With {.PermitirConsultas = True, .PermitirNuevos = True, .PermitirModificaciones = True, .PermitirEliminaciones = True, .PermitirImpresiones = True, .PermitirExportar = True, .OtrosPermisos = True}
        End If
        Dim p = ctx.ExecuteStoreQuery(Of Permisos)("SELECT " & Columnas & " FROM autorizacionesusuarios WHERE idUsuario = {0} AND idPermiso = {1}", idUsuario, idPermiso.Value).FirstOrDefault()
        If p Is Nothing Then
            p = ctx.ExecuteStoreQuery(Of Permisos)("SELECT " & Columnas & " FROM autorizacionesgrupos WHERE idGrupo = (SELECT idGrupo FROM usuarios WHERE idUsuario = {0}) AND idPermiso = {1}", idUsuario, idPermiso.Value).FirstOrDefault()
        End If
        Return If(p, New Permisos)
    End Function

    Public Class Varias

        ''' <summary>
        ''' Dynamic LINQ predicate for free search text. The text is split into words at blanks; a
        ''' word matches when one of CamposTexto contains it or, for a number, when one of
        ''' CamposNumericos equals it. The words are joined with Operador ("and": every word must
        ''' match). Valores receives the values that @0, @1... stand for. The second, fifth and
        ''' seventh arguments are Nothing wherever the project calls this, and are not read.
        ''' </summary>
        Public Shared Function GeneraExpresionBusqueda(Texto As String, Arg2 As Object, CamposNumericos As String(), CamposTexto As String(), Arg5 As Object, ByRef Valores As Object(), Arg7 As Object, Operador As String) As String
            Dim lValores As New List(Of Object)
            Dim Terminos As New List(Of String)
            For Each Palabra In Texto.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                Dim Condiciones = (From c In If(CamposTexto, {}) Select String.Format("({0} != null && {0}.Contains(@{1}))", c, lValores.Count)).ToList()
                lValores.Add(Palabra)
                Dim Numero As Double
                If CamposNumericos IsNot Nothing AndAlso Double.TryParse(Palabra.Replace(",", "."), NumberStyles.Float, CultureInfo.InvariantCulture, Numero) Then
                    Condiciones.AddRange(From c In CamposNumericos Select String.Format("{0} == @{1}", c, lValores.Count))
                    lValores.Add(Numero)
                End If
                Terminos.Add("(" & String.Join(" || ", Condiciones) & ")")
            Next
            Valores = lValores.ToArray()
            Return String.Join(" " & Operador & " ", Terminos)
        End Function

        ''' <summary>A workbook with one sheet: a header row of property names and a row per item.</summary>
        Public Shared Function IEnumerableAExcel(Lista As IEnumerable) As Byte()
            Return ListaIEnumerableAExcel({Lista}, {"Hoja1"})
        End Function

        ''' <summary>A workbook with a sheet per list, named by the name at the same position in Hojas.</summary>
        Public Shared Function ListaIEnumerableAExcel(Listas As IEnumerable(Of IEnumerable), Hojas As IList(Of String)) As Byte()
            Using wb As New XLWorkbook()
                Dim i = 0
                For Each Lista In Listas
                    Dim ws = wb.Worksheets.Add(Hojas(i))
                    i += 1
                    Dim Tipo = Lista.GetType().GetInterfaces().First(Function(t) t.IsGenericType AndAlso t.GetGenericTypeDefinition() Is GetType(IEnumerable(Of ))).GetGenericArguments()(0)
                    Dim Props = Tipo.GetProperties(BindingFlags.Public Or BindingFlags.Instance).Where(Function(p) p.GetIndexParameters().Length = 0).ToArray()
                    For c = 0 To Props.Length - 1
                        ws.Cell(1, c + 1).SetValue(Props(c).Name)
                    Next
                    Dim f = 1
                    For Each Elemento In Lista
                        f += 1
                        For c = 0 To Props.Length - 1
                            Dim v = Props(c).GetValue(Elemento)
                            If v IsNot Nothing Then ws.Cell(f, c + 1).SetValue(v)
                        Next
                    Next
                Next
                Dim ms As New IO.MemoryStream
                wb.SaveAs(ms)
                Return ms.ToArray()
            End Using
        End Function

    End Class

End Class
