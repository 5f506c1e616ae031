Imports bdGestionSeltefen

' Opens a context on the connection "PRUEBAS" of Conexiones.xml and lists the payment types
' with the id that the receipt logic caches for company collection.
Module Program

    Sub Main()
        Using bd = gestionseltefenEntities.NuevoContextoCN("PRUEBAS")
            Console.WriteLine("Conectado desde " & bd.ip)
            For Each tipo In bd.enumeraciones.Where(Function(x) x.gruposenumeraciones.Grupo = "TIPP").OrderBy(Function(x) x.Codigo)
                Console.WriteLine(tipo.Codigo & vbTab & tipo.Descripcion)
            Next
        End Using
        Console.WriteLine("Cobro por la compañía: " & gestionseltefenEntities.TipoPagoCia())
    End Sub

End Module
