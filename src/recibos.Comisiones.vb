' Builds the commission breakdown of one receipt, one row per concept, and works out each
' commission as a percentage of its base. The three percentage properties divide a commission by
' its base and round to two decimals away from zero, returning 0 when the base is missing or zero.
' ObtieneDatosComisiones reads those properties and the receipt's amounts to fill five
' DatoComision rows in a fixed order: Prima Neta, Recargos Externos, Consorcio, AGENTE, SELTEFEN.
' Only the Prima Neta row compares the gross commission with a separately stored expected
' commission.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Xml.Serialization
Imports tsl5.Extensiones

Partial Public Class recibos
    Inherits EntityObject

#Region "Gestión de Datos"
    Public ReadOnly Property PorcentajeComisionRecargoExterno As Double
        Get
            ' The Nothing test runs first, so the comparison and .Value below only ever see a
            ' present amount.
            If RecargoExterno Is Nothing Then Return 0
            If RecargoExterno = 0 OrElse SeltefenRecargoExterno Is Nothing OrElse SeltefenRecargoExterno = 0 Then Return 0

            ' For example, 12.50 of external surcharge over a surcharge of 50.00 gives 12.50 * 100
            ' / 50 = 25.00.
            Return Math.Round(SeltefenRecargoExterno.Value * 100 / RecargoExterno.Value, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public ReadOnly Property PorcentajeComisionConsorcio As Double
        Get
            If Consorcio Is Nothing Then Return 0
            ' A zero base is caught here so the division below never divides by zero, and a
            ' missing or zero commission also gives 0.
            If Consorcio = 0 OrElse SeltefenComisionConsorcio Is Nothing OrElse SeltefenComisionConsorcio = 0 Then Return 0

            Return Math.Round(SeltefenComisionConsorcio.Value * 100 / Consorcio.Value, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public ReadOnly Property PorcentajeComisionSeltefen As Double
        Get
            ' Unlike the two properties above, a zero SeltefenComisionTotal is not caught here and
            ' simply computes to 0.
            If TotalComision Is Nothing OrElse TotalComision = 0 OrElse SeltefenComisionTotal Is Nothing Then Return 0

            ' For example, 30.00 out of a total of 120.00 gives 25.00, and 1 out of 3 gives
            ' 33.333…, which rounds to 33.33.
            Return Math.Round(SeltefenComisionTotal.Value * 100 / TotalComision.Value, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public Function ObtieneDatosComisiones() As List(Of DatoComision)
        Try
            ' Amounts are read with .Value everywhere except Sobrecomision, which goes through
            ' NothingA0. A Nullable whose value is Nothing makes .Value throw, and the Catch below
            ' rethrows that.
            Dim DatosComisiones As New List(Of DatoComision), Item As DatoComision

            '----------------------------------------------------------
            '---   Prima Neta
            '----------------------------------------------------------
            Item = New DatoComision
            With Item
                .Concepto = "Prima Neta"
                ' The base is the net premium adjusted by the bonus or surcharge. For example,
                ' 1000.00 + (-50.00) = 950.00.
                .Base = Math.Round(PrimaNeta.Value + BonificacionORecargo.Value, 2, MidpointRounding.AwayFromZero)
                .Porcentaje = Math.Round(PorcentajeReciboPrimaNeta.Value, 2, MidpointRounding.AwayFromZero)
                .ComisionBruta = Math.Round(ComisionReciboPrimaNeta.Value, 2, MidpointRounding.AwayFromZero)
                .Sobrecomision = Math.Round(Sobrecomision.NothingA0, 2, MidpointRounding.AwayFromZero)
                .TotalComision = Math.Round(TotalComision.Value, 2, MidpointRounding.AwayFromZero)
                .PorcentajeComisionPrevista = Math.Round(PorcentajeComisionPrevista.Value, 2, MidpointRounding.AwayFromZero)
                .ComisionPrevista = Math.Round(ComisionPrevista.Value, 2, MidpointRounding.AwayFromZero)
                ' The rounded gross commission is compared with the stored expected commission.
                ' For example, 95.00 - 90.00 = 5.00.
                .Diferencia = Math.Round(.ComisionBruta - ComisionPrevista.Value, 2, MidpointRounding.AwayFromZero)
            End With
            DatosComisiones.Add(Item)

            '----------------------------------------------------------
            '---   Recargos Externos
            '----------------------------------------------------------
            Item = New DatoComision
            With Item
                .Concepto = "Recargos Externos"
                .Base = Math.Round(RecargoExterno.Value, 2, MidpointRounding.AwayFromZero)
                ' The property has already rounded to two decimals, so rounding again leaves the
                ' value unchanged.
                .Porcentaje = Math.Round(Me.PorcentajeComisionRecargoExterno, 2, MidpointRounding.AwayFromZero)
                .Sobrecomision = 0
                .TotalComision = Math.Round(SeltefenRecargoExterno.Value, 2, MidpointRounding.AwayFromZero)
                .ComisionBruta = Math.Round(.TotalComision, 2, MidpointRounding.AwayFromZero)
                .PorcentajeComisionPrevista = .Porcentaje
                ' The expected commission is copied from the total, so this row's Diferencia is
                ' always 0.
                .ComisionPrevista = .TotalComision
                .Diferencia = Math.Round(.TotalComision - .ComisionPrevista, 2, MidpointRounding.AwayFromZero)
            End With
            DatosComisiones.Add(Item)

            '----------------------------------------------------------
            '---   Consorcio
            '----------------------------------------------------------
            Item = New DatoComision
            With Item
                .Concepto = "Consorcio"
                .Base = Math.Round(Consorcio.Value, 2, MidpointRounding.AwayFromZero)
                .Porcentaje = Math.Round(Me.PorcentajeComisionConsorcio, 2, MidpointRounding.AwayFromZero)
                .Sobrecomision = 0
                .TotalComision = Math.Round(SeltefenComisionConsorcio.Value, 2, MidpointRounding.AwayFromZero)
                .ComisionBruta = Math.Round(.TotalComision, 2, MidpointRounding.AwayFromZero)
                .PorcentajeComisionPrevista = .Porcentaje
                ' As with external surcharges, the expected amount equals the total, so Diferencia
                ' is 0.
                .ComisionPrevista = .TotalComision
                .Diferencia = Math.Round(.TotalComision - .ComisionPrevista, 2, MidpointRounding.AwayFromZero)
            End With
            DatosComisiones.Add(Item)

            '----------------------------------------------------------
            '---   Agente
            '----------------------------------------------------------
            Item = New DatoComision
            With Item
                .Concepto = "AGENTE"
                .Base = Math.Round(BaseComisionAgente.Value, 2, MidpointRounding.AwayFromZero)
                ' The agent's base, percentage and amount are taken as stored on the receipt
                ' rather than derived from each other.
                .Porcentaje = Math.Round(PorcentajeComisionAgente.Value, 2, MidpointRounding.AwayFromZero)
                .Sobrecomision = 0
                .TotalComision = Math.Round(ComisionAgente.Value, 2, MidpointRounding.AwayFromZero)
                .ComisionBruta = Math.Round(.TotalComision, 2, MidpointRounding.AwayFromZero)
                .PorcentajeComisionPrevista = .Porcentaje
                .ComisionPrevista = .TotalComision
                .Diferencia = Math.Round(.TotalComision - .ComisionPrevista, 2, MidpointRounding.AwayFromZero)
            End With
            DatosComisiones.Add(Item)

            '----------------------------------------------------------
            '---   SELTEFEN
            '----------------------------------------------------------
            Item = New DatoComision
            With Item
                .Concepto = "SELTEFEN"
                ' The base is the receipt's whole commission, so Porcentaje matches
                ' PorcentajeComisionSeltefen.
                .Base = Math.Round(TotalComision.Value, 2, MidpointRounding.AwayFromZero)
                .Porcentaje = Math.Round(Me.PorcentajeComisionSeltefen, 2, MidpointRounding.AwayFromZero)
                .ComisionBruta = Math.Round(SeltefenComisionTotal.Value, 2, MidpointRounding.AwayFromZero)
                .Sobrecomision = Math.Round(Sobrecomision.NothingA0, 2, MidpointRounding.AwayFromZero)
                ' The overcommission is added to SELTEFEN's share. For example, 30.00 + 5.00 =
                ' 35.00.
                .TotalComision = Math.Round(SeltefenComisionTotal.Value + Sobrecomision.NothingA0, 2, MidpointRounding.AwayFromZero)
                .PorcentajeComisionPrevista = .Porcentaje
                .ComisionPrevista = .TotalComision
                ' ComisionPrevista equals TotalComision here, so Diferencia comes out as minus the
                ' overcommission. For example, 30.00 - 35.00 = -5.00.
                .Diferencia = Math.Round(.ComisionBruta - .ComisionPrevista, 2, MidpointRounding.AwayFromZero)
            End With
            DatosComisiones.Add(Item)

            ' Callers get the rows in the order they were added.
            Return DatosComisiones
        Catch ex As Exception
            ' Any failure, including a missing amount read with .Value, surfaces as a plain
            ' Exception with the same message. The original exception is kept as InnerException.
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

#End Region

End Class
