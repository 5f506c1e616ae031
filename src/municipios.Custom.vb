' Adds display text for a municipality and two lookups from a code to text, backed by a shared
' list that is filled from the database, provinces included, on first use. Each lookup searches
' the list and, on a miss, queries the single row and appends it, so later calls for that code are
' answered from memory.
Partial Public Class municipios

    ''' <summary>
    ''' Nothing until a lookup first loads every row; after that the lookups only add to it.
    ''' </summary>
    Public Shared ListaPoblaciones As List(Of municipios)

    ''' <summary>
    ''' Obtiene en formato texto la poblacion y provincia del municipio.
    ''' </summary>
    Public ReadOnly Property PoblacionYProvincia As String
        Get
            Try
                ' A name equal to its province name shows once instead of as "X (X)"; any
                ' exception, such as a missing province, yields an empty string.
                If Nombre = provincias.Nombre Then Return Nombre
                Return Nombre & " (" & provincias.Nombre & ")"
            Catch ex As Exception
                Return ""
            End Try

        End Get
    End Property

    Public Shared Function ObtienePoblacion(CodigoPoblacion As String) As String

        If ListaPoblaciones Is Nothing Then
            Using db As New gestionseltefenEntities
                ListaPoblaciones = db.municipios.Include(NameOf(provincias)).ToList
            End Using
        End If
        If ListaPoblaciones.Any(Function(x) x.CodigoMunicipio = CodigoPoblacion) Then

            Return ListaPoblaciones.First(Function(x) x.CodigoMunicipio = CodigoPoblacion).Nombre
        Else
            Dim mun As municipios
            Using db As New gestionseltefenEntities
                mun = db.municipios.Include(NameOf(provincias)).FirstOrDefault(Function(x) x.CodigoMunicipio = CodigoPoblacion)
            End Using
            If mun IsNot Nothing Then
                ListaPoblaciones.Add(mun)
                Return mun.Nombre
            Else
                ' Unknown codes are not cached, so each repeat call for them queries the database
                ' again.
                Return ""
            End If

        End If

    End Function

    Public Shared Function ObtieneProvincia(CodigoPoblacion As String) As String

        If ListaPoblaciones Is Nothing Then
            Using db As New gestionseltefenEntities
                ListaPoblaciones = db.municipios.Include(NameOf(provincias)).ToList
            End Using
        End If
        If ListaPoblaciones.Any(Function(x) x.CodigoMunicipio = CodigoPoblacion) Then
            ' Include loaded the province with the row, so reading it works after the context is
            ' disposed.
            Return ListaPoblaciones.First(Function(x) x.CodigoMunicipio = CodigoPoblacion).provincias.Nombre
        Else
            Dim mun As municipios
            Using db As New gestionseltefenEntities
                mun = db.municipios.Include(NameOf(provincias)).FirstOrDefault(Function(x) x.CodigoMunicipio = CodigoPoblacion)
            End Using
            If mun IsNot Nothing Then
                ListaPoblaciones.Add(mun)
                Return mun.provincias.Nombre
            Else
                Return ""
            End If

        End If

    End Function

End Class
