' Adds computed and display members to the received invoice. idProveedor_Nulable shows a 0
' supplier id as Nothing, and the CuotaIVA values and ImportePendiente are rounded to two decimals
' with halves away from zero. FicheroAdjuntoTMP mirrors the NombreFichero of ficheros1. The
' entity's setters raise no events for these computed members, so RefrescaExtensiones must be
' called after their inputs change.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports tsl5.Extensiones
Partial Class facturasrecibidas
    Private _FicheroAdjuntoTMP As String

    Public Property idProveedor_Nulable As Integer?
        Get
            If idProveedor = 0 Then Return Nothing
            Return idProveedor
        End Get
        Set(value As Integer?)
            ' Nothing leaves idProveedor unchanged, yet the notification is still raised.
            If value IsNot Nothing Then idProveedor = value
            Me.OnPropertyChanged("idProveedor_Nulable")
        End Set
    End Property


    Public ReadOnly Property CuotaIVA1 As Double?
        Get
            ' Only the percentage is tested, so the base must hold a value whenever it does. For
            ' example, base 200 at 21 gives 42, and 0.25 at 50 gives 0.13.
            If Not PorcentajeIVA1 Is Nothing Then Return Math.Round(CDbl(BaseImponible1 * PorcentajeIVA1 / 100.0), 2, MidpointRounding.AwayFromZero) Else Return Nothing
        End Get
    End Property

    Public ReadOnly Property CuotaIVA2 As Double?
        Get
            If Not PorcentajeIVA2 Is Nothing Then Return Math.Round(CDbl(BaseImponible2 * PorcentajeIVA2 / 100.0), 2, MidpointRounding.AwayFromZero) Else Return Nothing
        End Get
    End Property

    Public ReadOnly Property CuotaIVA3 As Double?
        Get
            If Not PorcentajeIVA3 Is Nothing Then Return Math.Round(CDbl(BaseImponible3 * PorcentajeIVA3 / 100.0), 2, MidpointRounding.AwayFromZero) Else Return Nothing
        End Get
    End Property
    Public ReadOnly Property ImportePendiente As Double
        Get
            Return Math.Round(TotalFactura - ImportePagado, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    Public Overloads Property FicheroAdjuntoTMP As String
        Get
            ' The getter also refreshes the cached field. With no ficheros1 it returns "" whatever
            ' the setter stored.
            If ficheros1 IsNot Nothing Then
                _FicheroAdjuntoTMP = ficheros1.NombreFichero
                Return _FicheroAdjuntoTMP
            Else
                Return ""
            End If
        End Get
        Set(value As String)
            ' Nothing also counts as here, since VB string comparison treats Nothing and "" alike;
            ' either one detaches ficheros1.
            If value = "" Then
                If ficheros1 IsNot Nothing Then ficheros1 = Nothing
            End If
            _FicheroAdjuntoTMP = value
            Me.OnPropertyChanged("FicheroAdjuntoTMP")
        End Set
    End Property

    Public Overloads Sub RefrescaExtensiones()
        Me.OnPropertyChanged("CuotaIVA1")
        Me.OnPropertyChanged("CuotaIVA2")
        Me.OnPropertyChanged("CuotaIVA3")
        Me.OnPropertyChanged("ImportePendiente")
    End Sub

End Class
