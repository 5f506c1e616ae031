' Represents one row of an Entity Framework model entity whose key is the pair idCodigoAgente and
' idPolizaAgrario. Its other columns are nullable text, date, integer and Double values about a
' policy, an insured party, agents, a plan line and a settlement. The shared factory builds an
' instance with both key values set and leaves every other column at its default. Every property
' setter runs in the same order: a partial Changing hook, ReportPropertyChanging, the value passed
' through StructuralObject.SetValidValue, ReportPropertyChanged, then a partial Changed hook. That
' order lets the base EntityObject track each assignment. The Serializable and DataContract
' attributes (with IsReference set) let instances be serialized with shared references preserved.
<Global.System.Serializable(),
 Global.System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName := "gestionseltefenModel", Name := "vf_liquidacionesagentesagrarios_estadisticas"),
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference := True)>
Partial Public Class vf_liquidacionesagentesagrarios_estadisticas
    Inherits Global.System.Data.Entity.Core.Objects.DataClasses.EntityObject
    #Region "Propiedades del objeto Entidad vf_liquidacionesagentesagrarios_estadisticas"
    #Region "Factoría de objetos Entidad vf_liquidacionesagentesagrarios_estadisticas"
    ''' <summary>
    ''' Crear un nuevo objeto vf_liquidacionesagentesagrarios_estadisticas.
    ''' </summary>
    ''' <param name="idCodigoAgente">Valor inicial de la propiedad idCodigoAgente.</param>
    ''' <param name="idPolizaAgrario">Valor inicial de la propiedad idPolizaAgrario.</param>
    Public Shared Function Createvf_liquidacionesagentesagrarios_estadisticas(idCodigoAgente As Integer, idPolizaAgrario As Integer) As vf_liquidacionesagentesagrarios_estadisticas
        ' A new instance starts with both keys at 0 and every other property at Nothing, because
        ' each non-key backing field is a String or a Nullable type.
        Dim vf_liquidacionesagentesagrarios_estadisticas As New vf_liquidacionesagentesagrarios_estadisticas()
        ' Assigning through the property rather than the field runs the whole setter, so the hooks
        ' and change notifications fire. If idCodigoAgente is 0, the setter finds no difference
        ' from the initial 0 and skips all of them.
        vf_liquidacionesagentesagrarios_estadisticas.idCodigoAgente = idCodigoAgente
        ' The second half of the composite key follows the same rule: passing 0 leaves the field
        ' untouched and reports nothing.
        vf_liquidacionesagentesagrarios_estadisticas.idPolizaAgrario = idPolizaAgrario
        ' Only the two key columns are filled here, so callers set the nullable columns afterwards
        ' through their own setters.
        Return vf_liquidacionesagentesagrarios_estadisticas
    End Function
    #End Region
    #Region "Propiedades primitivas"
    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := True, IsNullable := False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idCodigoAgente() As Integer
        Get
            ' Returns the stored key value, which is 0 until a nonzero value is assigned.
            Return _idCodigoAgente
        End Get
        Set
            ' Key setters compare before acting, so writing 7 over an existing 7 raises no hook
            ' and no notification. The non-key setters below have no such check.
            If _idCodigoAgente <> value Then
                ' The partial hook runs before anything is reported. It has no effect unless
                ' another part of this partial class supplies a body for it.
                OnidCodigoAgenteChanging(value)
                ' This must come before the field is overwritten, so the base class's change
                ' tracking is told of the change while the old value is still in place.
                ReportPropertyChanging("idCodigoAgente")
                ' For a non-nullable Integer, SetValidValue hands the value back unchanged. The
                ' call keeps this setter shaped like all the others.
                _idCodigoAgente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCodigoAgente")
                ' This is reported only after the field holds the new value, so anything
                ' responding to the notification reads the updated key.
                ReportPropertyChanged("idCodigoAgente")
                ' The after-change hook has no effect unless implemented elsewhere in the partial
                ' class.
                OnidCodigoAgenteChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the first key column, which the model attribute marks as a key and not
    ''' nullable.
    ''' </summary>
    Private _idCodigoAgente As Integer
    Partial Private Sub OnidCodigoAgenteChanging(value As Integer)
    End Sub
    Partial Private Sub OnidCodigoAgenteChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := True, IsNullable := False),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idPolizaAgrario() As Integer
        Get
            ' Returns the second key value, which is 0 on a fresh instance.
            Return _idPolizaAgrario
        End Get
        Set
            ' Uses the same compare-first guard as idCodigoAgente. Together the two keys identify
            ' the row, and re-assigning an unchanged value produces no tracking traffic.
            If _idPolizaAgrario <> value Then
                ' The pre-change hook receives the incoming value before the field changes.
                OnidPolizaAgrarioChanging(value)
                ' Must come before the assignment, for the same change-tracking reason as the
                ' first key.
                ReportPropertyChanging("idPolizaAgrario")
                ' The Integer overload of SetValidValue passes the value straight through.
                _idPolizaAgrario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idPolizaAgrario")
                ' Raised after the assignment, so readers see the new value.
                ReportPropertyChanged("idPolizaAgrario")
                ' The after-change hook has no effect unless implemented elsewhere.
                OnidPolizaAgrarioChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the second key column, also marked as a key and not nullable.
    ''' </summary>
    Private _idPolizaAgrario As Integer
    Partial Private Sub OnidPolizaAgrarioChanging(value As Integer)
    End Sub
    Partial Private Sub OnidPolizaAgrarioChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property poliza() As String
        Get
            ' Returns Nothing when no value has been set or the column holds null.
            Return _poliza
        End Get
        Set
            ' Non-key setters have no equality check, so assigning the same string again still
            ' runs both hooks and both notifications.
            OnpolizaChanging(value)
            ReportPropertyChanging("poliza")
            ' The True argument declares the column nullable, so Nothing is accepted and stored as
            ' given.
            _poliza = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "poliza")
            ReportPropertyChanged("poliza")
            OnpolizaChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the policy text, Nothing by default.
    ''' </summary>
    Private _poliza As String
    Partial Private Sub OnpolizaChanging(value As String)
    End Sub
    Partial Private Sub OnpolizaChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property fechapoliza() As Global.System.Nullable(Of Date)
        Get
            ' HasValue is False when the date column is null.
            Return _fechapoliza
        End Get
        Set
            ' Fires on every assignment, including one that repeats the current date.
            OnfechapolizaChanging(value)
            ReportPropertyChanging("fechapoliza")
            ' The Nullable(Of Date) overload returns the value as given, and an empty Nullable
            ' stays empty.
            _fechapoliza = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "fechapoliza")
            ReportPropertyChanged("fechapoliza")
            OnfechapolizaChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the policy date, empty by default.
    ''' </summary>
    Private _fechapoliza As Global.System.Nullable(Of Date)
    Partial Private Sub OnfechapolizaChanging(value As Global.System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnfechapolizaChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idAsegurado() As Global.System.Nullable(Of Integer)
        Get
            ' Returns an empty Nullable rather than 0 when no insured id is stored.
            Return _idAsegurado
        End Get
        Set
            ' As with every non-key setter, no comparison guards this, so callers that set it in a
            ' loop raise a notification each time.
            OnidAseguradoChanging(value)
            ReportPropertyChanging("idAsegurado")
            ' An empty Nullable(Of Integer) passes through unchanged.
            _idAsegurado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAsegurado")
            ReportPropertyChanged("idAsegurado")
            OnidAseguradoChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the insured id, which the attribute marks as not part of the key and
    ''' nullable.
    ''' </summary>
    Private _idAsegurado As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidAseguradoChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidAseguradoChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Asegurado() As String
        Get
            ' The name text is separate from idAsegurado; setting one never updates the other.
            Return _Asegurado
        End Get
        Set
            OnAseguradoChanging(value)
            ReportPropertyChanging("Asegurado")
            ' The nullable flag lets Nothing through.
            _Asegurado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Asegurado")
            ReportPropertyChanged("Asegurado")
            OnAseguradoChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the insured name text.
    ''' </summary>
    Private _Asegurado As String
    Partial Private Sub OnAseguradoChanging(value As String)
    End Sub
    Partial Private Sub OnAseguradoChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CIFAsegurado() As String
        Get
            ' Returns the insured party's CIF text as stored, or Nothing.
            Return _CIFAsegurado
        End Get
        Set
            OnCIFAseguradoChanging(value)
            ReportPropertyChanging("CIFAsegurado")
            ' Because the flag is True, Nothing is stored rather than rejected.
            _CIFAsegurado = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "CIFAsegurado")
            ReportPropertyChanged("CIFAsegurado")
            OnCIFAseguradoChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the CIF text.
    ''' </summary>
    Private _CIFAsegurado As String
    Partial Private Sub OnCIFAseguradoChanging(value As String)
    End Sub
    Partial Private Sub OnCIFAseguradoChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idAgente() As Global.System.Nullable(Of Integer)
        Get
            ' A nullable integer distinct from the key column idCodigoAgente; nothing in this
            ' class keeps the two in step.
            Return _idAgente
        End Get
        Set
            OnidAgenteChanging(value)
            ReportPropertyChanging("idAgente")
            ' The Nullable(Of Integer) overload passes empty values through.
            _idAgente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAgente")
            ReportPropertyChanged("idAgente")
            OnidAgenteChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the agent id, empty by default.
    ''' </summary>
    Private _idAgente As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidAgenteChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidAgenteChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Agente() As String
        Get
            ' Agent text, held independently of idAgente.
            Return _Agente
        End Get
        Set
            OnAgenteChanging(value)
            ReportPropertyChanging("Agente")
            ' The nullable flag accepts Nothing.
            _Agente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "Agente")
            ReportPropertyChanged("Agente")
            OnAgenteChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the agent text.
    ''' </summary>
    Private _Agente As String
    Partial Private Sub OnAgenteChanging(value As String)
    End Sub
    Partial Private Sub OnAgenteChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property idSubAgente() As Global.System.Nullable(Of Integer)
        Get
            ' Returns an empty Nullable when no sub-agent id is recorded.
            Return _idSubAgente
        End Get
        Set
            OnidSubAgenteChanging(value)
            ReportPropertyChanging("idSubAgente")
            ' Empty and filled values both pass through unchanged.
            _idSubAgente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSubAgente")
            ReportPropertyChanged("idSubAgente")
            OnidSubAgenteChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the sub-agent id.
    ''' </summary>
    Private _idSubAgente As Global.System.Nullable(Of Integer)
    Partial Private Sub OnidSubAgenteChanging(value As Global.System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidSubAgenteChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property SubAgente() As String
        Get
            ' Sub-agent text, independent of idSubAgente.
            Return _SubAgente
        End Get
        Set
            OnSubAgenteChanging(value)
            ReportPropertyChanging("SubAgente")
            ' The nullable flag accepts Nothing.
            _SubAgente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "SubAgente")
            ReportPropertyChanged("SubAgente")
            OnSubAgenteChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the sub-agent text.
    ''' </summary>
    Private _SubAgente As String
    Partial Private Sub OnSubAgenteChanging(value As String)
    End Sub
    Partial Private Sub OnSubAgenteChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PlanLineaDescripcion() As String
        Get
            ' The description text is stored separately from PlanLinea, so changing one leaves the
            ' other as it was.
            Return _PlanLineaDescripcion
        End Get
        Set
            OnPlanLineaDescripcionChanging(value)
            ReportPropertyChanging("PlanLineaDescripcion")
            ' Nothing is accepted because the flag is True.
            _PlanLineaDescripcion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "PlanLineaDescripcion")
            ReportPropertyChanged("PlanLineaDescripcion")
            OnPlanLineaDescripcionChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the plan line description.
    ''' </summary>
    Private _PlanLineaDescripcion As String
    Partial Private Sub OnPlanLineaDescripcionChanging(value As String)
    End Sub
    Partial Private Sub OnPlanLineaDescripcionChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PlanLinea() As String
        Get
            ' Returns the plan line as text, or Nothing.
            Return _PlanLinea
        End Get
        Set
            OnPlanLineaChanging(value)
            ReportPropertyChanging("PlanLinea")
            ' The nullable flag lets Nothing through.
            _PlanLinea = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "PlanLinea")
            ReportPropertyChanged("PlanLinea")
            OnPlanLineaChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the plan line text.
    ''' </summary>
    Private _PlanLinea As String
    Partial Private Sub OnPlanLineaChanging(value As String)
    End Sub
    Partial Private Sub OnPlanLineaChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PrimaBaseDeCalculo() As Global.System.Nullable(Of Double)
        Get
            ' An empty Nullable means no value is recorded, which is distinct from a stored 0.0.
            Return _PrimaBaseDeCalculo
        End Get
        Set
            OnPrimaBaseDeCalculoChanging(value)
            ReportPropertyChanging("PrimaBaseDeCalculo")
            ' The Double overload returns the value as given, without rounding.
            _PrimaBaseDeCalculo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PrimaBaseDeCalculo")
            ReportPropertyChanged("PrimaBaseDeCalculo")
            OnPrimaBaseDeCalculoChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the calculation base amount.
    ''' </summary>
    Private _PrimaBaseDeCalculo As Global.System.Nullable(Of Double)
    Partial Private Sub OnPrimaBaseDeCalculoChanging(value As Global.System.Nullable(Of Double))
    End Sub
    Partial Private Sub OnPrimaBaseDeCalculoChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property incentivoAgente() As Global.System.Nullable(Of Double)
        Get
            ' Returns the incentive amount, or an empty Nullable when none is stored.
            Return _incentivoAgente
        End Get
        Set
            OnincentivoAgenteChanging(value)
            ReportPropertyChanging("incentivoAgente")
            ' The Nullable(Of Double) value is passed through unchanged, whether empty or filled.
            _incentivoAgente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "incentivoAgente")
            ReportPropertyChanged("incentivoAgente")
            OnincentivoAgenteChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the agent incentive.
    ''' </summary>
    Private _incentivoAgente As Global.System.Nullable(Of Double)
    Partial Private Sub OnincentivoAgenteChanging(value As Global.System.Nullable(Of Double))
    End Sub
    Partial Private Sub OnincentivoAgenteChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property comisionAgente() As Global.System.Nullable(Of Double)
        Get
            ' Returns the commission amount, or an empty Nullable when none is stored.
            Return _comisionAgente
        End Get
        Set
            OncomisionAgenteChanging(value)
            ReportPropertyChanging("comisionAgente")
            ' The value passes through unchanged, and no other property is recalculated from it.
            _comisionAgente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "comisionAgente")
            ReportPropertyChanged("comisionAgente")
            OncomisionAgenteChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the agent commission.
    ''' </summary>
    Private _comisionAgente As Global.System.Nullable(Of Double)
    Partial Private Sub OncomisionAgenteChanging(value As Global.System.Nullable(Of Double))
    End Sub
    Partial Private Sub OncomisionAgenteChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property TotalComisionAgente() As Global.System.Nullable(Of Double)
        Get
            ' Stored independently: nothing in this class derives it from comisionAgente or
            ' incentivoAgente, so setting either of those leaves this value as it was.
            Return _TotalComisionAgente
        End Get
        Set
            OnTotalComisionAgenteChanging(value)
            ReportPropertyChanging("TotalComisionAgente")
            ' Whatever total is assigned is kept as given.
            _TotalComisionAgente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "TotalComisionAgente")
            ReportPropertyChanged("TotalComisionAgente")
            OnTotalComisionAgenteChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the total commission.
    ''' </summary>
    Private _TotalComisionAgente As Global.System.Nullable(Of Double)
    Partial Private Sub OnTotalComisionAgenteChanging(value As Global.System.Nullable(Of Double))
    End Sub
    Partial Private Sub OnTotalComisionAgenteChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property fechaLiquidacion() As Global.System.Nullable(Of Date)
        Get
            ' An empty Nullable when no settlement date is stored.
            Return _fechaLiquidacion
        End Get
        Set
            OnfechaLiquidacionChanging(value)
            ReportPropertyChanging("fechaLiquidacion")
            ' Empty and filled dates both pass through unchanged.
            _fechaLiquidacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "fechaLiquidacion")
            ReportPropertyChanged("fechaLiquidacion")
            OnfechaLiquidacionChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the settlement date.
    ''' </summary>
    Private _fechaLiquidacion As Global.System.Nullable(Of Date)
    Partial Private Sub OnfechaLiquidacionChanging(value As Global.System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnfechaLiquidacionChanged()
    End Sub

    ''' <summary>
    ''' No hay documentación disponible de Propiedad EDM.
    ''' </summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty := False, IsNullable := True),
     Global.System.Runtime.Serialization.DataMemberAttribute()>
    Public Property numeroLiquidacion() As String
        Get
            ' The settlement number is held as text rather than as a number, so its characters are
            ' returned exactly as assigned.
            Return _numeroLiquidacion
        End Get
        Set
            OnnumeroLiquidacionChanging(value)
            ReportPropertyChanging("numeroLiquidacion")
            ' The nullable flag accepts Nothing.
            _numeroLiquidacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, True, "numeroLiquidacion")
            ReportPropertyChanged("numeroLiquidacion")
            OnnumeroLiquidacionChanged()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the settlement number text, the last mapped column of the entity.
    ''' </summary>
    Private _numeroLiquidacion As String
    Partial Private Sub OnnumeroLiquidacionChanging(value As String)
    End Sub
    Partial Private Sub OnnumeroLiquidacionChanged()
    End Sub

    #End Region

    #End Region
End Class
