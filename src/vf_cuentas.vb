' Exposes one row of view vf_cuentas as an Entity Framework object. It holds the key idCuenta,
' descriptive columns, twelve required monthly budgets, twelve optional monthly debits and
' credits, and required debit and credit totals, each set through a setter that reports to
' EntityObject's tracking. A second region computes balances, budget deviations and deviation
' percentages on every read, rounding each step to two decimals through Redondea. Nothing derived
' is stored, and Nivel and Grupo1 to Grupo4 carry no mapping attribute. Changing a stored amount
' raises PropertyChanged for that amount only, not for the values derived from it.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Row of view vf_cuentas: an account with its monthly budgets, debits and credits and their
''' totals.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vf_cuentas")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class vf_cuentas
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createvf_cuentas(idCuenta As Integer, idEjercicio As Integer, presupuestoEnero As Double, presupuestoFebrero As Double, presupuestoMarzo As Double, presupuestoAbril As Double, presupuestoMayo As Double, presupuestoJunio As Double, presupuestoJulio As Double, presupuestoAgosto As Double, presupuestoSeptiembre As Double, presupuestoOctubre As Double, presupuestoNoviembre As Double, presupuestoDiciembre As Double, totalDebe As Double, totalHaber As Double) As vf_cuentas
        ' Takes exactly the columns the model marks non-nullable: the key, idEjercicio, the twelve
        ' budgets and the two totals. The monthly debits and credits, the strings and
        ' idEmpresaAmortizacion stay Nothing. With budgets of 100 each, totals of 0 and nothing
        ' else, the record reads SaldoEnero 0, DesvioPresupuestoEnero -100 and
        ' PorcentajeDesvioPresupuestoEnero -100.
        Dim vf_cuentas As vf_cuentas = New vf_cuentas
        ' Every assignment goes through the property setter and raises the same notifications a
        ' later edit would. The object is not attached to any context yet, so none of this is
        ' tracked. An idCuenta of 0 equals the default and skips the guarded key setter.
        vf_cuentas.idCuenta = idCuenta
        vf_cuentas.idEjercicio = idEjercicio
        vf_cuentas.PresupuestoEnero = presupuestoEnero
        vf_cuentas.PresupuestoFebrero = presupuestoFebrero
        vf_cuentas.PresupuestoMarzo = presupuestoMarzo
        vf_cuentas.PresupuestoAbril = presupuestoAbril
        vf_cuentas.PresupuestoMayo = presupuestoMayo
        vf_cuentas.PresupuestoJunio = presupuestoJunio
        vf_cuentas.PresupuestoJulio = presupuestoJulio
        vf_cuentas.PresupuestoAgosto = presupuestoAgosto
        vf_cuentas.PresupuestoSeptiembre = presupuestoSeptiembre
        vf_cuentas.PresupuestoOctubre = presupuestoOctubre
        vf_cuentas.PresupuestoNoviembre = presupuestoNoviembre
        vf_cuentas.PresupuestoDiciembre = presupuestoDiciembre
        ' The totals are taken as given, not summed from the monthly amounts. TotalSaldo reads
        ' them directly, so a record built in memory shows a yearly balance that agrees with its
        ' months only if the caller passes matching totals.
        vf_cuentas.TotalDebe = totalDebe
        vf_cuentas.TotalHaber = totalHaber
        Return vf_cuentas
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' Only idCuenta forms the entity key; idEjercicio plays no part in identity. In a tracking
    ''' query, two rows with the same idCuenta resolve to one object even when their idEjercicio
    ''' differs.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idCuenta() As Integer
        Get
            Return _idCuenta
        End Get
        Set(value As Integer)
            ' Unlike the other setters in this class, this one compares first. Reassigning the
            ' current key does nothing. A different value on an attached object not in the Added
            ' state makes ReportPropertyChanging throw, because Entity Framework forbids key
            ' changes there.
            If (_idCuenta <> value) Then
                OnidCuentaChanging(value)
                ReportPropertyChanging("idCuenta")
                ' For an Integer, SetValidValue returns the value unchanged. Its null check
                ' matters only for the string columns below.
                _idCuenta = StructuralObject.SetValidValue(value, "idCuenta")
                ReportPropertyChanged("idCuenta")
                OnidCuentaChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0, which is why a factory call with idCuenta 0 never enters the setter's body.
    ''' </summary>
    Private _idCuenta As Integer
    Partial Private Sub OnidCuentaChanging(value As Integer)
    End Sub
    Partial Private Sub OnidCuentaChanged()
    End Sub

    ''' <summary>
    ''' Required but not part of the key, so unlike idCuenta it can be reassigned on a tracked
    ''' object like any other scalar.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idEjercicio() As Integer
        Get
            Return _idEjercicio
        End Get
        Set(value As Integer)
            ' There is no equality check here. Assigning the value already held still calls both
            ' partial hooks and reports the change to the tracker and to PropertyChanged
            ' listeners.
            OnidEjercicioChanging(value)
            ReportPropertyChanging("idEjercicio")
            _idEjercicio = StructuralObject.SetValidValue(value, "idEjercicio")
            ReportPropertyChanged("idEjercicio")
            OnidEjercicioChanged()
        End Set
    End Property
    Private _idEjercicio As Integer
    Partial Private Sub OnidEjercicioChanging(value As Integer)
    End Sub
    Partial Private Sub OnidEjercicioChanged()
    End Sub

    ''' <summary>
    ''' May be Nothing. Nivel counts its characters, so a row without an account number has level 0.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroCuenta() As String
        Get
            Return _NumeroCuenta
        End Get
        Set(value As String)
            OnNumeroCuentaChanging(value)
            ReportPropertyChanging("NumeroCuenta")
            ' The True argument lets Nothing through; with False, SetValidValue would throw a
            ' ConstraintException on Nothing. No length or format check happens here, so Nivel
            ' reflects whatever string is stored.
            _NumeroCuenta = StructuralObject.SetValidValue(value, True, "NumeroCuenta")
            ReportPropertyChanged("NumeroCuenta")
            OnNumeroCuentaChanged()
        End Set
    End Property
    Private _NumeroCuenta As String
    Partial Private Sub OnNumeroCuentaChanging(value As String)
    End Sub
    Partial Private Sub OnNumeroCuentaChanged()
    End Sub

    ''' <summary>
    ''' Optional text stored as given. Nothing else in this class reads it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Mote() As String
        Get
            Return _Mote
        End Get
        Set(value As String)
            OnMoteChanging(value)
            ReportPropertyChanging("Mote")
            _Mote = StructuralObject.SetValidValue(value, True, "Mote")
            ReportPropertyChanged("Mote")
            OnMoteChanged()
        End Set
    End Property
    Private _Mote As String
    Partial Private Sub OnMoteChanging(value As String)
    End Sub
    Partial Private Sub OnMoteChanged()
    End Sub

    ''' <summary>
    ''' Optional. An empty string is kept as empty and is not turned into Nothing, because
    ''' SetValidValue returns its input.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(value As String)
            OnDenominacionChanging(value)
            ReportPropertyChanging("Denominacion")
            _Denominacion = StructuralObject.SetValidValue(value, True, "Denominacion")
            ReportPropertyChanged("Denominacion")
            OnDenominacionChanged()
        End Set
    End Property
    Private _Denominacion As String
    Partial Private Sub OnDenominacionChanging(value As String)
    End Sub
    Partial Private Sub OnDenominacionChanged()
    End Sub

    ''' <summary>
    ''' Free optional text. As with the other strings, no trimming or length limit is applied on
    ''' assignment.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Observaciones() As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            OnObservacionesChanging(value)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
            OnObservacionesChanged()
        End Set
    End Property
    Private _Observaciones As String
    Partial Private Sub OnObservacionesChanging(value As String)
    End Sub
    Partial Private Sub OnObservacionesChanged()
    End Sub

    ''' <summary>
    ''' Accepts Nothing or any integer; the nullable overload of SetValidValue does no range check.
    ''' No derived property uses this column.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idEmpresaAmortizacion() As Nullable(Of Integer)
        Get
            Return _idEmpresaAmortizacion
        End Get
        Set(value As Nullable(Of Integer))
            OnidEmpresaAmortizacionChanging(value)
            ReportPropertyChanging("idEmpresaAmortizacion")
            ' For Nullable(Of Integer), SetValidValue passes the value through, Nothing included.
            _idEmpresaAmortizacion = StructuralObject.SetValidValue(value, "idEmpresaAmortizacion")
            ReportPropertyChanged("idEmpresaAmortizacion")
            OnidEmpresaAmortizacionChanged()
        End Set
    End Property
    Private _idEmpresaAmortizacion As Nullable(Of Integer)
    Partial Private Sub OnidEmpresaAmortizacionChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidEmpresaAmortizacionChanged()
    End Sub

    ''' <summary>
    ''' Budgets cannot be Nothing and default to 0 on a new object. A zero budget is the case
    ''' Porcentaje guards, giving 0 rather than a division by zero. With PresupuestoEnero 1000 and
    ''' SaldoEnero 1150, DesvioPresupuestoEnero is 150 and its percentage is 15.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoEnero() As Double
        Get
            Return _PresupuestoEnero
        End Get
        Set(value As Double)
            ' Like every non-key setter here, it notifies even when the budget does not change.
            OnPresupuestoEneroChanging(value)
            ReportPropertyChanging("PresupuestoEnero")
            _PresupuestoEnero = StructuralObject.SetValidValue(value, "PresupuestoEnero")
            ReportPropertyChanged("PresupuestoEnero")
            OnPresupuestoEneroChanged()
        End Set
    End Property
    Private _PresupuestoEnero As Double
    Partial Private Sub OnPresupuestoEneroChanging(value As Double)
    End Sub
    Partial Private Sub OnPresupuestoEneroChanged()
    End Sub

    ''' <summary>
    ''' A negative budget is accepted and flips the sign of the percentage. With a budget of -200
    ''' and SaldoFebrero -150, the deviation is 50 and PorcentajeDesvioPresupuestoFebrero is -25.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoFebrero() As Double
        Get
            Return _PresupuestoFebrero
        End Get
        Set(value As Double)
            OnPresupuestoFebreroChanging(value)
            ReportPropertyChanging("PresupuestoFebrero")
            _PresupuestoFebrero = StructuralObject.SetValidValue(value, "PresupuestoFebrero")
            ReportPropertyChanged("PresupuestoFebrero")
            OnPresupuestoFebreroChanged()
        End Set
    End Property
    Private _PresupuestoFebrero As Double
    Partial Private Sub OnPresupuestoFebreroChanging(value As Double)
    End Sub
    Partial Private Sub OnPresupuestoFebreroChanged()
    End Sub

    ''' <summary>
    ''' With PresupuestoMarzo 500 and SaldoMarzo 620, DesvioPresupuestoMarzo is 120 and
    ''' PorcentajeDesvioPresupuestoMarzo is 24.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoMarzo() As Double
        Get
            Return _PresupuestoMarzo
        End Get
        Set(value As Double)
            OnPresupuestoMarzoChanging(value)
            ReportPropertyChanging("PresupuestoMarzo")
            _PresupuestoMarzo = StructuralObject.SetValidValue(value, "PresupuestoMarzo")
            ReportPropertyChanged("PresupuestoMarzo")
            OnPresupuestoMarzoChanged()
        End Set
    End Property
    Private _PresupuestoMarzo As Double
    Partial Private Sub OnPresupuestoMarzoChanging(value As Double)
    End Sub
    Partial Private Sub OnPresupuestoMarzoChanged()
    End Sub

    ''' <summary>
    ''' A month with a budget but no movements still shows a deviation. PresupuestoAbril 300 with
    ''' both April amounts Nothing gives SaldoAbril 0, a deviation of -300 and a percentage of -100.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoAbril() As Double
        Get
            Return _PresupuestoAbril
        End Get
        Set(value As Double)
            OnPresupuestoAbrilChanging(value)
            ReportPropertyChanging("PresupuestoAbril")
            _PresupuestoAbril = StructuralObject.SetValidValue(value, "PresupuestoAbril")
            ReportPropertyChanged("PresupuestoAbril")
            OnPresupuestoAbrilChanged()
        End Set
    End Property
    Private _PresupuestoAbril As Double
    Partial Private Sub OnPresupuestoAbrilChanging(value As Double)
    End Sub
    Partial Private Sub OnPresupuestoAbrilChanged()
    End Sub

    ''' <summary>
    ''' A new budget changes DesvioPresupuestoMayo and PorcentajeDesvioPresupuestoMayo on their next
    ''' read, but the change notification names only PresupuestoMayo.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoMayo() As Double
        Get
            Return _PresupuestoMayo
        End Get
        Set(value As Double)
            OnPresupuestoMayoChanging(value)
            ReportPropertyChanging("PresupuestoMayo")
            _PresupuestoMayo = StructuralObject.SetValidValue(value, "PresupuestoMayo")
            ReportPropertyChanged("PresupuestoMayo")
            OnPresupuestoMayoChanged()
        End Set
    End Property
    Private _PresupuestoMayo As Double
    Partial Private Sub OnPresupuestoMayoChanging(value As Double)
    End Sub
    Partial Private Sub OnPresupuestoMayoChanged()
    End Sub

    ''' <summary>
    ''' Stored unrounded, exactly as assigned. Only the derived properties pass through Redondea, so
    ''' a budget of 250.125 is kept as is while the deviation is shown to two decimals.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoJunio() As Double
        Get
            Return _PresupuestoJunio
        End Get
        Set(value As Double)
            OnPresupuestoJunioChanging(value)
            ReportPropertyChanging("PresupuestoJunio")
            _PresupuestoJunio = StructuralObject.SetValidValue(value, "PresupuestoJunio")
            ReportPropertyChanged("PresupuestoJunio")
            OnPresupuestoJunioChanged()
        End Set
    End Property
    Private _PresupuestoJunio As Double
    Partial Private Sub OnPresupuestoJunioChanging(value As Double)
    End Sub
    Partial Private Sub OnPresupuestoJunioChanged()
    End Sub

    ''' <summary>
    ''' Also enters the inline twelve-month sum, which appears twice: once in DesvioPresupuestoTotal
    ''' and once in PorcentajeDesvioPresupuestoTotal. A change to how budgets are summed has to be
    ''' made in both places.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoJulio() As Double
        Get
            Return _PresupuestoJulio
        End Get
        Set(value As Double)
            OnPresupuestoJulioChanging(value)
            ReportPropertyChanging("PresupuestoJulio")
            _PresupuestoJulio = StructuralObject.SetValidValue(value, "PresupuestoJulio")
            ReportPropertyChanged("PresupuestoJulio")
            OnPresupuestoJulioChanged()
        End Set
    End Property
    Private _PresupuestoJulio As Double
    Partial Private Sub OnPresupuestoJulioChanging(value As Double)
    End Sub
    Partial Private Sub OnPresupuestoJulioChanged()
    End Sub

    ''' <summary>
    ''' A budget of exactly 0 makes PorcentajeDesvioPresupuestoAgosto 0 whatever the August balance.
    ''' A balance of 900 still reads 0 percent, while DesvioPresupuestoAgosto shows 900.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoAgosto() As Double
        Get
            Return _PresupuestoAgosto
        End Get
        Set(value As Double)
            OnPresupuestoAgostoChanging(value)
            ReportPropertyChanging("PresupuestoAgosto")
            _PresupuestoAgosto = StructuralObject.SetValidValue(value, "PresupuestoAgosto")
            ReportPropertyChanged("PresupuestoAgosto")
            OnPresupuestoAgostoChanged()
        End Set
    End Property
    Private _PresupuestoAgosto As Double
    Partial Private Sub OnPresupuestoAgostoChanging(value As Double)
    End Sub
    Partial Private Sub OnPresupuestoAgostoChanged()
    End Sub

    ''' <summary>
    ''' With PresupuestoSeptiembre 1200 and SaldoSeptiembre 900, the deviation is -300 and the
    ''' percentage is -25.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoSeptiembre() As Double
        Get
            Return _PresupuestoSeptiembre
        End Get
        Set(value As Double)
            OnPresupuestoSeptiembreChanging(value)
            ReportPropertyChanging("PresupuestoSeptiembre")
            _PresupuestoSeptiembre = StructuralObject.SetValidValue(value, "PresupuestoSeptiembre")
            ReportPropertyChanged("PresupuestoSeptiembre")
            OnPresupuestoSeptiembreChanged()
        End Set
    End Property
    Private _PresupuestoSeptiembre As Double
    Partial Private Sub OnPresupuestoSeptiembreChanging(value As Double)
    End Sub
    Partial Private Sub OnPresupuestoSeptiembreChanged()
    End Sub

    ''' <summary>
    ''' With PresupuestoOctubre 400 and SaldoOctubre 410, the deviation is 10 and the percentage is
    ''' 2.5.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoOctubre() As Double
        Get
            Return _PresupuestoOctubre
        End Get
        Set(value As Double)
            OnPresupuestoOctubreChanging(value)
            ReportPropertyChanging("PresupuestoOctubre")
            _PresupuestoOctubre = StructuralObject.SetValidValue(value, "PresupuestoOctubre")
            ReportPropertyChanged("PresupuestoOctubre")
            OnPresupuestoOctubreChanged()
        End Set
    End Property
    Private _PresupuestoOctubre As Double
    Partial Private Sub OnPresupuestoOctubreChanging(value As Double)
    End Sub
    Partial Private Sub OnPresupuestoOctubreChanged()
    End Sub

    ''' <summary>
    ''' With PresupuestoNoviembre 750 and SaldoNoviembre 1000, the deviation is 250 and the
    ''' percentage is 33.33, after Redondea cuts 33.333.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoNoviembre() As Double
        Get
            Return _PresupuestoNoviembre
        End Get
        Set(value As Double)
            OnPresupuestoNoviembreChanging(value)
            ReportPropertyChanging("PresupuestoNoviembre")
            _PresupuestoNoviembre = StructuralObject.SetValidValue(value, "PresupuestoNoviembre")
            ReportPropertyChanged("PresupuestoNoviembre")
            OnPresupuestoNoviembreChanged()
        End Set
    End Property
    Private _PresupuestoNoviembre As Double
    Partial Private Sub OnPresupuestoNoviembreChanging(value As Double)
    End Sub
    Partial Private Sub OnPresupuestoNoviembreChanged()
    End Sub

    ''' <summary>
    ''' The last of the twelve budgets summed for the yearly figures. With all twelve at 1000, that
    ''' sum is 12000.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property PresupuestoDiciembre() As Double
        Get
            Return _PresupuestoDiciembre
        End Get
        Set(value As Double)
            OnPresupuestoDiciembreChanging(value)
            ReportPropertyChanging("PresupuestoDiciembre")
            _PresupuestoDiciembre = StructuralObject.SetValidValue(value, "PresupuestoDiciembre")
            ReportPropertyChanged("PresupuestoDiciembre")
            OnPresupuestoDiciembreChanged()
        End Set
    End Property
    Private _PresupuestoDiciembre As Double
    Partial Private Sub OnPresupuestoDiciembreChanging(value As Double)
    End Sub
    Partial Private Sub OnPresupuestoDiciembreChanged()
    End Sub

    ''' <summary>
    ''' Monthly debits are optional. Nothing and 0 are different stored values but give the same
    ''' SaldoEnero, because the balance reads them with GetValueOrDefault.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DebeEnero() As Nullable(Of Double)
        Get
            Return _DebeEnero
        End Get
        Set(value As Nullable(Of Double))
            OnDebeEneroChanging(value)
            ReportPropertyChanging("DebeEnero")
            _DebeEnero = StructuralObject.SetValidValue(value, "DebeEnero")
            ReportPropertyChanged("DebeEnero")
            OnDebeEneroChanged()
        End Set
    End Property
    Private _DebeEnero As Nullable(Of Double)
    Partial Private Sub OnDebeEneroChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnDebeEneroChanged()
    End Sub

    ''' <summary>
    ''' DebeFebrero 800 with HaberFebrero 650 gives SaldoFebrero 150.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DebeFebrero() As Nullable(Of Double)
        Get
            Return _DebeFebrero
        End Get
        Set(value As Nullable(Of Double))
            OnDebeFebreroChanging(value)
            ReportPropertyChanging("DebeFebrero")
            _DebeFebrero = StructuralObject.SetValidValue(value, "DebeFebrero")
            ReportPropertyChanged("DebeFebrero")
            OnDebeFebreroChanged()
        End Set
    End Property
    Private _DebeFebrero As Nullable(Of Double)
    Partial Private Sub OnDebeFebreroChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnDebeFebreroChanged()
    End Sub

    ''' <summary>
    ''' Monthly debits are not added into TotalDebe here, so editing a month leaves TotalDebe and
    ''' TotalSaldo unchanged.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DebeMarzo() As Nullable(Of Double)
        Get
            Return _DebeMarzo
        End Get
        Set(value As Nullable(Of Double))
            OnDebeMarzoChanging(value)
            ReportPropertyChanging("DebeMarzo")
            _DebeMarzo = StructuralObject.SetValidValue(value, "DebeMarzo")
            ReportPropertyChanged("DebeMarzo")
            OnDebeMarzoChanged()
        End Set
    End Property
    Private _DebeMarzo As Nullable(Of Double)
    Partial Private Sub OnDebeMarzoChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnDebeMarzoChanged()
    End Sub

    ''' <summary>
    ''' Negative debits are accepted and simply lower the balance: DebeAbril -50 with HaberAbril
    ''' Nothing gives SaldoAbril -50.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DebeAbril() As Nullable(Of Double)
        Get
            Return _DebeAbril
        End Get
        Set(value As Nullable(Of Double))
            OnDebeAbrilChanging(value)
            ReportPropertyChanging("DebeAbril")
            _DebeAbril = StructuralObject.SetValidValue(value, "DebeAbril")
            ReportPropertyChanged("DebeAbril")
            OnDebeAbrilChanged()
        End Set
    End Property
    Private _DebeAbril As Nullable(Of Double)
    Partial Private Sub OnDebeAbrilChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnDebeAbrilChanged()
    End Sub

    ''' <summary>
    ''' Read only by SaldoMayo. No other derived property uses a monthly debit directly.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DebeMayo() As Nullable(Of Double)
        Get
            Return _DebeMayo
        End Get
        Set(value As Nullable(Of Double))
            OnDebeMayoChanging(value)
            ReportPropertyChanging("DebeMayo")
            _DebeMayo = StructuralObject.SetValidValue(value, "DebeMayo")
            ReportPropertyChanged("DebeMayo")
            OnDebeMayoChanged()
        End Set
    End Property
    Private _DebeMayo As Nullable(Of Double)
    Partial Private Sub OnDebeMayoChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnDebeMayoChanged()
    End Sub

    ''' <summary>
    ''' DebeJunio 1200.5 and HaberJunio 200.25 give SaldoJunio 1000.25.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DebeJunio() As Nullable(Of Double)
        Get
            Return _DebeJunio
        End Get
        Set(value As Nullable(Of Double))
            OnDebeJunioChanging(value)
            ReportPropertyChanging("DebeJunio")
            _DebeJunio = StructuralObject.SetValidValue(value, "DebeJunio")
            ReportPropertyChanged("DebeJunio")
            OnDebeJunioChanged()
        End Set
    End Property
    Private _DebeJunio As Nullable(Of Double)
    Partial Private Sub OnDebeJunioChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnDebeJunioChanged()
    End Sub

    ''' <summary>
    ''' Setting it back to Nothing is allowed and makes SaldoJulio the negated credit, for example
    ''' -75 when HaberJulio is 75.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DebeJulio() As Nullable(Of Double)
        Get
            Return _DebeJulio
        End Get
        Set(value As Nullable(Of Double))
            OnDebeJulioChanging(value)
            ReportPropertyChanging("DebeJulio")
            _DebeJulio = StructuralObject.SetValidValue(value, "DebeJulio")
            ReportPropertyChanged("DebeJulio")
            OnDebeJulioChanged()
        End Set
    End Property
    Private _DebeJulio As Nullable(Of Double)
    Partial Private Sub OnDebeJulioChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnDebeJulioChanged()
    End Sub

    ''' <summary>
    ''' Stored with whatever decimals it arrives with. SaldoAgosto rounds the difference to two
    ''' decimals, but DebeAgosto itself keeps them all.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DebeAgosto() As Nullable(Of Double)
        Get
            Return _DebeAgosto
        End Get
        Set(value As Nullable(Of Double))
            OnDebeAgostoChanging(value)
            ReportPropertyChanging("DebeAgosto")
            _DebeAgosto = StructuralObject.SetValidValue(value, "DebeAgosto")
            ReportPropertyChanged("DebeAgosto")
            OnDebeAgostoChanged()
        End Set
    End Property
    Private _DebeAgosto As Nullable(Of Double)
    Partial Private Sub OnDebeAgostoChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnDebeAgostoChanged()
    End Sub

    ''' <summary>
    ''' DebeSeptiembre 0 and HaberSeptiembre 0 give SaldoSeptiembre 0, the same as when both are
    ''' Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DebeSeptiembre() As Nullable(Of Double)
        Get
            Return _DebeSeptiembre
        End Get
        Set(value As Nullable(Of Double))
            OnDebeSeptiembreChanging(value)
            ReportPropertyChanging("DebeSeptiembre")
            _DebeSeptiembre = StructuralObject.SetValidValue(value, "DebeSeptiembre")
            ReportPropertyChanged("DebeSeptiembre")
            OnDebeSeptiembreChanged()
        End Set
    End Property
    Private _DebeSeptiembre As Nullable(Of Double)
    Partial Private Sub OnDebeSeptiembreChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnDebeSeptiembreChanged()
    End Sub

    ''' <summary>
    ''' The notification names DebeOctubre only. Anything bound to SaldoOctubre or the October
    ''' deviation learns of the new value only when it reads them again.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DebeOctubre() As Nullable(Of Double)
        Get
            Return _DebeOctubre
        End Get
        Set(value As Nullable(Of Double))
            OnDebeOctubreChanging(value)
            ReportPropertyChanging("DebeOctubre")
            _DebeOctubre = StructuralObject.SetValidValue(value, "DebeOctubre")
            ReportPropertyChanged("DebeOctubre")
            OnDebeOctubreChanged()
        End Set
    End Property
    Private _DebeOctubre As Nullable(Of Double)
    Partial Private Sub OnDebeOctubreChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnDebeOctubreChanged()
    End Sub

    ''' <summary>
    ''' DebeNoviembre 300 and HaberNoviembre 300 cancel to a balance of 0, which against a
    ''' December-free budget of 0 also gives a deviation of 0.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DebeNoviembre() As Nullable(Of Double)
        Get
            Return _DebeNoviembre
        End Get
        Set(value As Nullable(Of Double))
            OnDebeNoviembreChanging(value)
            ReportPropertyChanging("DebeNoviembre")
            _DebeNoviembre = StructuralObject.SetValidValue(value, "DebeNoviembre")
            ReportPropertyChanged("DebeNoviembre")
            OnDebeNoviembreChanged()
        End Set
    End Property
    Private _DebeNoviembre As Nullable(Of Double)
    Partial Private Sub OnDebeNoviembreChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnDebeNoviembreChanged()
    End Sub

    ''' <summary>
    ''' Nothing in this class checks that the twelve monthly debits add up to TotalDebe.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property DebeDiciembre() As Nullable(Of Double)
        Get
            Return _DebeDiciembre
        End Get
        Set(value As Nullable(Of Double))
            OnDebeDiciembreChanging(value)
            ReportPropertyChanging("DebeDiciembre")
            _DebeDiciembre = StructuralObject.SetValidValue(value, "DebeDiciembre")
            ReportPropertyChanged("DebeDiciembre")
            OnDebeDiciembreChanged()
        End Set
    End Property
    Private _DebeDiciembre As Nullable(Of Double)
    Partial Private Sub OnDebeDiciembreChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnDebeDiciembreChanged()
    End Sub

    ''' <summary>
    ''' Credits are subtracted in the balances, so a month with credits only is negative. HaberEnero
    ''' 400 with DebeEnero Nothing gives SaldoEnero -400.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HaberEnero() As Nullable(Of Double)
        Get
            Return _HaberEnero
        End Get
        Set(value As Nullable(Of Double))
            OnHaberEneroChanging(value)
            ReportPropertyChanging("HaberEnero")
            _HaberEnero = StructuralObject.SetValidValue(value, "HaberEnero")
            ReportPropertyChanged("HaberEnero")
            OnHaberEneroChanged()
        End Set
    End Property
    Private _HaberEnero As Nullable(Of Double)
    Partial Private Sub OnHaberEneroChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnHaberEneroChanged()
    End Sub

    ''' <summary>
    ''' As with the debits, Nothing is read as 0: HaberFebrero Nothing and DebeFebrero 90 give
    ''' SaldoFebrero 90.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HaberFebrero() As Nullable(Of Double)
        Get
            Return _HaberFebrero
        End Get
        Set(value As Nullable(Of Double))
            OnHaberFebreroChanging(value)
            ReportPropertyChanging("HaberFebrero")
            _HaberFebrero = StructuralObject.SetValidValue(value, "HaberFebrero")
            ReportPropertyChanged("HaberFebrero")
            OnHaberFebreroChanged()
        End Set
    End Property
    Private _HaberFebrero As Nullable(Of Double)
    Partial Private Sub OnHaberFebreroChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnHaberFebreroChanged()
    End Sub

    ''' <summary>
    ''' HaberMarzo 620.75 against DebeMarzo 1240.75 gives SaldoMarzo 620.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HaberMarzo() As Nullable(Of Double)
        Get
            Return _HaberMarzo
        End Get
        Set(value As Nullable(Of Double))
            OnHaberMarzoChanging(value)
            ReportPropertyChanging("HaberMarzo")
            _HaberMarzo = StructuralObject.SetValidValue(value, "HaberMarzo")
            ReportPropertyChanged("HaberMarzo")
            OnHaberMarzoChanged()
        End Set
    End Property
    Private _HaberMarzo As Nullable(Of Double)
    Partial Private Sub OnHaberMarzoChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnHaberMarzoChanged()
    End Sub

    ''' <summary>
    ''' A negative credit raises the balance: HaberAbril -30 with DebeAbril 0 gives SaldoAbril 30.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HaberAbril() As Nullable(Of Double)
        Get
            Return _HaberAbril
        End Get
        Set(value As Nullable(Of Double))
            OnHaberAbrilChanging(value)
            ReportPropertyChanging("HaberAbril")
            _HaberAbril = StructuralObject.SetValidValue(value, "HaberAbril")
            ReportPropertyChanged("HaberAbril")
            OnHaberAbrilChanged()
        End Set
    End Property
    Private _HaberAbril As Nullable(Of Double)
    Partial Private Sub OnHaberAbrilChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnHaberAbrilChanged()
    End Sub

    ''' <summary>
    ''' Kept at full precision. Only the resulting SaldoMayo is rounded.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HaberMayo() As Nullable(Of Double)
        Get
            Return _HaberMayo
        End Get
        Set(value As Nullable(Of Double))
            OnHaberMayoChanging(value)
            ReportPropertyChanging("HaberMayo")
            _HaberMayo = StructuralObject.SetValidValue(value, "HaberMayo")
            ReportPropertyChanged("HaberMayo")
            OnHaberMayoChanged()
        End Set
    End Property
    Private _HaberMayo As Nullable(Of Double)
    Partial Private Sub OnHaberMayoChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnHaberMayoChanged()
    End Sub

    ''' <summary>
    ''' Not added into TotalHaber, which is a separate stored column.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HaberJunio() As Nullable(Of Double)
        Get
            Return _HaberJunio
        End Get
        Set(value As Nullable(Of Double))
            OnHaberJunioChanging(value)
            ReportPropertyChanging("HaberJunio")
            _HaberJunio = StructuralObject.SetValidValue(value, "HaberJunio")
            ReportPropertyChanged("HaberJunio")
            OnHaberJunioChanged()
        End Set
    End Property
    Private _HaberJunio As Nullable(Of Double)
    Partial Private Sub OnHaberJunioChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnHaberJunioChanged()
    End Sub

    ''' <summary>
    ''' HaberJulio 75 with DebeJulio Nothing gives SaldoJulio -75.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HaberJulio() As Nullable(Of Double)
        Get
            Return _HaberJulio
        End Get
        Set(value As Nullable(Of Double))
            OnHaberJulioChanging(value)
            ReportPropertyChanging("HaberJulio")
            _HaberJulio = StructuralObject.SetValidValue(value, "HaberJulio")
            ReportPropertyChanged("HaberJulio")
            OnHaberJulioChanged()
        End Set
    End Property
    Private _HaberJulio As Nullable(Of Double)
    Partial Private Sub OnHaberJulioChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnHaberJulioChanged()
    End Sub

    ''' <summary>
    ''' Credits equal to the debits give a zero balance, and then DesvioPresupuestoAgosto is just
    ''' the negated budget.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HaberAgosto() As Nullable(Of Double)
        Get
            Return _HaberAgosto
        End Get
        Set(value As Nullable(Of Double))
            OnHaberAgostoChanging(value)
            ReportPropertyChanging("HaberAgosto")
            _HaberAgosto = StructuralObject.SetValidValue(value, "HaberAgosto")
            ReportPropertyChanged("HaberAgosto")
            OnHaberAgostoChanged()
        End Set
    End Property
    Private _HaberAgosto As Nullable(Of Double)
    Partial Private Sub OnHaberAgostoChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnHaberAgostoChanged()
    End Sub

    ''' <summary>
    ''' HaberSeptiembre 100 and DebeSeptiembre 1000 give SaldoSeptiembre 900.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HaberSeptiembre() As Nullable(Of Double)
        Get
            Return _HaberSeptiembre
        End Get
        Set(value As Nullable(Of Double))
            OnHaberSeptiembreChanging(value)
            ReportPropertyChanging("HaberSeptiembre")
            _HaberSeptiembre = StructuralObject.SetValidValue(value, "HaberSeptiembre")
            ReportPropertyChanged("HaberSeptiembre")
            OnHaberSeptiembreChanged()
        End Set
    End Property
    Private _HaberSeptiembre As Nullable(Of Double)
    Partial Private Sub OnHaberSeptiembreChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnHaberSeptiembreChanged()
    End Sub

    ''' <summary>
    ''' Accepts Nothing or any Double without a range check.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HaberOctubre() As Nullable(Of Double)
        Get
            Return _HaberOctubre
        End Get
        Set(value As Nullable(Of Double))
            OnHaberOctubreChanging(value)
            ReportPropertyChanging("HaberOctubre")
            _HaberOctubre = StructuralObject.SetValidValue(value, "HaberOctubre")
            ReportPropertyChanged("HaberOctubre")
            OnHaberOctubreChanged()
        End Set
    End Property
    Private _HaberOctubre As Nullable(Of Double)
    Partial Private Sub OnHaberOctubreChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnHaberOctubreChanged()
    End Sub

    ''' <summary>
    ''' HaberNoviembre 250 and DebeNoviembre 1250 give SaldoNoviembre 1000.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HaberNoviembre() As Nullable(Of Double)
        Get
            Return _HaberNoviembre
        End Get
        Set(value As Nullable(Of Double))
            OnHaberNoviembreChanging(value)
            ReportPropertyChanging("HaberNoviembre")
            _HaberNoviembre = StructuralObject.SetValidValue(value, "HaberNoviembre")
            ReportPropertyChanged("HaberNoviembre")
            OnHaberNoviembreChanged()
        End Set
    End Property
    Private _HaberNoviembre As Nullable(Of Double)
    Partial Private Sub OnHaberNoviembreChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnHaberNoviembreChanged()
    End Sub

    ''' <summary>
    ''' Nothing in this class checks that the twelve monthly credits add up to TotalHaber.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property HaberDiciembre() As Nullable(Of Double)
        Get
            Return _HaberDiciembre
        End Get
        Set(value As Nullable(Of Double))
            OnHaberDiciembreChanging(value)
            ReportPropertyChanging("HaberDiciembre")
            _HaberDiciembre = StructuralObject.SetValidValue(value, "HaberDiciembre")
            ReportPropertyChanged("HaberDiciembre")
            OnHaberDiciembreChanged()
        End Set
    End Property
    Private _HaberDiciembre As Nullable(Of Double)
    Partial Private Sub OnHaberDiciembreChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnHaberDiciembreChanged()
    End Sub

    ''' <summary>
    ''' The required debit total, taken from the view as is. TotalSaldo subtracts TotalHaber from
    ''' it, so the yearly balance follows this column, not the months. If the monthly debits sum to
    ''' 5000 but TotalDebe is 4800, TotalSaldo reflects 4800.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TotalDebe() As Double
        Get
            Return _TotalDebe
        End Get
        Set(value As Double)
            OnTotalDebeChanging(value)
            ReportPropertyChanging("TotalDebe")
            _TotalDebe = StructuralObject.SetValidValue(value, "TotalDebe")
            ReportPropertyChanged("TotalDebe")
            OnTotalDebeChanged()
        End Set
    End Property
    Private _TotalDebe As Double
    Partial Private Sub OnTotalDebeChanging(value As Double)
    End Sub
    Partial Private Sub OnTotalDebeChanged()
    End Sub

    ''' <summary>
    ''' Required. TotalDebe 9000 and TotalHaber 2500 give TotalSaldo 6500.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property TotalHaber() As Double
        Get
            Return _TotalHaber
        End Get
        Set(value As Double)
            OnTotalHaberChanging(value)
            ReportPropertyChanging("TotalHaber")
            _TotalHaber = StructuralObject.SetValidValue(value, "TotalHaber")
            ReportPropertyChanged("TotalHaber")
            OnTotalHaberChanged()
        End Set
    End Property
    Private _TotalHaber As Double
    Partial Private Sub OnTotalHaberChanging(value As Double)
    End Sub
    Partial Private Sub OnTotalHaberChanged()
    End Sub

#End Region

#Region "Propiedades calculadas"

    ''' <summary>Length of the account number, as cuentas.Nivel.</summary>
    Public ReadOnly Property Nivel As Integer
        Get
            ' If substitutes an empty string for Nothing, so Length cannot fail. "57" gives 2 and
            ' Nothing gives 0; spaces and any other characters count too.
            Return If(NumeroCuenta, "").Length
        End Get
    End Property

    ''' <summary>Labels of the parent accounts, filled by cuentas.Obtiene_vf_cuenta.</summary>
    Public Property Grupo1 As String
    ''' <summary>
    ''' Grupo2 to Grupo4, like Grupo1, are plain auto-properties without mapping attributes. Entity
    ''' Framework neither fills nor saves them, and they stay Nothing until set.
    ''' </summary>
    Public Property Grupo2 As String
    Public Property Grupo3 As String
    Public Property Grupo4 As String

    ''' <summary>
    ''' Rounds to two decimals, moving midpoints away from zero instead of using Math.Round's
    ''' default to-even rule. 0.125 becomes 0.13 and -0.125 becomes -0.13, where the default would
    ''' give 0.12 and -0.12. Every derived amount in this class passes through here.
    ''' </summary>
    Private Shared Function Redondea(v As Double) As Double
        Return Math.Round(v, 2, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>Deviation as a percentage of the budget; 0 when there is no budget.</summary>
    Private Shared Function Porcentaje(Desvio As Double, Presupuesto As Double) As Double
        ' Tests the budget for exactly 0 before dividing, because a Double division by 0 gives
        ' infinity or NaN instead of an error. A deviation of -25 on a budget of 200 gives -12.5,
        ' and any deviation on a budget of 0 gives 0. The deviation passed in is already rounded,
        ' and the quotient is rounded again.
        Return If(Presupuesto = 0, 0, Redondea(Desvio * 100 / Presupuesto))
    End Function

    ''' <summary>
    ''' Balances are debit minus credit (an empty month counts as 0); deviations are balance
    ''' minus budget. They are worked out here, so a summed record built in memory gives them too.
    ''' </summary>
    Public ReadOnly Property TotalSaldo As Double
        Get
            ' Uses the stored totals, not the monthly balances, so it can differ from the sum of
            ' SaldoEnero to SaldoDiciembre when months and totals disagree. TotalDebe 1500.4 and
            ' TotalHaber 320.15 give 1180.25, with any binary residue of the subtraction removed
            ' by Redondea.
            Return Redondea(TotalDebe - TotalHaber)
        End Get
    End Property

    Public ReadOnly Property SaldoEnero As Double
        Get
            ' GetValueOrDefault turns Nothing into 0. DebeEnero 100 with HaberEnero Nothing gives
            ' 100, and both Nothing give 0.
            Return Redondea(DebeEnero.GetValueOrDefault - HaberEnero.GetValueOrDefault)
        End Get
    End Property

    Public ReadOnly Property SaldoFebrero As Double
        Get
            ' Same rule for February. Recomputed on every read, so it always matches the current
            ' monthly amounts.
            Return Redondea(DebeFebrero.GetValueOrDefault - HaberFebrero.GetValueOrDefault)
        End Get
    End Property

    Public ReadOnly Property SaldoMarzo As Double
        Get
            ' DebeMarzo Nothing and HaberMarzo 50 give -50.
            Return Redondea(DebeMarzo.GetValueOrDefault - HaberMarzo.GetValueOrDefault)
        End Get
    End Property

    Public ReadOnly Property SaldoAbril As Double
        Get
            ' Feeds DesvioPresupuestoAbril, which subtracts the April budget from this rounded
            ' value.
            Return Redondea(DebeAbril.GetValueOrDefault - HaberAbril.GetValueOrDefault)
        End Get
    End Property

    Public ReadOnly Property SaldoMayo As Double
        Get
            ' DebeMayo 10.005 and HaberMayo Nothing come out to two decimals here, while the
            ' stored debit keeps all its decimals.
            Return Redondea(DebeMayo.GetValueOrDefault - HaberMayo.GetValueOrDefault)
        End Get
    End Property

    Public ReadOnly Property SaldoJunio As Double
        Get
            ' A negative result means the credits exceed the debits for the month.
            Return Redondea(DebeJunio.GetValueOrDefault - HaberJunio.GetValueOrDefault)
        End Get
    End Property

    Public ReadOnly Property SaldoJulio As Double
        Get
            ' Read by DesvioPresupuestoJulio, so any change to this formula also moves the July
            ' deviation and percentage.
            Return Redondea(DebeJulio.GetValueOrDefault - HaberJulio.GetValueOrDefault)
        End Get
    End Property

    Public ReadOnly Property SaldoAgosto As Double
        Get
            ' Depends only on the August debit and credit, never on the budget.
            Return Redondea(DebeAgosto.GetValueOrDefault - HaberAgosto.GetValueOrDefault)
        End Get
    End Property

    Public ReadOnly Property SaldoSeptiembre As Double
        Get
            ' DebeSeptiembre 1000 and HaberSeptiembre 100 give 900.
            Return Redondea(DebeSeptiembre.GetValueOrDefault - HaberSeptiembre.GetValueOrDefault)
        End Get
    End Property

    Public ReadOnly Property SaldoOctubre As Double
        Get
            ' DebeOctubre 410 and HaberOctubre Nothing give 410.
            Return Redondea(DebeOctubre.GetValueOrDefault - HaberOctubre.GetValueOrDefault)
        End Get
    End Property

    Public ReadOnly Property SaldoNoviembre As Double
        Get
            ' Both November amounts Nothing give 0.
            Return Redondea(DebeNoviembre.GetValueOrDefault - HaberNoviembre.GetValueOrDefault)
        End Get
    End Property

    Public ReadOnly Property SaldoDiciembre As Double
        Get
            ' The twelve monthly balances are not used by TotalSaldo, which has its own stored
            ' totals.
            Return Redondea(DebeDiciembre.GetValueOrDefault - HaberDiciembre.GetValueOrDefault)
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoEnero As Double
        Get
            ' Subtracts the budget from the already rounded balance and rounds again; a positive
            ' value means the balance exceeded the budget. SaldoEnero 80.5 against a budget of 100
            ' gives -19.5.
            Return Redondea(SaldoEnero - PresupuestoEnero)
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoFebrero As Double
        Get
            ' SaldoFebrero 150 against a budget of 150 gives 0.
            Return Redondea(SaldoFebrero - PresupuestoFebrero)
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoMarzo As Double
        Get
            ' SaldoMarzo 620 against 500 gives 120.
            Return Redondea(SaldoMarzo - PresupuestoMarzo)
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoAbril As Double
        Get
            ' SaldoAbril 0 against 300 gives -300.
            Return Redondea(SaldoAbril - PresupuestoAbril)
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoMayo As Double
        Get
            ' Reads PresupuestoMayo as stored, so a budget with more than two decimals affects the
            ' difference before Redondea trims it.
            Return Redondea(SaldoMayo - PresupuestoMayo)
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoJunio As Double
        Get
            ' SaldoJunio 1000.25 against 1000 gives 0.25.
            Return Redondea(SaldoJunio - PresupuestoJunio)
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoJulio As Double
        Get
            ' SaldoJulio -75 against a budget of 0 gives -75, yet its percentage is 0 because the
            ' budget is 0.
            Return Redondea(SaldoJulio - PresupuestoJulio)
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoAgosto As Double
        Get
            ' SaldoAgosto 900 against a budget of 0 gives 900.
            Return Redondea(SaldoAgosto - PresupuestoAgosto)
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoSeptiembre As Double
        Get
            ' SaldoSeptiembre 900 against 1200 gives -300.
            Return Redondea(SaldoSeptiembre - PresupuestoSeptiembre)
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoOctubre As Double
        Get
            ' SaldoOctubre 410 against 400 gives 10.
            Return Redondea(SaldoOctubre - PresupuestoOctubre)
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoNoviembre As Double
        Get
            ' SaldoNoviembre 1000 against 750 gives 250.
            Return Redondea(SaldoNoviembre - PresupuestoNoviembre)
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoDiciembre As Double
        Get
            ' The twelve monthly deviations are not summed anywhere; DesvioPresupuestoTotal is
            ' worked out from TotalSaldo instead.
            Return Redondea(SaldoDiciembre - PresupuestoDiciembre)
        End Get
    End Property

    Public ReadOnly Property DesvioPresupuestoTotal As Double
        Get
            ' Compares the yearly balance from the stored totals with the sum of all twelve
            ' budgets. With budgets of 1000 each (12000 in all) and TotalSaldo 11500, the result
            ' is -500.
            Return Redondea(TotalSaldo - (PresupuestoEnero + PresupuestoFebrero + PresupuestoMarzo + PresupuestoAbril + PresupuestoMayo + PresupuestoJunio + PresupuestoJulio + PresupuestoAgosto + PresupuestoSeptiembre + PresupuestoOctubre + PresupuestoNoviembre + PresupuestoDiciembre))
        End Get
    End Property

    Public ReadOnly Property PorcentajeDesvioPresupuestoEnero As Double
        Get
            ' Divides the January deviation by the January budget through Porcentaje: -19.5 on a
            ' budget of 100 gives -19.5.
            Return Porcentaje(DesvioPresupuestoEnero, PresupuestoEnero)
        End Get
    End Property

    Public ReadOnly Property PorcentajeDesvioPresupuestoFebrero As Double
        Get
            ' A deviation of -200 on a budget of 800 gives -25.
            Return Porcentaje(DesvioPresupuestoFebrero, PresupuestoFebrero)
        End Get
    End Property

    Public ReadOnly Property PorcentajeDesvioPresupuestoMarzo As Double
        Get
            ' 120 on 500 gives 24.
            Return Porcentaje(DesvioPresupuestoMarzo, PresupuestoMarzo)
        End Get
    End Property

    Public ReadOnly Property PorcentajeDesvioPresupuestoAbril As Double
        Get
            ' -300 on 300 gives -100, which is what any month with a budget and no movements
            ' shows.
            Return Porcentaje(DesvioPresupuestoAbril, PresupuestoAbril)
        End Get
    End Property

    Public ReadOnly Property PorcentajeDesvioPresupuestoMayo As Double
        Get
            ' The divisor is the stored May budget, unrounded.
            Return Porcentaje(DesvioPresupuestoMayo, PresupuestoMayo)
        End Get
    End Property

    Public ReadOnly Property PorcentajeDesvioPresupuestoJunio As Double
        Get
            ' 0.25 on 1000 gives 0.03, after Redondea rounds 0.025 away from zero.
            Return Porcentaje(DesvioPresupuestoJunio, PresupuestoJunio)
        End Get
    End Property

    Public ReadOnly Property PorcentajeDesvioPresupuestoJulio As Double
        Get
            ' A July budget of 0 gives 0 here, whatever DesvioPresupuestoJulio shows.
            Return Porcentaje(DesvioPresupuestoJulio, PresupuestoJulio)
        End Get
    End Property

    Public ReadOnly Property PorcentajeDesvioPresupuestoAgosto As Double
        Get
            ' A negative budget makes a positive deviation come out negative here.
            Return Porcentaje(DesvioPresupuestoAgosto, PresupuestoAgosto)
        End Get
    End Property

    Public ReadOnly Property PorcentajeDesvioPresupuestoSeptiembre As Double
        Get
            ' -300 on 1200 gives -25.
            Return Porcentaje(DesvioPresupuestoSeptiembre, PresupuestoSeptiembre)
        End Get
    End Property

    Public ReadOnly Property PorcentajeDesvioPresupuestoOctubre As Double
        Get
            ' 10 on 400 gives 2.5.
            Return Porcentaje(DesvioPresupuestoOctubre, PresupuestoOctubre)
        End Get
    End Property

    Public ReadOnly Property PorcentajeDesvioPresupuestoNoviembre As Double
        Get
            ' 250 on 750 gives 33.33.
            Return Porcentaje(DesvioPresupuestoNoviembre, PresupuestoNoviembre)
        End Get
    End Property

    Public ReadOnly Property PorcentajeDesvioPresupuestoDiciembre As Double
        Get
            ' The December budget alone is the divisor, not the yearly sum.
            Return Porcentaje(DesvioPresupuestoDiciembre, PresupuestoDiciembre)
        End Get
    End Property

    Public ReadOnly Property PorcentajeDesvioPresupuestoTotal As Double
        Get
            ' Repeats the twelve-budget sum as the divisor. -500 on 12000 gives -4.17, rounded
            ' from -4.1666; if every budget is 0, the result is 0.
            Return Porcentaje(DesvioPresupuestoTotal, PresupuestoEnero + PresupuestoFebrero + PresupuestoMarzo + PresupuestoAbril + PresupuestoMayo + PresupuestoJunio + PresupuestoJulio + PresupuestoAgosto + PresupuestoSeptiembre + PresupuestoOctubre + PresupuestoNoviembre + PresupuestoDiciembre)
        End Get
    End Property

#End Region

End Class
