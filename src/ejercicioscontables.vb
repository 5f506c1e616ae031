' Models an accounting period (ejercicio) as an Entity Framework entity, with start and end dates,
' an opening timestamp and an optional closing date, linked to a company, its entries (asientos)
' and its accounts (cuentas). ObtieneidEjercicioAbierto finds the open period that covers a date.
' When it finds none, it refuses closed periods and implausible dates; otherwise it calls
' AbreEjercicio, which saves a calendar-year period and then runs CopiaCuentas. CopiaCuentas
' copies the account tree from the latest earlier period through CopiaCuenta. A period counts as
' open exactly when FechaCierre has no value. Each scalar setter reports the change before and
' after writing, so the object context tracks it.
Option Strict On
Option Explicit On
Imports System.Linq
Imports tsl5.Extensiones

''' <summary>
''' Maps the class to the ejercicioscontables entity type of the gestionseltefenModel model;
''' IsReference keeps object identity under data-contract serialization, so the back-references from
''' related entities do not recurse.
''' </summary>
<Global.System.Serializable()>
<Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="ejercicioscontables")>
<Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)>
Public Class ejercicioscontables
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject

    ''' <summary>
    ''' Backing fields for the mapped scalar properties; write them only through the properties, or
    ''' the object context will not see the change.
    ''' </summary>
    Private _idEjercicio As Integer
    Private _FechaInicio As Date
    Private _FechaFin As Date
    Private _FechaApertura As Date
    ''' <summary>
    ''' Nothing here is what every query in this class treats as an open period.
    ''' </summary>
    Private _FechaCierre As Nullable(Of Date)
    Private _idEmpresa As Integer
    Private _NivelesCuentas As String
    Private _Descripcion As String

    ''' <summary>
    ''' Returns the id of the open period that contains Fecha, and creates one when no period of any
    ''' kind covers it. The checks run in order: open period, then closed period (error), then date
    ''' plausibility, then creation.
    ''' </summary>
    Public Shared Function ObtieneidEjercicioAbierto(ByVal Fecha As Date) As Integer
        '
        '   Busca el ejercicio de la fecha indicada
        '
        Dim Ejercicio As ejercicioscontables
        ' The context lives only inside this Using block; only the integer id leaves it, and
        ' AbreEjercicio works on this same context.
        Using bd As gestionseltefenEntities = gestionseltefenEntities.NuevoContexto(False, False, True, Nothing, True, Nothing)
        ' Both bounds are inclusive and are compared as full date-times, so a Fecha with a time of
        ' day on the last day falls after a midnight FechaFin such as the one AbreEjercicio sets.
        ' With no ordering, overlapping open periods give no fixed winner.
        Ejercicio = (From x In bd.ejercicioscontables Where x.FechaInicio <= Fecha And x.FechaFin >= Fecha And x.FechaCierre.HasValue = False).FirstOrDefault
        If Ejercicio Is Nothing Then
            '
            '   No existe un ejercicio abierto para la fecha indicada. Si no existe un ejercicio (abierto o cerrado) válido, lo creamos:
            '
            Ejercicio = (From x In bd.ejercicioscontables
                         Where x.FechaInicio <= Fecha And x.FechaFin >= Fecha And x.FechaCierre.HasValue).FirstOrDefault
            ' A closed period that covers the date ends in the exception below, because posting
            ' into a closed period is refused rather than reopened.
            If Ejercicio Is Nothing Then
                '
                '   No hay un ejercicio válido. Comprobamos si la fecha es "razonable":
                '
                If Today.Subtract(Fecha).TotalDays > 365 OrElse Fecha.Subtract(Today).TotalDays > 60 Then
                    Throw New Exception("La fecha del ejercicio " & Fecha.ToShortDateString & " parece incorrecta")
                End If
                ' By the time AbreEjercicio returns, it has saved the new period and copied the
                ' accounts.
                Ejercicio = AbreEjercicio(bd, Fecha)
                Return Ejercicio.idEjercicio
            Else
                Throw New Exception("El ejercicio está cerrado")
            End If
        Else
            Return Ejercicio.idEjercicio
        End If
        End Using
    End Function
    ''' <summary>
    ''' A period running from 1 January to 31 December reads as the company name plus the start
    ''' year. Any other range gives the company name plus both dates in full through ToString, time
    ''' included. The related empresascontables must resolve to an entity, or RazonSocial cannot be
    ''' read.
    ''' </summary>
    Public ReadOnly Property DescripcionExtendida As String
        Get
            If (Me.FechaInicio.Month = 1 And Me.FechaInicio.Day = 1 And Me.FechaFin.Month = 12 And Me.FechaFin.Day = 31) Then
                Return empresascontables.RazonSocial & " " & Me.FechaInicio.Year.ToString
            Else
                Return empresascontables.RazonSocial & " " & Me.FechaInicio.ToString & " " & Me.FechaFin.ToString
            End If
        End Get
    End Property
    ''' <summary>
    ''' Enumerates the related asientos in memory and returns the first one whose Tipo is 1, or
    ''' Nothing when there is none.
    ''' </summary>
    Public ReadOnly Property AsientoApertura As asientos
        Get
            Return asientos.FirstOrDefault(Function(x) x.Tipo = 1)
        End Get
    End Property
    ''' <summary>
    ''' Same lookup as AsientoApertura, but for Tipo 2.
    ''' </summary>
    Public ReadOnly Property AsientoRegularizacion As asientos
        Get
            Return asientos.FirstOrDefault(Function(x) x.Tipo = 2)
        End Get
    End Property
    ''' <summary>
    ''' Copies the account structure from the period with the latest FechaInicio before this one. It
    ''' uses the context this entity belongs to, so the entity must already be attached to one.
    ''' Failures are rethrown with the same message and the original as inner exception.
    ''' </summary>
    Public Sub CopiaCuentas()
        '
        '   Copia la estructura de cuentas del ejercicio:
        '
        Try
            Dim bd As gestionseltefenEntities = CType(Me.ObtieneContexto, gestionseltefenEntities)
            Dim Anterior As ejercicioscontables = (From x In bd.ejercicioscontables
                                                   Order By x.FechaInicio Descending
                                                   Where x.FechaInicio < Me.FechaInicio).FirstOrDefault
            ' With no earlier period, nothing is copied and nothing is saved.
            If Anterior IsNot Nothing Then
                '
                '   Coloco las cuentas por niveles:
                '
                Dim c1 As List(Of cuentas) = (From x In Anterior.cuentas Where x.NumeroCuenta.Length = 1).ToList
                Dim c2 As List(Of cuentas) = (From x In Anterior.cuentas Where x.NumeroCuenta.Length = 2).ToList
                Dim c3 As List(Of cuentas) = (From x In Anterior.cuentas Where x.NumeroCuenta.Length = 3).ToList
                Dim c4 As List(Of cuentas) = (From x In Anterior.cuentas Where x.NumeroCuenta.Length = 4).ToList
                Dim ImpCuenta As List(Of cuentas) = (From x In Anterior.cuentas Where x.NumeroCuenta.Length = 8).ToList ' Sólo las cuentas de impuestos
                Dim Copiadas As Integer
                Copiadas = 0
                '
                '   Las copio:
                '
                For Each c As cuentas In c1
                    Copiadas = Copiadas + CopiaCuenta(bd, Me, c)
                Next
                For Each c As cuentas In c2
                    Copiadas = Copiadas + CopiaCuenta(bd, Me, c)
                Next
                For Each c As cuentas In c3
                    Copiadas = Copiadas + CopiaCuenta(bd, Me, c)
                Next
                For Each c As cuentas In c4
                    Copiadas = Copiadas + CopiaCuenta(bd, Me, c)
                Next
                For Each c As cuentas In ImpCuenta
                    Copiadas = Copiadas + CopiaCuenta(bd, Me, c)
                Next
                ' One SaveChanges commits every account queued by CopiaCuenta during this call.
                bd.SaveChanges()
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Queues a copy of CtaAnterior for Ejercicio and returns 1. It returns 0, without adding
    ''' anything, when Ejercicio already has an account with the same number, so running it again
    ''' does not duplicate numbers that are already there.
    ''' </summary>
    Private Function CopiaCuenta(ByVal bd As gestionseltefenEntities, ByVal Ejercicio As ejercicioscontables, ByVal CtaAnterior As cuentas) As Integer
        '
        '   Copia de forma aséptica una cuenta:
        '
        If Ejercicio.cuentas.Any(Function(X) X.NumeroCuenta = CtaAnterior.NumeroCuenta) Then
            ' La cuenta ya existe -> No la añadimos:
            Return 0
        Else
            ' Only the descriptive fields, the amortisation company id and the twelve monthly
            ' budgets are carried over; every other field of the new account keeps its default.
            Dim Cta As New cuentas
            Cta.Denominacion = CtaAnterior.Denominacion
            Cta.EsCuentaFinal = CtaAnterior.EsCuentaFinal
            Cta.Mote = CtaAnterior.Mote
            Cta.Observaciones = CtaAnterior.Observaciones
            Cta.NumeroCuenta = CtaAnterior.NumeroCuenta
            ' The link uses the foreign-key value, so Ejercicio must already have its key; this is
            ' why AbreEjercicio saves the period before copying accounts.
            Cta.idEjercicio = Ejercicio.idEjercicio
            Cta.idEmpresaAmortizacion = CtaAnterior.idEmpresaAmortizacion
            Cta.PresupuestoEnero = CtaAnterior.PresupuestoEnero
            Cta.PresupuestoFebrero = CtaAnterior.PresupuestoFebrero
            Cta.PresupuestoMarzo = CtaAnterior.PresupuestoMarzo
            Cta.PresupuestoAbril = CtaAnterior.PresupuestoAbril
            Cta.PresupuestoMayo = CtaAnterior.PresupuestoMayo
            Cta.PresupuestoJunio = CtaAnterior.PresupuestoJunio
            Cta.PresupuestoJulio = CtaAnterior.PresupuestoJulio
            Cta.PresupuestoAgosto = CtaAnterior.PresupuestoAgosto
            Cta.PresupuestoSeptiembre = CtaAnterior.PresupuestoSeptiembre
            Cta.PresupuestoOctubre = CtaAnterior.PresupuestoOctubre
            Cta.PresupuestoNoviembre = CtaAnterior.PresupuestoNoviembre
            Cta.PresupuestoDiciembre = CtaAnterior.PresupuestoDiciembre
            ' Only queued for insertion here; the row is written by the SaveChanges at the end of
            ' CopiaCuentas.
            bd.AddTocuentas(Cta)
            Return 1
        End If
    End Function
    ''' <summary>
    ''' Creates and saves a period covering the whole calendar year of Fecha. Any date in year Y
    ''' gives Y-01-01 to Y-12-31 with Descripcion "Y". FechaCierre is left empty, so the new period
    ''' counts as open.
    ''' </summary>
    Public Shared Function AbreEjercicio(ByVal bd As gestionseltefenEntities, ByVal Fecha As Date) As ejercicioscontables
        '
        '   Crea, si tiene que abrirlo, el Ejercicio:
        '
        Dim NuevoEjercicio As New ejercicioscontables
        '
        NuevoEjercicio.FechaApertura = Now()
        NuevoEjercicio.FechaInicio = New Date(Fecha.Year, 1, 1)
        NuevoEjercicio.FechaFin = New Date(Fecha.Year, 12, 31)
        NuevoEjercicio.Descripcion = Fecha.Year.ToString
        bd.ejercicioscontables.AddObject(NuevoEjercicio)
        ' Two separate saves take place: this one stores the period, and CopiaCuentas then stores
        ' the accounts. If the copy fails, the period stays saved without accounts.
        bd.SaveChanges()
        ' Runs after the save so that the copied accounts can take this period's id and the
        ' earlier-period lookup queries stored data.
        NuevoEjercicio.CopiaCuentas()
        '
        Return NuevoEjercicio
    End Function
    ''' <summary>
    ''' Loads every open period into memory and checks that each date falls, inclusively, inside at
    ''' least one of them. An empty list gives True. With no open periods, any non-empty list gives
    ''' False.
    ''' </summary>
    Public Shared Function CompruebaEjereciciosAbiertos(ByVal bd As gestionseltefenEntities, ByVal Fechas As List(Of Date)) As Boolean
        '
        '   Comprueba que todas las fechas de la lista quedan dentro de los ejercicios abiertos:
        '
        Dim E As List(Of ejercicioscontables) = (From x In bd.ejercicioscontables Where x.FechaCierre.HasValue = False).ToList
        Return Fechas.All(Function(x) E.Any(Function(Y) Y.FechaInicio <= x And Y.FechaFin >= x))
    End Function

    ''' <summary>
    ''' Factory that sets the required non-nullable members; FechaCierre stays Nothing, so the
    ''' result is an open period, and NivelesCuentas stays Nothing.
    ''' </summary>
    Public Shared Function Createejercicioscontables(ByVal idEjercicio As Integer, ByVal fechaInicio As Date, ByVal fechaFin As Date, ByVal fechaApertura As Date, ByVal idEmpresa As Integer, ByVal descripcion As String) As ejercicioscontables
        Dim ejercicioscontables As ejercicioscontables = New ejercicioscontables
        ejercicioscontables.idEjercicio = idEjercicio
        ejercicioscontables.FechaInicio = fechaInicio
        ejercicioscontables.FechaFin = fechaFin
        ejercicioscontables.FechaApertura = fechaApertura
        ejercicioscontables.idEmpresa = idEmpresa
        ejercicioscontables.Descripcion = descripcion
        Return ejercicioscontables
    End Function

    ''' <summary>
    ''' Entity key of the period.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idEjercicio() As Integer
        Get
            Return _idEjercicio
        End Get
        Set(ByVal value As Integer)
            ' Unlike the other setters, the key setter reports a change only when the value really
            ' differs.
            If (_idEjercicio <> value) Then
                ReportPropertyChanging("idEjercicio")
                _idEjercicio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idEjercicio")
                ReportPropertyChanged("idEjercicio")
            End If
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaInicio() As Date
        Get
            Return _FechaInicio
        End Get
        Set(ByVal value As Date)
            ' Reports the change even when the value is the same, so an assignment with an equal
            ' date still goes through change notification.
            ReportPropertyChanging("FechaInicio")
            _FechaInicio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaInicio")
            ReportPropertyChanged("FechaInicio")
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaFin() As Date
        Get
            Return _FechaFin
        End Get
        Set(ByVal value As Date)
            ReportPropertyChanging("FechaFin")
            _FechaFin = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaFin")
            ReportPropertyChanged("FechaFin")
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaApertura() As Date
        Get
            Return _FechaApertura
        End Get
        Set(ByVal value As Date)
            ReportPropertyChanging("FechaApertura")
            _FechaApertura = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaApertura")
            ReportPropertyChanged("FechaApertura")
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FechaCierre() As Nullable(Of Date)
        Get
            Return _FechaCierre
        End Get
        Set(ByVal value As Nullable(Of Date))
            ReportPropertyChanging("FechaCierre")
            ' The nullable overload of SetValidValue accepts Nothing, which is how a period is
            ' marked open again.
            _FechaCierre = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaCierre")
            ReportPropertyChanged("FechaCierre")
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idEmpresa() As Integer
        Get
            Return _idEmpresa
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idEmpresa")
            _idEmpresa = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idEmpresa")
            ReportPropertyChanged("idEmpresa")
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property NivelesCuentas() As String
        Get
            Return _NivelesCuentas
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NivelesCuentas")
            ' The True argument allows Nothing for NivelesCuentas.
            _NivelesCuentas = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "NivelesCuentas")
            ReportPropertyChanged("NivelesCuentas")
        End Set
    End Property

    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Descripcion")
            ' The False argument makes SetValidValue reject Nothing, so Descripcion always needs a
            ' value.
            _Descripcion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    ''' <summary>
    ''' Entries of this period, reached through the relationship manager; they are excluded from XML
    ''' and SOAP serialization but kept for data-contract serialization.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnore()>
    <Global.System.Xml.Serialization.SoapIgnore()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "asientos_ejercicioscontables", "asientos")>
    Public Property asientos() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of asientos)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of asientos)("gestionseltefenModel.asientos_ejercicioscontables", "asientos")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of asientos))
            ' Assigning Nothing is ignored, so the existing collection stays in place.
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of asientos)("gestionseltefenModel.asientos_ejercicioscontables", "asientos", value)
            End If
        End Set
    End Property

    <Global.System.Xml.Serialization.XmlIgnore()>
    <Global.System.Xml.Serialization.SoapIgnore()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "cuentas_ejercicioscontables", "cuentas")>
    Public Property cuentas() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of cuentas)
        Get
            ' Account tree of this period; CopiaCuenta checks it for duplicate numbers.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of cuentas)("gestionseltefenModel.cuentas_ejercicioscontables", "cuentas")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of cuentas))
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of cuentas)("gestionseltefenModel.cuentas_ejercicioscontables", "cuentas", value)
            End If
        End Set
    End Property

    <Global.System.Xml.Serialization.XmlIgnore()>
    <Global.System.Xml.Serialization.SoapIgnore()>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "ejercicioscontables_empresascontables", "empresascontables")>
    Public Property empresascontables() As empresascontables
        Get
            ' Gives Nothing when no company is related or the reference has not been loaded.
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of empresascontables)("gestionseltefenModel.ejercicioscontables_empresascontables", "empresascontables").Value
        End Get
        Set(ByVal value As empresascontables)
            CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of empresascontables)("gestionseltefenModel.ejercicioscontables_empresascontables", "empresascontables").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the reference object itself, so callers can inspect or load the company link; it is
    ''' hidden from designers.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)>
    <Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property empresascontablesReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of empresascontables)
        Get
            Return CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of empresascontables)("gestionseltefenModel.ejercicioscontables_empresascontables", "empresascontables")
        End Get
        Set(ByVal value As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of empresascontables))
            ' As with the collections, assigning Nothing leaves the current reference untouched.
            If (value IsNot Nothing) Then
                CType(Me, Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of empresascontables)("gestionseltefenModel.ejercicioscontables_empresascontables", "empresascontables", value)
            End If
        End Set
    End Property
End Class
