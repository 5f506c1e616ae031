' Builds an Excel workbook of policies that had receipts in an earlier period but show no later
' qualifying receipt. Each public method opens its own data context, turns enumeration codes into
' ids and loads receipts and policy data into in-memory lists. It then walks the candidate
' receipts and keeps at most one per policy number and company, and only when the policy has no
' newer receipt and its latest supplement has no FechaBaja. The kept rows are sorted and passed to
' IEnumerableAExcel, and its bytes are returned, or Nothing when no row is kept.
Imports ProcesosEIAC_V5

Public Class CarteraPerdida

    ''' <summary>
    ''' Row for one candidate receipt, filled from the receipt and its policy. Tomador is set only
    ''' when the receipt is kept, and FechaVencimiento only by GeneraExcelCarteraPerdida. Six of the
    ''' fields reach the sheet.
    ''' </summary>
    Private Class ReciboCarteraPerdida
        Public Property idRecibo As String
        Public Property NumeroPoliza As String
        Public Property idCompañia As Integer
        Public Property Compañía As String
        Public Property Ramo As String
        Public Property Tomador As String
        Public Property FechaEfecto As Date
        Public Property FechaVencimiento As Date
        Public Property Observaciones As String
    End Class

    ''' <summary>
    ''' Compares receipts whose FechaEfecto falls in fi..ff shifted back one year against receipts
    ''' in fi..ff itself. A policy with settled receipts in the earlier window but no positive
    ''' receipt in the current window becomes a row.
    ''' </summary>
    Public Shared Function GeneraExcelCarteraPerdidaEF(fi As Date, ff As Date) As Byte()

        Dim Fehca_Incio = fi
        Dim Fehca_Fin = ff

        Try

            ' The context is disposed at End Using even when a Return inside the block leaves
            ' early.
            Using cn As gestionseltefenEntities = gestionseltefenEntities.NuevoContextoCN(False, False, Nothing, True, Nothing)

            'TIPLIQ.LIQUIDACION
            'TIPLIQ.PGDO.CIA
            'TIPLIQ.DEVUELTO
            'TIPLIQ.DESCOBRO
            'CABA.PGO
            'CABA.FP
            'TRC.EX
            'TRC.CX

            'DUR.U
            'Recibos con liquidacion 1ª y menos de fecha de hoy - 1 año

            Dim fi_1ª = Fehca_Incio.AddYears(-1)
            ' Both bounds move back exactly one year, so a range covering March to May selects
            ' receipts effective March to May of the year before. Both ends stay inclusive in the
            ' queries below.
            Dim ff_1ª = Fehca_Fin.AddYears(-1)

            ' Each code is resolved to its id once, so the queries compare integers. First throws
            ' when a code is missing from enumeraciones, and that error leaves through the Catch
            ' below.
            Dim idTipoLiquidacion_1a = (From x In cn.enumeraciones Where x.Codigo = "TIPLIQ.LIQUIDACION").First.idEnumeracion
            Dim idTipoLiquidacion_pgdo = (From x In cn.enumeraciones Where x.Codigo = "TIPLIQ.PGDO.CIA").First.idEnumeracion
            Dim idTipoLiquidacion_Dev = (From x In cn.enumeraciones Where x.Codigo = "TIPLIQ.DEVUELTO").First.idEnumeracion
            Dim idTipoliquidacion_Doble = (From x In cn.enumeraciones Where x.Codigo = "TIPLIQ.DESCOBRO").First.idEnumeracion
            Dim idtiporecibo_pagos = (From x In cn.enumeraciones Where x.Codigo = "CABA.PGO").First.idEnumeracion
            Dim idtiporecibo_Fp = (From x In cn.enumeraciones Where x.Codigo = "CABA.FP").First.idEnumeracion
            Dim idTiporecibo_ex = (From x In cn.enumeraciones Where x.Codigo = "TRC.EX").First.idEnumeracion
            Dim idtiporecibo_cx = (From x In cn.enumeraciones Where x.Codigo = "TRC.CX").First.idEnumeracion

            Dim idtiporecibo_Un = (From x In cn.enumeraciones Where x.Codigo = "DUR.U").First.idEnumeracion

            ' At most one entry per NumeroPoliza and idCompañia pair, because the loop skips a
            ' receipt whose pair is already here.
            Dim listaBajasPoliza_Ini As New List(Of ReciboCarteraPerdida) ' ENVIAR ESTAS PÓLIZAS Y RECIBOS AL COMERCIAL PARA QUE LO DEN PARA CARTERA PERDIDA.

            ' Reads every policy row with no filter, so the grouping below runs in memory over the
            ' whole table.
            Dim Datos_Dur = (From x In cn.polizassg Select x.idPoliza, x.idDuracion, x.idCausaBaja, x.FechaBaja, x.NumeroPoliza, x.idCompania, x.NumeroSuplemento, x.FechaVencimiento).ToList
            ' Groups supplements by NumeroPoliza and idCompania and drops rows without a number.
            ' It keeps the one with the highest NumeroSuplemento, and only when it has no
            ' FechaBaja or its idCausaBaja is the CABA.FP id. With supplements 0, 1 and 2, where 2
            ' has a FechaBaja with another cause, the policy is absent and none of its receipts
            ' can be kept.
            Dim Datos_Dur_1 = Datos_Dur.Where(Function(p) p.NumeroPoliza IsNot Nothing).
                                        GroupBy(Function(p) New With {Key p.NumeroPoliza, Key p.idCompania},
                                                Function(PolizaCia, e) New With {.PolizaCia = PolizaCia, .Gr = e}).
                Select(Function(x) x.Gr.OrderByDescending(Function(Y) Y.NumeroSuplemento).FirstOrDefault).
                Where(Function(X) Not X.FechaBaja.HasValue OrElse (X.idCausaBaja.HasValue AndAlso X.idCausaBaja = idtiporecibo_Fp)).ToList

            ' Tomador comes from vf_recibosextendidos, filtered by the same shifted window and
            ' exclusions as the candidate query, so the lookup in the loop searches receipts
            ' chosen under the same conditions.
            Dim listaTomadores = (From x In cn.vf_recibosextendidos
                                  Where
                                         x.FechaEfecto >= fi_1ª _
                                     And x.FechaEfecto <= ff_1ª _
                                     And x.idTipo <> idTiporecibo_ex _
                                     And x.idTipo <> idtiporecibo_cx _
                                     And x.idDuracion <> idtiporecibo_Un
                                  Select x.idRecibo, x.Tomador).ToList

            ' Candidates are effective in the shifted window and not of type TRC.EX or TRC.CX,
            ' with a policy duration other than DUR.U. Each must be linked to a settlement of type
            ' TIPLIQ.LIQUIDACION or TIPLIQ.PGDO.CIA, or of type TIPLIQ.DEVUELTO when the receipt's
            ' own idCausaBaja is the CABA.PGO id.
            Dim listaRecibos_FE As List(Of ReciboCarteraPerdida) = (From x In cn.recibos
                                                                    Where
                                                                           x.FechaEfecto >= fi_1ª _
                                                                       And x.FechaEfecto <= ff_1ª _
                                                                       And x.idTipo <> idTiporecibo_ex _
                                                                       And x.idTipo <> idtiporecibo_cx _
                                                                       And x.polizassg.idDuracion <> idtiporecibo_Un _
                                                                       And (x.liquidacionescompaniasrecibos.Any(Function(y) y.liquidacionescompanias.idTipoLiquidacion = idTipoLiquidacion_1a Or
                                                                                                                             y.liquidacionescompanias.idTipoLiquidacion = idTipoLiquidacion_pgdo) _
                                                                         Or x.liquidacionescompaniasrecibos.Any(Function(y) y.liquidacionescompanias.idTipoLiquidacion = idTipoLiquidacion_Dev And
                                                                                                                            x.idCausaBaja = idtiporecibo_pagos))
                                                                    Select New ReciboCarteraPerdida With {
                                                                        .NumeroPoliza = x.polizassg.NumeroPoliza,
                                                                        .idRecibo = x.idRecibo,
                                                                        .idCompañia = x.polizassg.idCompania,
                                                                        .Compañía = x.polizassg.companias.Nombre,
                                                                        .Ramo = x.polizassg.ramos.Descripcion,
                                                                        .FechaEfecto = x.FechaEfecto,
                                                                        .Observaciones = x.polizassg.Observaciones
                                                                    }).ToList

            ' Receipts in the requested window itself with TotalRecibo above zero and a duration
            ' other than DUR.U. A policy appearing here counts as continuing, so its earlier
            ' receipts are not reported. Receipt type and settlements are not checked.
            Dim listaRecibos_FV As List(Of ReciboCarteraPerdida) = (From x In cn.recibos
                                                                    Where
                                                                          x.FechaEfecto >= Fehca_Incio _
                                                                      And x.FechaEfecto <= Fehca_Fin _
                                                                        And x.TotalRecibo > 0 _
                                                                        And x.polizassg.idDuracion <> idtiporecibo_Un
                                                                    Select New ReciboCarteraPerdida With {
                                                                        .NumeroPoliza = x.polizassg.NumeroPoliza,
                                                                        .idRecibo = x.idRecibo,
                                                                        .idCompañia = x.polizassg.idCompania,
                                                                        .Compañía = x.polizassg.companias.Nombre,
                                                                        .Ramo = x.polizassg.ramos.Descripcion,
                                                                        .FechaEfecto = x.FechaEfecto,
                                                                        .Observaciones = x.polizassg.Observaciones
                                                                    }).ToList


            ' This cutoff is one year before the run date, not before fi, so the same range run on
            ' different days can give different rows.
            Dim ff_2ª = Today.AddYears(-1)

            ' A receipt is kept only if its policy is not yet in the result and has no receipt in
            ' listaRecibos_FV. Its latest supplement must also be in Datos_Dur_1 and must not be a
            ' DUR.U policy expiring before ff_2ª. The first passing receipt of a policy in query
            ' order wins.
            For Each recibo In listaRecibos_FE
                'RECIBO NO EN cartera perdida (mismo numero poliza y compañia)
                If Not listaBajasPoliza_Ini.Any(Function(X) X.NumeroPoliza = recibo.NumeroPoliza And
                                                            X.idCompañia = recibo.idCompañia) Then
                    ' NumeroPoliza and idCompañia are compared together, so the same number at two
                    ' companies counts as two policies.
                    If Not listaRecibos_FV.Any(Function(x) x.NumeroPoliza = recibo.NumeroPoliza And
                                                           x.idCompañia = recibo.idCompañia) Then
                        ' la póliza está sin baja y con suplemento igual
                        If Datos_Dur_1.Any(Function(x) Not (x.idDuracion = idtiporecibo_Un _
                                                AndAlso x.FechaVencimiento < ff_2ª) _
                                                AndAlso (x.NumeroPoliza = recibo.NumeroPoliza _
                                                And x.idCompania = recibo.idCompañia)) Then
                            ' First needs a row in listaTomadores with this idRecibo. Otherwise it
                            ' throws, and the whole export ends through the Catch.
                            recibo.Tomador = listaTomadores.First(Function(x) x.idRecibo = (recibo.idRecibo)).Tomador
                            listaBajasPoliza_Ini.Add(recibo)
                        End If
                    End If
                End If
            Next

            If listaBajasPoliza_Ini.Count > 0 Then
                ' Rows with the same Compañía and Ramo keep the order in which they were added.
                Dim OrdenarBajasPoliza_Ini = listaBajasPoliza_Ini.OrderBy(Function(x) x.Compañía).ThenBy(Function(x) x.Ramo)
                ' These six columns, in this order, become the sheet's columns. idRecibo and
                ' idCompañia are not exported.
                Dim BajasPoliza_Ini = (From x In OrdenarBajasPoliza_Ini Select x.NumeroPoliza, x.Compañía, x.Ramo, x.Tomador, x.FechaEfecto, x.Observaciones).ToList

                Dim BytesExcel = tsWPF.Utilidades.Varias.IEnumerableAExcel(BajasPoliza_Ini)

                Return BytesExcel

            Else
                ' Nothing, not an empty workbook, means no policy qualified, so callers must check
                ' for it before using the bytes.
                Return Nothing
            End If

            End Using

        Catch ex As Exception

            ' Rewraps any failure with the original message and keeps the original exception as
            ' InnerException.
            Throw New Exception(ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Takes one start date. Candidates are receipts effective from fi that have already expired by
    ''' today, and a policy is dropped when any positive receipt expires 13 months or more after fi.
    ''' </summary>
    Public Shared Function GeneraExcelCarteraPerdida(fi As Date) As Byte()

        Dim Fehca_Incio = fi

        Try

            Using cn As gestionseltefenEntities = gestionseltefenEntities.NuevoContextoCN(False, False, Nothing, True, Nothing)

            'TIPLIQ.LIQUIDACION
            'TIPLIQ.PGDO.CIA
            'TIPLIQ.DEVUELTO
            'TIPLIQ.DESCOBRO
            'TRC.EX
            'TRC.CX

            'DUR.U

            Dim idTipoLiquidacion_1a = (From x In cn.enumeraciones Where x.Codigo = "TIPLIQ.LIQUIDACION").First.idEnumeracion
            ' Same lookups as the range version minus the CABA codes, since this version neither
            ' filters on settlements nor accepts a cancellation cause.
            Dim idTipoLiquidacion_pgdo = (From x In cn.enumeraciones Where x.Codigo = "TIPLIQ.PGDO.CIA").First.idEnumeracion
            Dim idTipoLiquidacion_Dev = (From x In cn.enumeraciones Where x.Codigo = "TIPLIQ.DEVUELTO").First.idEnumeracion
            Dim idTipoliquidacion_Doble = (From x In cn.enumeraciones Where x.Codigo = "TIPLIQ.DESCOBRO").First.idEnumeracion
            Dim idTiporecibo_ex = (From x In cn.enumeraciones Where x.Codigo = "TRC.EX").First.idEnumeracion
            Dim idtiporecibo_cx = (From x In cn.enumeraciones Where x.Codigo = "TRC.CX").First.idEnumeracion

            Dim idtiporecibo_Un = (From x In cn.enumeraciones Where x.Codigo = "DUR.U").First.idEnumeracion

            Dim listaBajasPoliza_Ini As New List(Of ReciboCarteraPerdida) ' ENVIAR ESTAS PÓLIZAS Y RECIBOS AL COMERCIAL PARA QUE LO DEN PARA CARTERA PERDIDA.

            Dim Datos_Dur = (From x In cn.polizassg Select x.idPoliza, x.idDuracion, x.idCausaBaja, x.FechaBaja, x.NumeroPoliza, x.idCompania, x.NumeroSuplemento, x.FechaVencimiento).ToList
            ' Here a latest supplement with any FechaBaja excludes the policy, whatever its
            ' idCausaBaja.
            Dim Datos_Dur_1 = Datos_Dur.Where(Function(p) p.NumeroPoliza IsNot Nothing).
                                        GroupBy(Function(p) New With {Key p.NumeroPoliza, Key p.idCompania},
                                                Function(PolizaCia, e) New With {.PolizaCia = PolizaCia, .Gr = e}).
                Select(Function(x) x.Gr.OrderByDescending(Function(Y) Y.NumeroSuplemento).FirstOrDefault).
                Where(Function(X) Not X.FechaBaja.HasValue).ToList

            ' Extended receipts from fi onward with no upper bound. Besides Tomador, their
            ' NumeroPoliza, idCompania and FechaVencimiento let the loop find a later receipt of
            ' the same policy.
            Dim listaRecibosExtendidos = (From x In cn.vf_recibosextendidos
                                          Where
                                                 x.FechaEfecto >= Fehca_Incio _
                                             And x.idTipo <> idTiporecibo_ex _
                                             And x.idTipo <> idtiporecibo_cx _
                                             And x.idDuracion <> idtiporecibo_Un
                                          Select x.idRecibo, x.Tomador, x.NumeroPoliza, x.idCompania, x.FechaVencimiento).ToList

            ' Candidates are effective on or after fi and expire no later than today, excluding
            ' TRC.EX, TRC.CX and DUR.U. FechaVencimiento is copied because the loop compares it
            ' with other receipts.
            Dim listaRecibos_FE As List(Of ReciboCarteraPerdida) = (From x In cn.recibos
                                                                    Where
                                                                           x.FechaEfecto >= Fehca_Incio _
                                                                       And x.FechaVencimiento <= Today _
                                                                       And x.idTipo <> idTiporecibo_ex _
                                                                       And x.idTipo <> idtiporecibo_cx _
                                                                       And x.polizassg.idDuracion <> idtiporecibo_Un
                                                                    Select New ReciboCarteraPerdida With {
                                                                        .NumeroPoliza = x.polizassg.NumeroPoliza,
                                                                        .idRecibo = x.idRecibo,
                                                                        .idCompañia = x.polizassg.idCompania,
                                                                        .Compañía = x.polizassg.companias.Nombre,
                                                                        .Ramo = x.polizassg.ramos.Descripcion,
                                                                        .FechaEfecto = x.FechaEfecto,
                                                                    .FechaVencimiento = x.FechaVencimiento,
                                                                        .Observaciones = x.polizassg.Observaciones
                                                                    }).ToList


            ' Thirteen months after fi, so a start in January gives a cutoff in February of the
            ' following year.
            Dim ff_2ª = Fehca_Incio.AddMonths(13)

            ' Receipts with a positive total expiring on or after that cutoff, whatever their
            ' FechaEfecto. A policy with one of these counts as still held and is skipped.
            Dim Resultado As List(Of ReciboCarteraPerdida) = (From x In cn.recibos
                                                              Where x.FechaVencimiento >= ff_2ª _
                                                                And x.TotalRecibo > 0 _
                                                                And x.polizassg.idDuracion <> idtiporecibo_Un
                                                              Select New ReciboCarteraPerdida With {.NumeroPoliza = x.polizassg.NumeroPoliza, .idRecibo = x.idRecibo, .idCompañia = x.polizassg.idCompania, .Compañía = x.polizassg.companias.Nombre, .Ramo = x.polizassg.ramos.Descripcion, .FechaEfecto = x.FechaEfecto, .Observaciones = x.polizassg.Observaciones}).ToList

            ' One year before fi, used only in the DUR.U test below.
            Dim fecha_hasta As Date = Fehca_Incio.AddYears(-1)

            ' Same gates as the range version, plus one: the receipt must not have a
            ' later-expiring sibling in listaRecibosExtendidos.
            For Each recibo In listaRecibos_FE
                'RECIBO NO EN cartera perdida (mismo numero poliza y compañia)
                If Not listaBajasPoliza_Ini.Any(Function(X) X.NumeroPoliza = recibo.NumeroPoliza And
                                                            X.idCompañia = recibo.idCompañia) Then
                    If Not Resultado.Any(Function(x) x.NumeroPoliza = recibo.NumeroPoliza And
                                                     x.idCompañia = recibo.idCompañia) Then
                        ' la póliza está sin baja y con suplemento igual
                        If Datos_Dur_1.Any(Function(x) Not (x.idDuracion = idtiporecibo_Un _
                                                AndAlso x.FechaVencimiento < fecha_hasta) _
                                                AndAlso (x.NumeroPoliza = recibo.NumeroPoliza _
                                                And x.idCompania = recibo.idCompañia)) Then
                            ' Rejects the receipt when another receipt of the same policy and
                            ' company expires strictly later. With equal expiry dates neither
                            ' blocks the other, so the first in query order is kept.
                            If Not listaRecibosExtendidos.Any(Function(x) x.NumeroPoliza = recibo.NumeroPoliza _
                                                                  AndAlso x.idCompania = recibo.idCompañia _
                                                                  AndAlso x.idRecibo <> recibo.idRecibo _
                                                                  AndAlso x.FechaVencimiento > recibo.FechaVencimiento) Then

                                ' First throws when no extended row has this idRecibo, which ends
                                ' the export through the Catch.
                                recibo.Tomador = listaRecibosExtendidos.First(Function(x) x.idRecibo = (recibo.idRecibo)).Tomador
                                listaBajasPoliza_Ini.Add(recibo)
                            End If

                        End If
                    End If

                End If
            Next

            ' Same ordering by Compañía then Ramo, same six columns and same Nothing on an empty
            ' result as the range version.
            If listaBajasPoliza_Ini.Count > 0 Then
                Dim OrdenarBajasPoliza_Ini = listaBajasPoliza_Ini.OrderBy(Function(x) x.Compañía).ThenBy(Function(x) x.Ramo)
                Dim BajasPoliza_Ini = (From x In OrdenarBajasPoliza_Ini Select x.NumeroPoliza, x.Compañía, x.Ramo, x.Tomador, x.FechaEfecto, x.Observaciones).ToList

                Dim BytesExcel = tsWPF.Utilidades.Varias.IEnumerableAExcel(BajasPoliza_Ini)

                Return BytesExcel

            Else
                Return Nothing
            End If

            End Using

        Catch ex As Exception

            ' Rewraps failures with the same message and keeps the original as InnerException.
            Throw New Exception(ex.Message, ex)

        End Try

    End Function

End Class
