''' <summary>Rows that the tests insert into the test database.</summary>
Module BaseDatosPruebas

    ''' <summary>Runs an INSERT with parameters {0}, {1}... and returns the new id.</summary>
    Function Inserta(Sql As String, ParamArray Valores As Object()) As Integer
        Using bd As New gestionseltefenEntities()
            Return CInt(bd.ExecuteStoreQuery(Of Long)(Sql & "; SELECT CAST(LAST_INSERT_ID() AS SIGNED)", Valores).First)
        End Using
    End Function

    ''' <summary>The id of the enumeration with the given code.</summary>
    Function IdEnumeracion(Codigo As String) As Integer
        Using bd As New gestionseltefenEntities()
            Return bd.enumeraciones.First(Function(x) x.Codigo = Codigo).idEnumeracion
        End Using
    End Function

    ''' <summary>A value that no other test uses.</summary>
    Function Unico() As String
        Return Guid.NewGuid.ToString("N").Substring(0, 10).ToUpper
    End Function

End Module
