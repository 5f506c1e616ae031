' Checks how the Entity Framework context is opened, how it saves and reads data, and how it
' caches enumeration ids. The assembly attribute turns off parallel runs for every test in the
' assembly. All of them share one database, the cache test briefly renames an enumeration row, and
' the accounting tests add rows to the same tables.
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ContextoTests

    <Fact>
    Public Sub AbreElContextoGuardaUnaEntidadConSuDireccionYLaLeePorNavegacion()
        Dim id As Integer
        Using bd As New gestionseltefenEntities()
            Dim e = entidades.Createentidades(0, False, True, False, False, False, False)
            e.RazonSocial = "GARCIA LOPEZ, ANA"
            e.CIF = "12345678Z"
            Dim d = direcciones.Createdirecciones(0)
            d.Direccion = "CALLE MAYOR 1"
            e.direcciones.Add(d)
            bd.entidades.AddObject(e)
            bd.SaveChanges()
            id = e.idEntidad
        End Using
        Using bd As New gestionseltefenEntities()
            Dim e = bd.entidades.First(Function(x) x.idEntidad = id)
            Assert.Equal("CALLE MAYOR 1", e.direcciones.Single.Direccion)
            e.RazonSocial = "GARCIA LOPEZ, ANA MARIA"
            ' Only RazonSocial of one entity changed, so GuardarCambios reports one affected row.
            Assert.Equal(1, bd.GuardarCambios())
        End Using
        Using bd As New gestionseltefenEntities()
            Assert.Equal("GARCIA LOPEZ, ANA MARIA", bd.entidades.First(Function(x) x.idEntidad = id).RazonSocial)
        End Using
    End Sub

    <Fact>
    Public Sub AbreElContextoPorNombreDeConexionYPorLaConexionPorDefecto()
        ' Opened by connection name, the context gets a 300-second command timeout and a non-empty
        ' ip.
        Using bd = gestionseltefenEntities.NuevoContextoCN("PRUEBAS")
            Assert.Equal(300, bd.CommandTimeout)
            Assert.False(String.IsNullOrEmpty(bd.ip))
            Assert.True(bd.enumeraciones.Any(Function(x) x.Codigo = "TIPP.CIA"))
        End Using
        Using bd = gestionseltefenEntities.NuevoContextoCN()
            Assert.True(bd.enumeraciones.Any(Function(x) x.Codigo = "TIPP.BA"))
        End Using
        ' An unknown connection name throws InvalidOperationException.
        Assert.Throws(Of InvalidOperationException)(Function() gestionseltefenEntities.NuevoContextoCN("NO EXISTE"))
    End Sub

    <Fact>
    Public Sub LosIdentificadoresDeEnumeracionSeLeenUnaVezPorProceso()
        Dim esperado As Integer
        Using bd As New gestionseltefenEntities()
            esperado = bd.enumeraciones.First(Function(x) x.Codigo = "CABA.SUST").idEnumeracion
        End Using
        Assert.Equal(esperado, gestionseltefenEntities.CabaSust())
        Using bd As New gestionseltefenEntities()
            ' The code is renamed in the database, yet CabaSust still returns the id it read
            ' before, so it is not read again in this process. Finally puts the code back for the
            ' other tests.
            bd.ExecuteStoreCommand("UPDATE enumeraciones SET Codigo = {0} WHERE Codigo = {1}", "CABA.SUST.X", "CABA.SUST")
            Try
                Assert.Equal(esperado, gestionseltefenEntities.CabaSust())
            Finally
                bd.ExecuteStoreCommand("UPDATE enumeraciones SET Codigo = {0} WHERE Codigo = {1}", "CABA.SUST", "CABA.SUST.X")
            End Try
        End Using
    End Sub

End Class
