' Flattens each row of entidades into a ve_entidades view row, turning the principal address, its
' municipality and its province into plain strings with empty-string fallbacks, and returns the
' result as a query.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Linq

Partial Public Class gestionseltefenEntities
    Inherits System.Data.Entity.Core.Objects.ObjectContext
    Implements tsWPF.ItsObjectContext

    ''' <summary>
    ''' The result is a deferred query, so nothing is read until a caller enumerates it, and any
    ''' filter or ordering the caller adds is composed onto this projection.
    ''' </summary>
    Public Function Obtiene_ve_entidades() As IQueryable(Of ve_entidades)

        ' Direccion is empty when idDireccionPrincipal has no value. Poblacion and Provincia also
        ' need a non-empty CodigoMunicipio. For example, a principal address with CodigoMunicipio
        ' "" keeps its Direccion text but yields "" for both Poblacion and Provincia.
        Return From x In entidades _
                 Select New ve_entidades With {.idEntidad = x.idEntidad, _
                                               .CIF = x.CIF, _
                                               .Direccion = If(x.idDireccionPrincipal.HasValue, x.direcciones1.Direccion, ""), _
                                               .Poblacion = If(x.idDireccionPrincipal.HasValue AndAlso (x.direcciones1.CodigoMunicipio <> ""), x.direcciones1.municipios.Nombre, ""), _
                                               .Provincia = If(x.idDireccionPrincipal.HasValue AndAlso (x.direcciones1.CodigoMunicipio <> ""), x.direcciones1.municipios.provincias.Nombre, ""), _
                                               .email = x.Email, _
                                               .RazonSocial = x.RazonSocial, _
                                               .FechaNacimiento = x.FechaNacimiento, _
                                               .Telefono1 = x.Telefono1, _
                                               .EsClienteSA = x.EsClienteSA, _
                                               .EsClienteSG = x.EsClienteSG, _
                                               .EsContrarioSiniestro = x.EsContrarioSiniestro, _
                                               .EsTaller = x.EsTaller}

    End Function

End Class
