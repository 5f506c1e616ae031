' Extends the entity context with helpers for municipality and postal-code rows, a word-overlap
' similarity score, a save wrapper and a receipt query. CrearNuevoMunicipio opens its own context
' and derives the next municipality code in a province from the highest existing code. It saves
' that municipality, then links it to the postal code. CrearNuevoCodigoPostal makes only that
' link, skipping pairs that already exist. The save wrapper and the receipt query run on this
' instance rather than on a separate context.
Imports System.ServiceModel
Imports System.Web.HttpUtility
Imports System.Data.Entity.Core.EntityClient
Imports System.IO.Compression
Imports System.Data.Entity.Core.Objects.SqlClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity
Imports tsl5.Extensiones.StringExtensions

Partial Public Class gestionseltefenEntities
    Inherits System.Data.Entity.Core.Objects.ObjectContext
    Implements tsWPF.ItsObjectContext

    Private Shared Function CrearNuevoMunicipio(ByVal CodigoPostal As String,
                                                ByVal Municipio As String) As String
        ' A name that NothingAVacio turns into an empty string returns an empty code, and no row
        ' is written.
        If Municipio.NothingAVacio = "" Then Return ""
        Dim acl As String
        ' A separate context keeps these inserts and saves apart from any pending changes on the
        ' caller's context.
        Using Ct As gestionseltefenEntities = NuevoContexto(False, False, True, Nothing, True, Nothing)
        Dim mo As New municipios()

        ' The province is the first two characters of the postal code, so a shorter postal code
        ' makes Substring throw.
        acl = CodigoPostal.Substring(0, 2)

        ' First throws when the province has no municipalities yet.
        Dim m = (From x As municipios In Ct.municipios Where
                     x.CodigoProvincia = acl Order By x.CodigoMunicipio Descending).First

        Dim c As Char = "A"
        Dim n As Integer = 0
        ' Codes are two province characters, a series character and two digits. A digit in the
        ' series position starts a new series at A00. Otherwise the number goes up by one, so
        ' 28B07 becomes 28B08, and 28B99 reaches 100 and becomes 28C00.
        If "0123456789".Contains(m.CodigoMunicipio.Substring(2, 1)) Then
            c = "A"
            n = 0
        Else
            c = m.CodigoMunicipio.Substring(2, 1)
            n = Integer.Parse(m.CodigoMunicipio.Substring(3)) + 1
            If n > 99 Then
                c = ChrW(AscW(c) + 1)
                n = 0
            End If
        End If

        With mo
            .CodigoProvincia = acl
            .Nombre = Municipio
            ' For example, province 28 with series A and number 5 gives 28A05.
            .CodigoMunicipio = acl & c & n.ToString.PadLeft(2, "0")
        End With

        Ct.municipios.AddObject(mo)
        ' The municipality is saved first so that its code exists before the postal-code row
        ' refers to it.
        Ct.SaveChanges()

        ' The check prevents a second row for the same postal code and municipality pair.
        If Ct.codigospostales.Where(Function(x) x.CodigoMunicipio = mo.CodigoMunicipio _
                                        And x.CodigoPostal = CodigoPostal).Count = 0 Then

            Dim cp As New codigospostales
            With cp
                .CodigoPostal = CodigoPostal
                .CodigoMunicipio = mo.CodigoMunicipio
            End With
            Ct.codigospostales.AddObject(cp)
            Ct.SaveChanges()
        End If

        Return mo.CodigoMunicipio
        End Using
    End Function

    Private Shared Sub CrearNuevoCodigoPostal(ByVal CodigoPostal As String,
                                              ByVal CodigoMunicipio As String)
        Using Ct As gestionseltefenEntities = NuevoContexto(False, False, True, Nothing, True, Nothing)

        ' The insert happens only when the pair is absent, so calling this again with the same
        ' arguments changes nothing.
        If Not (From x As codigospostales In Ct.codigospostales
                Where x.CodigoMunicipio = CodigoMunicipio And
            x.CodigoPostal = CodigoPostal).Any Then
            Dim cp As New codigospostales()
            With cp
                .CodigoPostal = CodigoPostal
                .CodigoMunicipio = CodigoMunicipio
            End With
            Ct.codigospostales.AddObject(cp)
            Ct.SaveChanges()
        End If
        End Using
    End Sub

    ' COMPARA DOS CADENAS DE CARACTERES Y DEVUELVE UN PORCENTAJE DE SEMEJANZA BASADO EN LAS PALABRAS
    ''' <summary>
    ''' Devuelve el porcentaje de semejanza entre dos cadenas
    ''' </summary>
    ''' <param name="Cadena1">Cadena 1</param>
    ''' <param name="Cadena2">Cadena 2</param>
    ''' <returns>Porcentaje de semejanza entre las dos cadenas</returns>
    ''' <remarks>
    ''' Para compararla busca a cada palabra de la Cadena1 en la Cadena2 y a cada palabra de
    ''' Cadena2 en Cadena1. Para ello hay que pasar las dos cadenas a minúsculas
    ''' </remarks>
    Private Shared Function ComparaPalabras(ByVal Cadena1 As String, ByVal Cadena2 As String) As Double
        Try
            ' Both strings are lowercased, accents are stripped and punctuation is removed or
            ' turned into spaces, so words compare by plain text.
            Cadena1 = Cadena1.ToLower.Replace("á", "a").Replace("é", "e").Replace("í", "i").Replace("ó", "o").Replace("ú", "u").Replace("Ñ", "ñ").Replace("(", " ").Replace(")", " ").Replace("""", "").Replace("-", " ").Replace(",", "").Trim()
            Cadena2 = Cadena2.ToLower.Replace("á", "a").Replace("é", "e").Replace("í", "i").Replace("ó", "o").Replace("ú", "u").Replace("Ñ", "ñ").Replace("(", " ").Replace(")", " ").Replace("""", "").Replace("-", " ").Replace(",", "").Trim()

            Dim cs1() As String = Cadena1.Split(" ")
            Dim coincidencias1 = From X As String In cs1 Where X <> ""
            Dim cs2() As String = Cadena2.Split(" ")
            Dim coincidencias2 = From X As String In cs2 Where X <> ""
            Dim i As Integer = 0
            ' Shared words are counted in both directions, so each shared word adds two to i, and
            ' repeated words count once per occurrence.
            For Each s As String In coincidencias1
                If coincidencias2.Contains(s) Then
                    i += 1
                End If
            Next
            For Each s As String In coincidencias2
                If coincidencias1.Contains(s) Then
                    i += 1
                End If
            Next

            ' For example, "calle mayor" against "mayor" gives i = 2 over 3 words, about 66.67.
            ' Two strings with no words give 0/0, which is NaN in Double.
            Return i * 100 / (coincidencias1.Count() + coincidencias2.Count())

        Catch ex As Exception
            ' The exception is rethrown with the same message and the original kept as its inner
            ' exception.
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    Public Function GuardarCambios() As Integer Implements tsWPF.ItsObjectContext.GuardarCambios
        Try
            Return Me.SaveChanges()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    Public Function ObtieneRecibosPendientesDescobro() As List(Of vf_recibosextendidos)
        Dim ctx As gestionseltefenEntities = Me
        ' Each id is looked up by its enumeration code, and First throws if a code is missing.
        Dim idEstadoRecibo = (From x In ctx.enumeraciones
                              Where x.Codigo = "CABA.DES").First.idEnumeracion
        Dim idTipoLiquidacionDescobro = (From x In ctx.enumeraciones
                                         Where x.Codigo = "TIPLIQ.DESCOBRO").First.idEnumeracion
        Dim idTipoLiquidacionLiquidacion = (From x In ctx.enumeraciones
                                            Where x.Codigo = "TIPLIQ.LIQUIDACION").First.idEnumeracion


        ' This selects receipts listed in a liquidation-type settlement whose causa de baja is
        ' CABA.DES and that have no descobro-type settlement. The left join plus "dc Is Nothing"
        ' does the exclusion. A receipt found in several liquidation settlements appears once per
        ' settlement.
        Dim consulta = From lc In ctx.liquidacionescompaniasrecibos
                       Where lc.liquidacionescompanias.idTipoLiquidacion = idTipoLiquidacionLiquidacion And
                             lc.recibos.idCausaBaja = idEstadoRecibo
                       From dc In ctx.liquidacionescompaniasrecibos.Where(Function(dl) dl.idRecibo = lc.idRecibo And
                                      dl.liquidacionescompanias.idTipoLiquidacion = idTipoLiquidacionDescobro).DefaultIfEmpty()
                       Where dc Is Nothing
                       From re In ctx.vf_recibosextendidos.Where(Function(x) x.idRecibo = lc.idRecibo)
                       Select re

        ' ToList runs the query against the database and returns the matching extended receipt
        ' rows.
        Return consulta.ToList
    End Function


End Class
