' Maps one row of the regularizacionespagosagentes entity type to an Entity Framework
' EntityObject: an integer key, a nullable creation date and three nullable ids for receipt,
' settlement and settlement line. The factory fills only the key, so a new instance keeps the date
' and all three ids as Nothing until they are assigned. Each setter runs its Changing hook, the
' tracker notifications and its Changed hook in that order. Only the key setter skips this when
' the value is unchanged.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one regularisation of an agent payment, tied to a receipt, a settlement and a
''' settlement line.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="regularizacionespagosagentes")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class regularizacionespagosagentes
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createregularizacionespagosagentes(idRegularizacion As Integer) As regularizacionespagosagentes
        Dim regularizacionespagosagentes As regularizacionespagosagentes = New regularizacionespagosagentes
        ' On a detached object the tracker calls have no context to inform, though PropertyChanged
        ' from the EntityObject base still fires for any listener.
        regularizacionespagosagentes.idRegularizacion = idRegularizacion
        Return regularizacionespagosagentes
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRegularizacion() As Integer
        Get
            Return _idRegularizacion
        End Get
        Set(value As Integer)
            ' Order matters here. OnidRegularizacionChanging sees the old field value while value
            ' holds the new one, and OnidRegularizacionChanged runs only after the field holds the
            ' new key.
            If (_idRegularizacion <> value) Then
                OnidRegularizacionChanging(value)
                ReportPropertyChanging("idRegularizacion")
                _idRegularizacion = StructuralObject.SetValidValue(value, "idRegularizacion")
                ReportPropertyChanged("idRegularizacion")
                OnidRegularizacionChanged()
            End If
        End Set
    End Property
    Private _idRegularizacion As Integer
    Partial Private Sub OnidRegularizacionChanging(value As Integer)
    End Sub
    Partial Private Sub OnidRegularizacionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaCreacion() As Nullable(Of Date)
        Get
            Return _FechaCreacion
        End Get
        Set(value As Nullable(Of Date))
            ' No default is filled in. A record saved without assigning FechaCreacion keeps
            ' Nothing, since neither the factory nor this setter sets the current time.
            OnFechaCreacionChanging(value)
            ReportPropertyChanging("FechaCreacion")
            _FechaCreacion = StructuralObject.SetValidValue(value, "FechaCreacion")
            ReportPropertyChanged("FechaCreacion")
            OnFechaCreacionChanged()
        End Set
    End Property
    Private _FechaCreacion As Nullable(Of Date)
    Partial Private Sub OnFechaCreacionChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaCreacionChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRecibo() As Nullable(Of Integer)
        Get
            Return _idRecibo
        End Get
        Set(value As Nullable(Of Integer))
            ' The receipt, settlement and settlement-line ids are set independently. Nothing here
            ' requires all three or checks that they belong together.
            OnidReciboChanging(value)
            ReportPropertyChanging("idRecibo")
            _idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
            ReportPropertyChanged("idRecibo")
            OnidReciboChanged()
        End Set
    End Property
    Private _idRecibo As Nullable(Of Integer)
    Partial Private Sub OnidReciboChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidReciboChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idLiquidacionAgente() As Nullable(Of Integer)
        Get
            Return _idLiquidacionAgente
        End Get
        Set(value As Nullable(Of Integer))
            ' Reading idLiquidacionAgente.Value when it is Nothing throws
            ' InvalidOperationException. Use HasValue, or GetValueOrDefault, which gives 0 for an
            ' unset id.
            OnidLiquidacionAgenteChanging(value)
            ReportPropertyChanging("idLiquidacionAgente")
            _idLiquidacionAgente = StructuralObject.SetValidValue(value, "idLiquidacionAgente")
            ReportPropertyChanged("idLiquidacionAgente")
            OnidLiquidacionAgenteChanged()
        End Set
    End Property
    Private _idLiquidacionAgente As Nullable(Of Integer)
    Partial Private Sub OnidLiquidacionAgenteChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidLiquidacionAgenteChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idliquidacionesagenterecibo() As Nullable(Of Integer)
        Get
            Return _idliquidacionesagenterecibo
        End Get
        Set(value As Nullable(Of Integer))
            OnidliquidacionesagentereciboChanging(value)
            ReportPropertyChanging("idliquidacionesagenterecibo")
            ' Any Integer or Nothing passes through SetValidValue unchanged. The string given to
            ' the tracker must match the property name exactly, including its all-lowercase
            ' spelling, so a rename has to change both together.
            _idliquidacionesagenterecibo = StructuralObject.SetValidValue(value, "idliquidacionesagenterecibo")
            ReportPropertyChanged("idliquidacionesagenterecibo")
            OnidliquidacionesagentereciboChanged()
        End Set
    End Property
    Private _idliquidacionesagenterecibo As Nullable(Of Integer)
    Partial Private Sub OnidliquidacionesagentereciboChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidliquidacionesagentereciboChanged()
    End Sub

#End Region

End Class
