' Entity Framework entity for one month of an amortization: a month code with the amortized,
' accumulated and residual amounts for it. Each scalar property wraps a private field and brackets
' each assignment with ReportPropertyChanging and ReportPropertyChanged so the object context can
' track the change. The parent amortizacionrecibos is reached only through the
' RelationshipManager, with the same relationship and role names in the navigation property and in
' its reference property. Createdetallesamortizacionrecibos builds an instance with the
' non-nullable values filled in.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="gestionseltefenModel", Name:="detallesamortizacionrecibos")>
<DataContract(IsReference:=True)>
Public Class detallesamortizacionrecibos
    Inherits EntityObject

    ''' <summary>
    ''' Backing field for the entity key; its setter is the only one that skips notifications when
    ''' the value is unchanged.
    ''' </summary>
    Private _idDetalle As Integer
    Private _Mes As Integer
    Private _ValorAmortizado As Double
    Private _ValorAcumulado As Double
    Private _ValorResidual As Double
    ''' <summary>
    ''' These two are nullable, so a detail may exist without a parent id or an application date;
    ''' the factory method leaves both as Nothing.
    ''' </summary>
    Private _idAmortizacion As Nullable(Of Integer)
    Private _FechaAplicacion As Nullable(Of Date)

    Public ReadOnly Property MesFecha As String
        Get
            ' Mes is expected to hold year and month as six digits, e.g. 202403 gives "2024/03";
            ' fewer than six digits makes Substring throw, and any digits past the sixth are
            ' dropped.
            Dim mm As String = Me.Mes.ToString
            Return mm.Substring(0, 4) & "/" & mm.Substring(4, 2)
        End Get
    End Property

    ''' <summary>
    ''' Sets only the five non-nullable scalar values; idAmortizacion, FechaAplicacion and the
    ''' parent link stay unset until assigned.
    ''' </summary>
    Public Shared Function Createdetallesamortizacionrecibos(idDetalle As Integer, mes As Integer, valorAmortizado As Double, valorAcumulado As Double, valorResidual As Double) As detallesamortizacionrecibos
        Dim detalle As detallesamortizacionrecibos = New detallesamortizacionrecibos
        detalle.idDetalle = idDetalle
        detalle.Mes = mes
        detalle.ValorAmortizado = valorAmortizado
        detalle.ValorAcumulado = valorAcumulado
        detalle.ValorResidual = valorResidual
        Return detalle
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idDetalle As Integer
        Get
            Return _idDetalle
        End Get
        Set(value As Integer)
            ' Equal values return early, so assigning the same key raises no change notifications;
            ' the other setters report even unchanged values.
            If Not (_idDetalle = value) Then
                ReportPropertyChanging("idDetalle")
                _idDetalle = StructuralObject.SetValidValue(value, "idDetalle")
                ReportPropertyChanged("idDetalle")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Mes As Integer
        Get
            Return _Mes
        End Get
        Set(value As Integer)
            ' Changing is reported before the field is written and Changed after it, so tracking
            ' sees the old and new values in that order.
            ReportPropertyChanging("Mes")
            _Mes = StructuralObject.SetValidValue(value, "Mes")
            ReportPropertyChanged("Mes")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property ValorAmortizado As Double
        Get
            Return _ValorAmortizado
        End Get
        Set(value As Double)
            ReportPropertyChanging("ValorAmortizado")
            _ValorAmortizado = StructuralObject.SetValidValue(value, "ValorAmortizado")
            ReportPropertyChanged("ValorAmortizado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property ValorAcumulado As Double
        Get
            Return _ValorAcumulado
        End Get
        Set(value As Double)
            ReportPropertyChanging("ValorAcumulado")
            _ValorAcumulado = StructuralObject.SetValidValue(value, "ValorAcumulado")
            ReportPropertyChanged("ValorAcumulado")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property ValorResidual As Double
        Get
            Return _ValorResidual
        End Get
        Set(value As Double)
            ReportPropertyChanging("ValorResidual")
            _ValorResidual = StructuralObject.SetValidValue(value, "ValorResidual")
            ReportPropertyChanged("ValorResidual")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idAmortizacion As Nullable(Of Integer)
        Get
            Return _idAmortizacion
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAmortizacion")
            _idAmortizacion = StructuralObject.SetValidValue(value, "idAmortizacion")
            ReportPropertyChanged("idAmortizacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaAplicacion As Nullable(Of Date)
        Get
            Return _FechaAplicacion
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaAplicacion")
            _FechaAplicacion = StructuralObject.SetValidValue(value, "FechaAplicacion")
            ReportPropertyChanged("FechaAplicacion")
        End Set
    End Property

    ''' <summary>
    ''' Ignored by the XML and SOAP serializers but still a data contract member, so only
    ''' DataContract serialization carries the parent object.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("gestionseltefenModel", "detallesamortizacionrecibos_amortizacionrecibos", "amortizacionrecibos")>
    Public Property amortizacionrecibos As amortizacionrecibos
        Get
            ' Reads the Value of the same EntityReference that amortizacionrecibosReference
            ' returns, so both properties share one link; the relationship and role strings must
            ' match the navigation attribute.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of amortizacionrecibos)("gestionseltefenModel.detallesamortizacionrecibos_amortizacionrecibos", "amortizacionrecibos").Value
        End Get
        Set(value As amortizacionrecibos)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of amortizacionrecibos)("gestionseltefenModel.detallesamortizacionrecibos_amortizacionrecibos", "amortizacionrecibos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property amortizacionrecibosReference As EntityReference(Of amortizacionrecibos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of amortizacionrecibos)("gestionseltefenModel.detallesamortizacionrecibos_amortizacionrecibos", "amortizacionrecibos")
        End Get
        Set(value As EntityReference(Of amortizacionrecibos))
            ' A Nothing value is ignored, so this setter cannot detach the parent; otherwise
            ' InitializeRelatedReference attaches the given reference object.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of amortizacionrecibos)("gestionseltefenModel.detallesamortizacionrecibos_amortizacionrecibos", "amortizacionrecibos", value)
            End If
        End Set
    End Property
End Class
