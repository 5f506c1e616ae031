' Maps one row of the receipt amortisation table onto an Entity Framework EntityObject that the
' object context tracks and saves. The factory fills the key and the three columns that reject
' null: the start date, the end date and idEmpresa. The receipt number and every other column stay
' optional. Scalar setters share one sequence: partial Changing hook, ReportPropertyChanging,
' SetValidValue, ReportPropertyChanged, partial Changed hook. Two navigation properties reach the
' same enumeraciones type through two separately named relationships, and each has a companion
' EntityReference property for reading or initialising the link itself.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Entity for the amortisation plan of one receipt. The write-off cause and the company are
''' enumeraciones rows.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="amortizacionrecibos")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class amortizacionrecibos
    Inherits EntityObject

#Region "Factory Method"

    ''' <summary>Sets the key and the columns that cannot be null.</summary>
    Public Shared Function Createamortizacionrecibos(idAmortizacion As Integer, fechaInicioAmortizacion As Date, fechaFinAmortizacion As Date, idEmpresa As Integer) As amortizacionrecibos
        ' Example: Createamortizacionrecibos(0, inicio, fin, 2) leaves idAmortizacion at its
        ' default without notification, because the key setter skips equal values. The two dates
        ' and idEmpresa always go through their unguarded setters and report a change.
        Dim amortizacionrecibos As amortizacionrecibos = New amortizacionrecibos
        amortizacionrecibos.idAmortizacion = idAmortizacion
        amortizacionrecibos.FechaInicioAmortizacion = fechaInicioAmortizacion
        amortizacionrecibos.FechaFinAmortizacion = fechaFinAmortizacion
        amortizacionrecibos.idEmpresa = idEmpresa
        Return amortizacionrecibos
    End Function

#End Region

#Region "Primitive Properties"

    ''' <summary>
    ''' Entity key that identifies the instance to the object context, so every tracked row carries
    ''' one.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idAmortizacion() As Integer
        Get
            Return _idAmortizacion
        End Get
        Set(value As Integer)
            ' Only the key setter compares first; assigning the key its current value raises no
            ' ReportPropertyChanging and calls neither hook.
            If (_idAmortizacion <> value) Then
                OnidAmortizacionChanging(value)
                ReportPropertyChanging("idAmortizacion")
                _idAmortizacion = StructuralObject.SetValidValue(value, "idAmortizacion")
                ReportPropertyChanged("idAmortizacion")
                OnidAmortizacionChanged()
            End If
        End Set
    End Property
    Private _idAmortizacion As Integer
    Partial Private Sub OnidAmortizacionChanging(value As Integer)
    End Sub
    Partial Private Sub OnidAmortizacionChanged()
    End Sub

    ''' <summary>
    ''' Nullable, so a plan can exist without a receipt number; the factory does not require it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRecibo() As Nullable(Of Integer)
        Get
            Return _idRecibo
        End Get
        Set(value As Nullable(Of Integer))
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

    ''' <summary>
    ''' A value-type Date with IsNullable=False, which is why the factory takes it as an argument;
    ''' left unset it would hold Date.MinValue.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaInicioAmortizacion() As Date
        Get
            Return _FechaInicioAmortizacion
        End Get
        Set(value As Date)
            ' Unlike the key, this setter reports a change even when the same date is assigned
            ' again.
            OnFechaInicioAmortizacionChanging(value)
            ReportPropertyChanging("FechaInicioAmortizacion")
            _FechaInicioAmortizacion = StructuralObject.SetValidValue(value, "FechaInicioAmortizacion")
            ReportPropertyChanged("FechaInicioAmortizacion")
            OnFechaInicioAmortizacionChanged()
        End Set
    End Property
    Private _FechaInicioAmortizacion As Date
    Partial Private Sub OnFechaInicioAmortizacionChanging(value As Date)
    End Sub
    Partial Private Sub OnFechaInicioAmortizacionChanged()
    End Sub

    ''' <summary>
    ''' End of the amortisation period; nothing in this class compares it with
    ''' FechaInicioAmortizacion.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaFinAmortizacion() As Date
        Get
            Return _FechaFinAmortizacion
        End Get
        Set(value As Date)
            OnFechaFinAmortizacionChanging(value)
            ReportPropertyChanging("FechaFinAmortizacion")
            _FechaFinAmortizacion = StructuralObject.SetValidValue(value, "FechaFinAmortizacion")
            ReportPropertyChanged("FechaFinAmortizacion")
            OnFechaFinAmortizacionChanged()
        End Set
    End Property
    Private _FechaFinAmortizacion As Date
    Partial Private Sub OnFechaFinAmortizacionChanging(value As Date)
    End Sub
    Partial Private Sub OnFechaFinAmortizacionChanged()
    End Sub

    ''' <summary>
    ''' Integer type, so the yearly percentage holds whole numbers only; Nothing means no percentage
    ''' was given, which differs from 0.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property PorcentajeAnual() As Nullable(Of Integer)
        Get
            Return _PorcentajeAnual
        End Get
        Set(value As Nullable(Of Integer))
            OnPorcentajeAnualChanging(value)
            ReportPropertyChanging("PorcentajeAnual")
            _PorcentajeAnual = StructuralObject.SetValidValue(value, "PorcentajeAnual")
            ReportPropertyChanged("PorcentajeAnual")
            OnPorcentajeAnualChanged()
        End Set
    End Property
    Private _PorcentajeAnual As Nullable(Of Integer)
    Partial Private Sub OnPorcentajeAnualChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnPorcentajeAnualChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            Return _FechaBaja
        End Get
        Set(value As Nullable(Of Date))
            ' Nothing when no write-off date is stored; this setter does not touch idMotivoBaja,
            ' so the date and the cause are set independently.
            OnFechaBajaChanging(value)
            ReportPropertyChanging("FechaBaja")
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
    ''' Nullable, so a plan with no recorded write-off cause stores Nothing here.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idMotivoBaja() As Nullable(Of Integer)
        Get
            Return _idMotivoBaja
        End Get
        Set(value As Nullable(Of Integer))
            OnidMotivoBajaChanging(value)
            ReportPropertyChanging("idMotivoBaja")
            _idMotivoBaja = StructuralObject.SetValidValue(value, "idMotivoBaja")
            ReportPropertyChanged("idMotivoBaja")
            OnidMotivoBajaChanged()
        End Set
    End Property
    Private _idMotivoBaja As Nullable(Of Integer)
    Partial Private Sub OnidMotivoBajaChanging(value As Nullable(Of Integer))
    End Sub
    Partial Private Sub OnidMotivoBajaChanged()
    End Sub

    ''' <summary>
    ''' Integer with IsNullable=False, so it is never Nothing; it holds 0 until the factory or a
    ''' caller assigns it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idEmpresa() As Integer
        Get
            Return _idEmpresa
        End Get
        Set(value As Integer)
            OnidEmpresaChanging(value)
            ReportPropertyChanging("idEmpresa")
            _idEmpresa = StructuralObject.SetValidValue(value, "idEmpresa")
            ReportPropertyChanged("idEmpresa")
            OnidEmpresaChanged()
        End Set
    End Property
    Private _idEmpresa As Integer
    Partial Private Sub OnidEmpresaChanging(value As Integer)
    End Sub
    Partial Private Sub OnidEmpresaChanged()
    End Sub

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroCuenta() As String
        Get
            Return _NumeroCuenta
        End Get
        Set(value As String)
            OnNumeroCuentaChanging(value)
            ReportPropertyChanging("NumeroCuenta")
            ' True lets the account text be Nothing; only nullness is checked, not the format.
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
    ''' Optional; unlike the two amortisation dates, the factory does not fill it and it may remain
    ''' Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaAlta() As Nullable(Of Date)
        Get
            Return _FechaAlta
        End Get
        Set(value As Nullable(Of Date))
            OnFechaAltaChanging(value)
            ReportPropertyChanging("FechaAlta")
            _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
            OnFechaAltaChanged()
        End Set
    End Property
    Private _FechaAlta As Nullable(Of Date)
    Partial Private Sub OnFechaAltaChanging(value As Nullable(Of Date))
    End Sub
    Partial Private Sub OnFechaAltaChanged()
    End Sub

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' Related enumeraciones row through the amortizacionrecibos_motivobaja relationship. XmlIgnore
    ''' and SoapIgnore keep it out of XML and SOAP serialisation, while DataMember keeps it in the
    ''' data contract. IsReference=True on the class lets an object shared in that graph be written
    ''' once.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "amortizacionrecibos_motivobaja", "enumeraciones")>
    Public Property enumeraciones() As enumeraciones
        Get
            ' Looks up the EntityReference by full relationship name and target role, then reads
            ' Value, the single related entity or Nothing when there is none.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.amortizacionrecibos_motivobaja", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            ' Assigning Value changes the relationship itself, which the object context tracks;
            ' assigning Nothing removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.amortizacionrecibos_motivobaja", "enumeraciones").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the reference object itself so callers can work with the link directly;
    ''' BrowsableAttribute(False) hides it from designers and property grids.
    ''' </summary>
    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.amortizacionrecibos_motivobaja", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            ' Nothing is ignored, so assigning it leaves the current reference in place. A
            ' non-null value is passed to InitializeRelatedReference to become this entity's
            ' reference for the relationship.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.amortizacionrecibos_motivobaja", "enumeraciones", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern for the amortizacionrecibos_empresa relationship; the 1 suffix keeps the name
    ''' apart from the other property, since both point at the enumeraciones type.
    ''' </summary>
    <XmlIgnoreAttribute()>
    <SoapIgnoreAttribute()>
    <DataMemberAttribute()>
    <EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "amortizacionrecibos_empresa", "enumeraciones")>
    Public Property enumeraciones1() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.amortizacionrecibos_empresa", "enumeraciones").Value
        End Get
        Set(value As enumeraciones)
            ' Uses the same relationship name as the getter and enumeraciones1Reference; all three
            ' strings name amortizacionrecibos_empresa.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.amortizacionrecibos_empresa", "enumeraciones").Value = value
        End Set
    End Property

    <BrowsableAttribute(False)>
    <DataMemberAttribute()>
    Public Property enumeraciones1Reference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.amortizacionrecibos_empresa", "enumeraciones")
        End Get
        Set(value As EntityReference(Of enumeraciones))
            ' As with enumeracionesReference, Nothing is ignored.
            If (value IsNot Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.amortizacionrecibos_empresa", "enumeraciones", value)
            End If
        End Set
    End Property

#End Region

End Class
