' Wraps one row of the vf_historicocomisiones entity, with two integer keys plus nullable text,
' date, integer and floating-point columns, for tracking by the Entity Framework object context
' and writing by the data contract serializer. The key is composite: idCodigoAgente and
' idPolizaAgrario together identify a row, and both are non-nullable integers. Each setter reports
' the change before and after writing its backing field, so the tracker records original and
' current values per column. Only the two key setters compare against the current value first.
' Every other column raises both notifications even when it is reassigned the same value.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="vf_historicocomisiones")>
<Serializable>
<DataContract(IsReference:=True)>
Partial Public Class vf_historicocomisiones
    Inherits EntityObject

    ''' <summary>
    ''' The two key fields start at 0. They are plain Integer, unlike the rest, because their
    ''' attributes mark them non-nullable.
    ''' </summary>
    Private _idCodigoAgente As Integer
    Private _idPolizaAgrario As Integer
    Private _poliza As String
    Private _fechapoliza As Date?
    Private _idAsegurado As Integer?
    Private _Asegurado As String
    Private _CIFAsegurado As String
    Private _Agente As String
    Private _SubAgente As String
    Private _PlanLineaDescripcion As String
    Private _PlanLinea As String
    ''' <summary>
    ''' The amount columns are Double?, so a null column stays Nothing rather than becoming 0.
    ''' </summary>
    Private _PrimaBaseDeCalculo As Double?
    Private _incentivoAgente As Double?
    Private _comisionAgente As Double?
    Private _fechaLiquidacion As Date?
    Private _numeroLiquidacion As String

    ''' <summary>
    ''' Builds a detached entity with both key parts set through their setters and every other
    ''' column left Nothing. For example, calling it with (12, 0) raises notifications only for
    ''' idCodigoAgente, because idPolizaAgrario already holds 0 and its setter skips the equal
    ''' value.
    ''' </summary>
    Public Shared Function Createvf_historicocomisiones(idCodigoAgente As Integer, idPolizaAgrario As Integer) As vf_historicocomisiones
        Return New vf_historicocomisiones() With {
            .idCodigoAgente = idCodigoAgente,
            .idPolizaAgrario = idPolizaAgrario
        }
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember>
    Public Property idCodigoAgente As Integer
        Get
            Return Me._idCodigoAgente
        End Get
        Set(value As Integer)
            ' When the value is equal, the setter returns without notifying, so reassigning the
            ' same key on an attached entity does not look like a key change to the tracker.
            If Me._idCodigoAgente <> value Then
                Me.ReportPropertyChanging("idCodigoAgente")
                Me._idCodigoAgente = StructuralObject.SetValidValue(value, "idCodigoAgente")
                Me.ReportPropertyChanged("idCodigoAgente")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the second half of the composite key, and a row is identified only by the pair, so
    ''' changing either part changes which row the entity stands for.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember>
    Public Property idPolizaAgrario As Integer
        Get
            Return Me._idPolizaAgrario
        End Get
        Set(value As Integer)
            If Me._idPolizaAgrario <> value Then
                Me.ReportPropertyChanging("idPolizaAgrario")
                Me._idPolizaAgrario = StructuralObject.SetValidValue(value, "idPolizaAgrario")
                Me.ReportPropertyChanged("idPolizaAgrario")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property poliza As String
        Get
            Return Me._poliza
        End Get
        Set(value As String)
            ' Non-key setters have no equality check, so assigning the current value still raises
            ' both the changing and changed notifications.
            Me.ReportPropertyChanging("poliza")
            ' The True argument allows Nothing, consistent with IsNullable:=True on the attribute.
            Me._poliza = StructuralObject.SetValidValue(value, True, "poliza")
            Me.ReportPropertyChanged("poliza")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property fechapoliza As Date?
        Get
            Return Me._fechapoliza
        End Get
        Set(value As Date?)
            ' Date columns use Date?, so an absent date is Nothing instead of a default date.
            Me.ReportPropertyChanging("fechapoliza")
            Me._fechapoliza = StructuralObject.SetValidValue(value, "fechapoliza")
            Me.ReportPropertyChanged("fechapoliza")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property idAsegurado As Integer?
        Get
            Return Me._idAsegurado
        End Get
        Set(value As Integer?)
            Me.ReportPropertyChanging("idAsegurado")
            ' This integer id is nullable and not marked as an entity key, so changing it does not
            ' alter the row's identity.
            Me._idAsegurado = StructuralObject.SetValidValue(value, "idAsegurado")
            Me.ReportPropertyChanged("idAsegurado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Asegurado As String
        Get
            Return Me._Asegurado
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Asegurado")
            Me._Asegurado = StructuralObject.SetValidValue(value, True, "Asegurado")
            Me.ReportPropertyChanged("Asegurado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property CIFAsegurado As String
        Get
            Return Me._CIFAsegurado
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("CIFAsegurado")
            Me._CIFAsegurado = StructuralObject.SetValidValue(value, True, "CIFAsegurado")
            Me.ReportPropertyChanged("CIFAsegurado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property Agente As String
        Get
            Return Me._Agente
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("Agente")
            Me._Agente = StructuralObject.SetValidValue(value, True, "Agente")
            Me.ReportPropertyChanged("Agente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property SubAgente As String
        Get
            Return Me._SubAgente
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("SubAgente")
            Me._SubAgente = StructuralObject.SetValidValue(value, True, "SubAgente")
            Me.ReportPropertyChanged("SubAgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property PlanLineaDescripcion As String
        Get
            Return Me._PlanLineaDescripcion
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("PlanLineaDescripcion")
            ' Each string column follows the same pattern. Adding a column needs a field, both
            ' attributes, and a setter with the two notifications around the SetValidValue
            ' assignment.
            Me._PlanLineaDescripcion = StructuralObject.SetValidValue(value, True, "PlanLineaDescripcion")
            Me.ReportPropertyChanged("PlanLineaDescripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property PlanLinea As String
        Get
            Return Me._PlanLinea
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("PlanLinea")
            Me._PlanLinea = StructuralObject.SetValidValue(value, True, "PlanLinea")
            Me.ReportPropertyChanged("PlanLinea")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property PrimaBaseDeCalculo As Double?
        Get
            Return Me._PrimaBaseDeCalculo
        End Get
        Set(value As Double?)
            ' The numeric overloads of SetValidValue take no allowNull flag, because nullability
            ' comes from the Double? type itself.
            Me.ReportPropertyChanging("PrimaBaseDeCalculo")
            Me._PrimaBaseDeCalculo = StructuralObject.SetValidValue(value, "PrimaBaseDeCalculo")
            Me.ReportPropertyChanged("PrimaBaseDeCalculo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property incentivoAgente As Double?
        Get
            Return Me._incentivoAgente
        End Get
        Set(value As Double?)
            Me.ReportPropertyChanging("incentivoAgente")
            Me._incentivoAgente = StructuralObject.SetValidValue(value, "incentivoAgente")
            Me.ReportPropertyChanged("incentivoAgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property comisionAgente As Double?
        Get
            Return Me._comisionAgente
        End Get
        Set(value As Double?)
            Me.ReportPropertyChanging("comisionAgente")
            ' The property name is passed as a literal string, and it must match the property and
            ' the mapped member name for the tracker to find the column.
            Me._comisionAgente = StructuralObject.SetValidValue(value, "comisionAgente")
            Me.ReportPropertyChanged("comisionAgente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property fechaLiquidacion As Date?
        Get
            Return Me._fechaLiquidacion
        End Get
        Set(value As Date?)
            Me.ReportPropertyChanging("fechaLiquidacion")
            Me._fechaLiquidacion = StructuralObject.SetValidValue(value, "fechaLiquidacion")
            Me.ReportPropertyChanged("fechaLiquidacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember>
    Public Property numeroLiquidacion As String
        Get
            Return Me._numeroLiquidacion
        End Get
        Set(value As String)
            Me.ReportPropertyChanging("numeroLiquidacion")
            ' numeroLiquidacion is stored as text. Like the other string columns, it accepts
            ' Nothing and is reported on every assignment.
            Me._numeroLiquidacion = StructuralObject.SetValidValue(value, True, "numeroLiquidacion")
            Me.ReportPropertyChanged("numeroLiquidacion")
        End Set
    End Property

End Class
