Imports System.ServiceModel
Imports bdGestionSeltefen.RSAvant2
Imports Xunit

Public Class AvantTests

    <Fact>
    Public Sub ElClienteLlamaAlServicioAvant()
        Dim servicio As New AvantService.AvantStandIn("http://127.0.0.1:8089/avant", "usuario1", "clave1", "1:10:SEAT;1:11:RENAULT;2:20:YAMAHA")
        servicio.Start()
        Try
            Dim cliente As New AvantIntegration2_72Client(New BasicHttpBinding(), New EndpointAddress("http://127.0.0.1:8089/avant"))
            Assert.Equal("hola", cliente.echoDummy(New echoDummyRequest With {.request = "hola"}).response)

            Dim marcas = cliente.getBrands(New getBrandsRequest With {.authentication = New Authentication With {.user = "usuario1", .key = "clave1"}, .category = 1})
            Assert.Equal("OK", marcas.code)
            ' Category 1 returns SEAT and RENAULT in that order but not YAMAHA, whose entry starts
            ' with 2.
            Assert.Equal({"SEAT", "RENAULT"}, DirectCast(marcas.Item, VehicleBrandsList).brand.Select(Function(b) b.name).ToArray())

            Dim denegado = cliente.getBrands(New getBrandsRequest With {.authentication = New Authentication With {.user = "usuario1", .key = "otra"}, .category = 1})
            Assert.Equal("ERROR", denegado.code)
            cliente.Close()
        Finally
            servicio.Stop()
        End Try
    End Sub

End Class
