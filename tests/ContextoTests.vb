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
            Assert.Equal(1, bd.GuardarCambios())
        End Using
        Using bd As New gestionseltefenEntities()
            Assert.Equal("GARCIA LOPEZ, ANA MARIA", bd.entidades.First(Function(x) x.idEntidad = id).RazonSocial)
        End Using
    End Sub

End Class
