' Defines two Entity Framework entities that join bank statement movements to the bank
' reconciliations that match them, plus a few helper members that are not mapped to the model. A
' movement points to at most one reconciliation through idConciliacion and the
' conciliacionesbancarias navigation; a reconciliation sees the same association from the other
' end through its movimientosbancarios collection. Both ends of this association and every other
' relationship are reached through the RelationshipManager, using the association name and the
' role name. A screen sets ConciliacionActual_TMP on each movement before reading or writing
' Conciliado, so that the checkbox state is judged against the reconciliation being edited. On the
' reconciliation, Año and Mes rebuild the FechaInicio and FechaFin period from a year and a month.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' One bank statement line. Only the Edm-attributed members are persisted; Conciliado,
''' ConciliacionActual_TMP and ConciliadoEn exist only in memory.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="movimientosbancarios")>
<DataContract(IsReference:=True)>
Public Class movimientosbancarios
    Inherits EntityObject

    ''' <summary>
    ''' Tells whether the movement counts as reconciled within the reconciliation in
    ''' ConciliacionActual_TMP. An explicit value in _Conciliado wins over everything else.
    ''' Otherwise, with current reconciliation 7: idConciliacion 7 gives True and idConciliacion 5
    ''' gives False. With no current reconciliation, idConciliacion 5 gives True. With
    ''' idConciliacion Nothing, the comparison is Nothing and falls through to the Nothing test, so
    ''' the result is False.
    ''' </summary>
    Public Property Conciliado As Boolean
        Get
            If _Conciliado IsNot Nothing Then
                Return _Conciliado
            Else
                If ConciliacionActual_TMP IsNot Nothing AndAlso ConciliacionActual_TMP.idconciliacion <> idConciliacion Then
                    Return False
                Else
                    Return idConciliacion IsNot Nothing
                End If
            End If
        End Get
        Set(ByVal value As Boolean)
            ' Once written, the stored value keeps overriding the derived one, even after later
            ' changes to idConciliacion or ConciliacionActual_TMP.
            _Conciliado = value
            If value Then
                ' Links the movement to whatever ConciliacionActual_TMP holds at this moment, so
                ' that property must be set before Conciliado is set to True.
                conciliacionesbancarias = ConciliacionActual_TMP
            Else
                ' Unmarking clears only the scalar foreign key; the navigation property is not
                ' touched here.
                idConciliacion = Nothing
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nothing means no explicit choice has been made, so the getter derives the state from the
    ''' foreign key.
    ''' </summary>
    Private _Conciliado As Boolean?

    ''' <summary>
    ''' The reconciliation being worked on; it is never persisted. It is the reference point for
    ''' Conciliado and ConciliadoEn.
    ''' </summary>
    Public Property ConciliacionActual_TMP As conciliacionesbancarias
    ''' <summary>
    ''' Gives a label only when the movement already belongs to a reconciliation other than the
    ''' current one. For example, idConciliacion 5 against current 7 gives "Nº Conc.: 5 (", then
    ''' Año, a hyphen and Mes, then ")". Mes is not zero-padded. The conciliacionesbancarias
    ''' navigation must be loaded for this, because Año and Mes are read from it. Otherwise the
    ''' result is an empty string.
    ''' </summary>
    Public ReadOnly Property ConciliadoEn As String
        Get
            If ConciliacionActual_TMP IsNot Nothing AndAlso idConciliacion IsNot Nothing AndAlso idConciliacion <> ConciliacionActual_TMP.idconciliacion Then
                Return "Nº Conc.: " & idConciliacion & " (" & conciliacionesbancarias.Año.ToString & "-" & conciliacionesbancarias.Mes.ToString & ")"
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Builds a movement with every non-nullable column filled in. idConciliacion stays Nothing, so
    ''' a new movement starts unreconciled.
    ''' </summary>
    Public Shared Function Createmovimientosbancarios(ByVal idMovimientoBancario As Integer, ByVal idExtractoBancario As Integer, ByVal fechaOperacion As DateTime, ByVal fechaValor As DateTime, ByVal codigoConcepto As String, ByVal conceptoPropio As String, ByVal importe As Single, ByVal numeroDocumento As String, ByVal referenciaBanco As String, ByVal detalle As String) As movimientosbancarios
        Dim nuevoMovimiento As New movimientosbancarios
        nuevoMovimiento.idMovimientoBancario = idMovimientoBancario
        nuevoMovimiento.idExtractoBancario = idExtractoBancario
        nuevoMovimiento.FechaOperacion = fechaOperacion
        nuevoMovimiento.FechaValor = fechaValor
        nuevoMovimiento.CodigoConcepto = codigoConcepto
        nuevoMovimiento.ConceptoPropio = conceptoPropio
        nuevoMovimiento.Importe = importe
        nuevoMovimiento.NumeroDocumento = numeroDocumento
        nuevoMovimiento.ReferenciaBanco = referenciaBanco
        nuevoMovimiento.Detalle = detalle
        Return nuevoMovimiento
    End Function

    ''' <summary>
    ''' The entity key. Its setter reports a change only when the value actually differs, unlike the
    ''' other scalar setters, which always report one.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idMovimientoBancario As Integer
        Get
            Return _idMovimientoBancario
        End Get
        Set(ByVal value As Integer)
            ' Skipping equal values stops the change tracker from seeing an identical key as
            ' modified.
            If _idMovimientoBancario <> value Then
                ReportPropertyChanging("idMovimientoBancario")
                _idMovimientoBancario = StructuralObject.SetValidValue(value, "idMovimientoBancario")
                ReportPropertyChanged("idMovimientoBancario")
            End If
        End Set
    End Property
    Private _idMovimientoBancario As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idExtractoBancario As Integer
        Get
            Return _idExtractoBancario
        End Get
        Set(ByVal value As Integer)
            ' The change is reported even when the value is the same, so the change tracker may
            ' mark the property as modified.
            ReportPropertyChanging("idExtractoBancario")
            _idExtractoBancario = StructuralObject.SetValidValue(value, "idExtractoBancario")
            ReportPropertyChanged("idExtractoBancario")
        End Set
    End Property
    Private _idExtractoBancario As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaOperacion As DateTime
        Get
            Return _FechaOperacion
        End Get
        Set(ByVal value As DateTime)
            ReportPropertyChanging("FechaOperacion")
            _FechaOperacion = StructuralObject.SetValidValue(value, "FechaOperacion")
            ReportPropertyChanged("FechaOperacion")
        End Set
    End Property
    Private _FechaOperacion As DateTime

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaValor As DateTime
        Get
            Return _FechaValor
        End Get
        Set(ByVal value As DateTime)
            ReportPropertyChanging("FechaValor")
            _FechaValor = StructuralObject.SetValidValue(value, "FechaValor")
            ReportPropertyChanged("FechaValor")
        End Set
    End Property
    Private _FechaValor As DateTime

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property CodigoConcepto As String
        Get
            Return _CodigoConcepto
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("CodigoConcepto")
            ' The False argument declares the column non-nullable, so assigning Nothing makes
            ' SetValidValue throw instead of storing it.
            _CodigoConcepto = StructuralObject.SetValidValue(value, False, "CodigoConcepto")
            ReportPropertyChanged("CodigoConcepto")
        End Set
    End Property
    Private _CodigoConcepto As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property ConceptoPropio As String
        Get
            Return _ConceptoPropio
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ConceptoPropio")
            _ConceptoPropio = StructuralObject.SetValidValue(value, False, "ConceptoPropio")
            ReportPropertyChanged("ConceptoPropio")
        End Set
    End Property
    Private _ConceptoPropio As String

    ''' <summary>
    ''' Stored as Single, so amounts carry single-precision rounding; the reconciliation totals add
    ''' these values together.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Importe As Single
        Get
            Return _Importe
        End Get
        Set(ByVal value As Single)
            ReportPropertyChanging("Importe")
            _Importe = StructuralObject.SetValidValue(value, "Importe")
            ReportPropertyChanged("Importe")
        End Set
    End Property
    Private _Importe As Single

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property NumeroDocumento As String
        Get
            Return _NumeroDocumento
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("NumeroDocumento")
            _NumeroDocumento = StructuralObject.SetValidValue(value, False, "NumeroDocumento")
            ReportPropertyChanged("NumeroDocumento")
        End Set
    End Property
    Private _NumeroDocumento As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property ReferenciaBanco As String
        Get
            Return _ReferenciaBanco
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("ReferenciaBanco")
            _ReferenciaBanco = StructuralObject.SetValidValue(value, False, "ReferenciaBanco")
            ReportPropertyChanged("ReferenciaBanco")
        End Set
    End Property
    Private _ReferenciaBanco As String

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Detalle As String
        Get
            Return _Detalle
        End Get
        Set(ByVal value As String)
            ReportPropertyChanging("Detalle")
            _Detalle = StructuralObject.SetValidValue(value, False, "Detalle")
            ReportPropertyChanged("Detalle")
        End Set
    End Property
    Private _Detalle As String

    ''' <summary>
    ''' The nullable foreign key to the reconciliation. Nothing means unreconciled; the Conciliado
    ''' getter and ConciliadoEn both depend on it.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idConciliacion As Integer?
        Get
            Return _idConciliacion
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idConciliacion")
            _idConciliacion = StructuralObject.SetValidValue(value, "idConciliacion")
            ReportPropertyChanged("idConciliacion")
        End Set
    End Property
    Private _idConciliacion As Integer?

    ''' <summary>
    ''' Navigation to the owning reconciliation. Reading it gives Nothing until the reference has
    ''' been loaded or attached.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "movimientosbancarios_conciliacionesbancarias", "conciliacionesbancarias")>
    Public Property conciliacionesbancarias As conciliacionesbancarias
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliacionesbancarias)("gestionseltefenModel.movimientosbancarios_conciliacionesbancarias", "conciliacionesbancarias").Value
        End Get
        Set(ByVal value As conciliacionesbancarias)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliacionesbancarias)("gestionseltefenModel.movimientosbancarios_conciliacionesbancarias", "conciliacionesbancarias").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself, for example to call Load. A Nothing assignment is
    ''' ignored, so the existing reference object is never replaced by Nothing.
    ''' </summary>
    <Browsable(False)>
    <DataMember()>
    Public Property conciliacionesbancariasReference As EntityReference(Of conciliacionesbancarias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of conciliacionesbancarias)("gestionseltefenModel.movimientosbancarios_conciliacionesbancarias", "conciliacionesbancarias")
        End Get
        Set(ByVal value As EntityReference(Of conciliacionesbancarias))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of conciliacionesbancarias)("gestionseltefenModel.movimientosbancarios_conciliacionesbancarias", "conciliacionesbancarias", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation to the statement this movement was imported from; idExtractoBancario is the
    ''' matching scalar key.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "movimientosbancarios_extractosbancarios", "extractosbancarios")>
    Public Property extractosbancarios As extractosbancarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of extractosbancarios)("gestionseltefenModel.movimientosbancarios_extractosbancarios", "extractosbancarios").Value
        End Get
        Set(ByVal value As extractosbancarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of extractosbancarios)("gestionseltefenModel.movimientosbancarios_extractosbancarios", "extractosbancarios").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property extractosbancariosReference As EntityReference(Of extractosbancarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of extractosbancarios)("gestionseltefenModel.movimientosbancarios_extractosbancarios", "extractosbancarios")
        End Get
        Set(ByVal value As EntityReference(Of extractosbancarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of extractosbancarios)("gestionseltefenModel.movimientosbancarios_extractosbancarios", "extractosbancarios", value)
            End If
        End Set
    End Property
End Class

''' <summary>
''' One bank reconciliation of a cash account (idCaja) over a date range. It groups the movements
''' and ledger entries (apuntes) that were matched in that reconciliation.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="conciliacionesbancarias")>
<DataContract(IsReference:=True)>
Public Class conciliacionesbancarias
    Inherits EntityObject

    ''' <summary>
    ''' Sums Importe over the movements the collection currently holds. It is recalculated on every
    ''' read, unlike the stored TotalMovimientosBancarios. An empty collection gives 0.
    ''' </summary>
    Public ReadOnly Property ImporteExtractosConciliados As Double
        Get
            Return movimientosbancarios.Sum(Function(x) x.Importe)
        End Get
    End Property
    ''' <summary>
    ''' The net of the ledger entries, Debe minus Haber for each entry. For example, entries of
    ''' 100/0 and 0/30 give 70.
    ''' </summary>
    Public ReadOnly Property ImporteApuntesConciliados As Double
        Get
            Return apuntes.Sum(Function(x) x.Debe - x.Haber)
        End Get
    End Property

    ''' <summary>
    ''' Year of the period. An explicitly set year wins; otherwise the year comes from FechaInicio,
    ''' or Nothing when FechaInicio still holds the default DateTime.
    ''' </summary>
    Public Property Año As Integer?
        Get
            If _Año IsNot Nothing Then
                Return _Año
            Else
                If FechaInicio = Nothing Then Return Nothing Else Return FechaInicio.Year
            End If
        End Get
        Set(ByVal value As Integer?)
            ' The period dates are rebuilt only when the month is also known. Setting Año and then
            ' Mes, or the other way round, rebuilds them on the second assignment.
            _Año = value
            If _Mes IsNot Nothing Then
                FechaInicio = New Date(_Año, _Mes, 1)
                ' DaysInMonth supplies the last day, so month 2 of a leap year gives day 29 and
                ' month 4 gives day 30.
                FechaFin = New Date(_Año, _Mes, DateTime.DaysInMonth(_Año, _Mes))
            End If
            ' OnPropertyChanged only raises the notification and does not go through change
            ' tracking; the FechaInicio and FechaFin setters do their own reporting.
            OnPropertyChanged("Año")
        End Set
    End Property
    Private _Año As Integer?
    ''' <summary>
    ''' Month of the period, with the same rules as Año: an explicit value first, then the month of
    ''' FechaInicio, or Nothing while FechaInicio is the default DateTime.
    ''' </summary>
    Public Property Mes As Integer?
        Get
            If _Mes IsNot Nothing Then
                Return _Mes
            Else
                If FechaInicio = Nothing Then Return Nothing Else Return FechaInicio.Month
            End If
        End Get
        Set(ByVal value As Integer?)
            _Mes = value
            If _Año IsNot Nothing Then
                ' Mes outside 1 to 12 makes the Date constructor throw before FechaInicio is
                ' changed.
                FechaInicio = New Date(_Año, _Mes, 1)
                FechaFin = New Date(_Año, _Mes, DateTime.DaysInMonth(_Año, _Mes))
            End If
            OnPropertyChanged("Mes")
        End Set
    End Property
    Private _Mes As Integer?

    ''' <summary>
    ''' Builds a reconciliation with every non-nullable column filled in. idUsuario stays Nothing.
    ''' Año and Mes are not set, so they are derived from fechaInicio.
    ''' </summary>
    Public Shared Function Createconciliacionesbancarias(ByVal idconciliacion As Integer, ByVal fechaConciliacion As DateTime, ByVal totalApuntes As Single, ByVal totalMovimientosBancarios As Single, ByVal fechaInicio As DateTime, ByVal fechaFin As DateTime, ByVal idCaja As Integer) As conciliacionesbancarias
        Dim nuevaConciliacion As New conciliacionesbancarias
        nuevaConciliacion.idconciliacion = idconciliacion
        nuevaConciliacion.FechaConciliacion = fechaConciliacion
        nuevaConciliacion.TotalApuntes = totalApuntes
        nuevaConciliacion.TotalMovimientosBancarios = totalMovimientosBancarios
        nuevaConciliacion.FechaInicio = fechaInicio
        nuevaConciliacion.FechaFin = fechaFin
        nuevaConciliacion.idCaja = idCaja
        Return nuevaConciliacion
    End Function

    ''' <summary>
    ''' The entity key. Movements compare their idConciliacion against it in Conciliado and
    ''' ConciliadoEn.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idconciliacion As Integer
        Get
            Return _idconciliacion
        End Get
        Set(ByVal value As Integer)
            If _idconciliacion <> value Then
                ReportPropertyChanging("idconciliacion")
                _idconciliacion = StructuralObject.SetValidValue(value, "idconciliacion")
                ReportPropertyChanged("idconciliacion")
            End If
        End Set
    End Property
    Private _idconciliacion As Integer

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaConciliacion As DateTime
        Get
            Return _FechaConciliacion
        End Get
        Set(ByVal value As DateTime)
            ReportPropertyChanging("FechaConciliacion")
            _FechaConciliacion = StructuralObject.SetValidValue(value, "FechaConciliacion")
            ReportPropertyChanged("FechaConciliacion")
        End Set
    End Property
    Private _FechaConciliacion As DateTime

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idUsuario As Integer?
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As Integer?)
            ReportPropertyChanging("idUsuario")
            _idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Integer?

    ''' <summary>
    ''' Stored totals, saved with the reconciliation. They are separate from
    ''' ImporteApuntesConciliados and ImporteExtractosConciliados, which are recalculated from the
    ''' related rows on each read.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property TotalApuntes As Single
        Get
            Return _TotalApuntes
        End Get
        Set(ByVal value As Single)
            ReportPropertyChanging("TotalApuntes")
            _TotalApuntes = StructuralObject.SetValidValue(value, "TotalApuntes")
            ReportPropertyChanged("TotalApuntes")
        End Set
    End Property
    Private _TotalApuntes As Single

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property TotalMovimientosBancarios As Single
        Get
            Return _TotalMovimientosBancarios
        End Get
        Set(ByVal value As Single)
            ReportPropertyChanging("TotalMovimientosBancarios")
            _TotalMovimientosBancarios = StructuralObject.SetValidValue(value, "TotalMovimientosBancarios")
            ReportPropertyChanged("TotalMovimientosBancarios")
        End Set
    End Property
    Private _TotalMovimientosBancarios As Single

    ''' <summary>
    ''' Start of the reconciled period; it also supplies Año and Mes when they were not set
    ''' explicitly.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaInicio As DateTime
        Get
            Return _FechaInicio
        End Get
        Set(ByVal value As DateTime)
            ReportPropertyChanging("FechaInicio")
            _FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            ReportPropertyChanged("FechaInicio")
        End Set
    End Property
    Private _FechaInicio As DateTime

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaFin As DateTime
        Get
            Return _FechaFin
        End Get
        Set(ByVal value As DateTime)
            ReportPropertyChanging("FechaFin")
            _FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            ReportPropertyChanged("FechaFin")
        End Set
    End Property
    Private _FechaFin As DateTime

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idCaja As Integer
        Get
            Return _idCaja
        End Get
        Set(ByVal value As Integer)
            ReportPropertyChanging("idCaja")
            _idCaja = StructuralObject.SetValidValue(value, "idCaja")
            ReportPropertyChanged("idCaja")
        End Set
    End Property
    Private _idCaja As Integer

    ''' <summary>
    ''' Ledger entries matched in this reconciliation. The setter only initializes the collection
    ''' when given a non-Nothing value, so the collection can never be replaced by Nothing.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "apuntes_conciliacionesbancarias", "apuntes")>
    Public Property apuntes As EntityCollection(Of apuntes)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of apuntes)("gestionseltefenModel.apuntes_conciliacionesbancarias", "apuntes")
        End Get
        Set(ByVal value As EntityCollection(Of apuntes))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of apuntes)("gestionseltefenModel.apuntes_conciliacionesbancarias", "apuntes", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation to the cash account; idCaja is its scalar key.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "conciliacionesbancaras_cajas", "cajas")>
    Public Property cajas As cajas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("gestionseltefenModel.conciliacionesbancaras_cajas", "cajas").Value
        End Get
        Set(ByVal value As cajas)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("gestionseltefenModel.conciliacionesbancaras_cajas", "cajas").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property cajasReference As EntityReference(Of cajas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cajas)("gestionseltefenModel.conciliacionesbancaras_cajas", "cajas")
        End Get
        Set(ByVal value As EntityReference(Of cajas))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cajas)("gestionseltefenModel.conciliacionesbancaras_cajas", "cajas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation to the user tied to the reconciliation through the nullable idUsuario.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "conciliacionesbancarias_usuarios", "usuarios")>
    Public Property usuarios As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.conciliacionesbancarias_usuarios", "usuarios").Value
        End Get
        Set(ByVal value As usuarios)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.conciliacionesbancarias_usuarios", "usuarios").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property usuariosReference As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.conciliacionesbancarias_usuarios", "usuarios")
        End Get
        Set(ByVal value As EntityReference(Of usuarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.conciliacionesbancarias_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The other end of the association used by movimientosbancarios.conciliacionesbancarias.
    ''' Movements linked through Conciliado appear here, and their Importe values feed
    ''' ImporteExtractosConciliados.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "movimientosbancarios_conciliacionesbancarias", "movimientosbancarios")>
    Public Property movimientosbancarios As EntityCollection(Of movimientosbancarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of movimientosbancarios)("gestionseltefenModel.movimientosbancarios_conciliacionesbancarias", "movimientosbancarios")
        End Get
        Set(ByVal value As EntityCollection(Of movimientosbancarios))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of movimientosbancarios)("gestionseltefenModel.movimientosbancarios_conciliacionesbancarias", "movimientosbancarios", value)
            End If
        End Set
    End Property
End Class
