' Maps one agents row onto an Entity Framework EntityObject so the object context can track, load
' and save it. Createagentes builds a detached instance with only its key set, and every other
' mapped column is optional. Each property setter runs the same sequence: a partial Changing hook,
' ReportPropertyChanging, StructuralObject.SetValidValue, ReportPropertyChanged, then a partial
' Changed hook. Change tracking therefore sees the old value before the new one is stored. If no
' other part of this partial class implements a hook, calling it does nothing.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity for one agent: code, name, tax id, bank account and e-mail. FechaBaja is set once the
''' agent has left.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="agentes")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class agentes
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createagentes(idAgente As Integer) As agentes
        ' Only idAgente is set because every other mapped column is nullable. For example,
        ' Createagentes(5) runs the full idAgente setter, while Createagentes(0) matches the
        ' field's default and so raises no change report.
        Dim agentes As agentes = New agentes
        agentes.idAgente = idAgente
        Return agentes
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' Entity key: EntityKeyProperty marks it as the identity the object context uses to match this
    ''' instance to its row, and IsNullable=False keeps it from being null.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAgente() As Integer
        Get
            Return _idAgente
        End Get
        Set(value As Integer)
            ' Unlike the other setters, this one does nothing when the value is unchanged, so
            ' assigning the same key again raises no change notification and calls neither hook.
            If (_idAgente <> value) Then
                OnidAgenteChanging(value)
                ReportPropertyChanging("idAgente")
                ' The value-type overload of SetValidValue takes no nullability flag and returns
                ' the value that is then stored in the field.
                _idAgente = StructuralObject.SetValidValue(value, "idAgente")
                ReportPropertyChanged("idAgente")
                OnidAgenteChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field, which starts at zero until the factory or the setter assigns it.
    ''' </summary>
    Private _idAgente As Integer
    Partial Private Sub OnidAgenteChanging(value As Integer)
    End Sub
    Partial Private Sub OnidAgenteChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ' This setter runs the full notification sequence even when the new code equals the
            ' old one, unlike idAgente.
            OnCodigoChanging(value)
            ReportPropertyChanging("Codigo")
            ' The True argument allows a null code; passing False would make SetValidValue reject
            ' Nothing with an exception.
            _Codigo = StructuralObject.SetValidValue(value, True, "Codigo")
            ReportPropertyChanged("Codigo")
            OnCodigoChanged()
        End Set
    End Property
    Private _Codigo As String
    Partial Private Sub OnCodigoChanging(value As String)
    End Sub
    Partial Private Sub OnCodigoChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(value As String)
            OnNombreChanging(value)
            ReportPropertyChanging("Nombre")
            _Nombre = StructuralObject.SetValidValue(value, True, "Nombre")
            ReportPropertyChanged("Nombre")
            OnNombreChanged()
        End Set
    End Property
    Private _Nombre As String
    Partial Private Sub OnNombreChanging(value As String)
    End Sub
    Partial Private Sub OnNombreChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CIF() As String
        Get
            Return _CIF
        End Get
        Set(value As String)
            OnCIFChanging(value)
            ReportPropertyChanging("CIF")
            _CIF = StructuralObject.SetValidValue(value, True, "CIF")
            ReportPropertyChanged("CIF")
            OnCIFChanged()
        End Set
    End Property
    Private _CIF As String
    Partial Private Sub OnCIFChanging(value As String)
    End Sub
    Partial Private Sub OnCIFChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(value As String)
            OnEmailChanging(value)
            ReportPropertyChanging("Email")
            _Email = StructuralObject.SetValidValue(value, True, "Email")
            ReportPropertyChanged("Email")
            OnEmailChanged()
        End Set
    End Property
    Private _Email As String
    Partial Private Sub OnEmailChanging(value As String)
    End Sub
    Partial Private Sub OnEmailChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IBAN() As String
        Get
            Return _IBAN
        End Get
        Set(value As String)
            OnIBANChanging(value)
            ReportPropertyChanging("IBAN")
            ' Only nullness is checked here; the account text is stored exactly as given.
            _IBAN = StructuralObject.SetValidValue(value, True, "IBAN")
            ReportPropertyChanged("IBAN")
            OnIBANChanged()
        End Set
    End Property
    Private _IBAN As String
    Partial Private Sub OnIBANChanging(value As String)
    End Sub
    Partial Private Sub OnIBANChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            Return _FechaBaja
        End Get
        Set(value As Nullable(Of Date))
            OnFechaBajaChanging(value)
            ReportPropertyChanging("FechaBaja")
            ' The Nullable(Of Date) overload accepts Nothing, which is stored when the agent has
            ' no leaving date.
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
            OnFechaBajaChanged()
        End Set
    End Property
    Private _FechaBaja As Nullable(Of Date)
    Partial Private Sub OnFechaBajaChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaBajaChanged()
    End Sub

    ''' <summary>
    ''' Optional address number; this class declares no navigation property for it, so it is read
    ''' and written as a plain value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idDireccion() As Nullable(Of Integer)
        Get
            Return _idDireccion
        End Get
        Set(value As Nullable(Of Integer))
            OnidDireccionChanging(value)
            ReportPropertyChanging("idDireccion")
            _idDireccion = StructuralObject.SetValidValue(value, "idDireccion")
            ReportPropertyChanged("idDireccion")
            OnidDireccionChanged()
        End Set
    End Property
    Private _idDireccion As Nullable(Of Integer)
    Partial Private Sub OnidDireccionChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidDireccionChanged()
    End Sub

    ''' <summary>
    ''' Nullable Double, so a missing rate (Nothing) stays distinct from a rate of zero.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property IRPF() As Nullable(Of Double)
        Get
            Return _IRPF
        End Get
        Set(value As Nullable(Of Double))
            OnIRPFChanging(value)
            ReportPropertyChanging("IRPF")
            _IRPF = StructuralObject.SetValidValue(value, "IRPF")
            ReportPropertyChanged("IRPF")
            OnIRPFChanged()
        End Set
    End Property
    Private _IRPF As Nullable(Of Double)
    Partial Private Sub OnIRPFChanging(value As Nullable(Of Double))
    End Sub
    Partial Private Sub OnIRPFChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Oficina() As String
        Get
            Return _Oficina
        End Get
        Set(value As String)
            OnOficinaChanging(value)
            ReportPropertyChanging("Oficina")
            _Oficina = StructuralObject.SetValidValue(value, True, "Oficina")
            ReportPropertyChanged("Oficina")
            OnOficinaChanged()
        End Set
    End Property
    Private _Oficina As String
    Partial Private Sub OnOficinaChanging(value As String)
    End Sub
    Partial Private Sub OnOficinaChanged()
    End Sub

#End Region

End Class
