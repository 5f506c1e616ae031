Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vf_recibos_estadisticas")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Public Class vf_recibos_estadisticas
    Inherits EntityObject

#Region "Factory Method"

    Public Shared Function Createvf_recibos_estadisticas(idRecibo As Integer, fechaEfecto As DateTime, fechaVencimiento As DateTime, esRecibo As Integer, esAnulacion As Integer, oficina As String) As vf_recibos_estadisticas
        Dim entidad As vf_recibos_estadisticas = New vf_recibos_estadisticas
        entidad.idRecibo = idRecibo
        entidad.FechaEfecto = fechaEfecto
        entidad.FechaVencimiento = fechaVencimiento
        entidad.EsRecibo = esRecibo
        entidad.EsAnulacion = esAnulacion
        entidad.Oficina = oficina
        Return entidad
    End Function

#End Region

#Region "Primitive Properties"

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property idRecibo As Integer
        Get
            Return _idRecibo
        End Get
        Set(value As Integer)
            If _idRecibo <> value Then
                ReportPropertyChanging("idRecibo")
                _idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
                ReportPropertyChanged("idRecibo")
            End If
        End Set
    End Property
    Private _idRecibo As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoRecibo As String
        Get
            Return _CodigoRecibo
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoRecibo")
            _CodigoRecibo = StructuralObject.SetValidValue(value, True, "CodigoRecibo")
            ReportPropertyChanged("CodigoRecibo")
        End Set
    End Property
    Private _CodigoRecibo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaEfecto As Date
        Get
            Return _FechaEfecto
        End Get
        Set(value As Date)
            If _FechaEfecto <> value Then
                ReportPropertyChanging("FechaEfecto")
                _FechaEfecto = StructuralObject.SetValidValue(value, "FechaEfecto")
                ReportPropertyChanged("FechaEfecto")
            End If
        End Set
    End Property
    Private _FechaEfecto As Date

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property FechaVencimiento As Date
        Get
            Return _FechaVencimiento
        End Get
        Set(value As Date)
            If _FechaVencimiento <> value Then
                ReportPropertyChanging("FechaVencimiento")
                _FechaVencimiento = StructuralObject.SetValidValue(value, "FechaVencimiento")
                ReportPropertyChanged("FechaVencimiento")
            End If
        End Set
    End Property
    Private _FechaVencimiento As Date

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaPago As Nullable(Of Date)
        Get
            Return _FechaPago
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaPago")
            _FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            ReportPropertyChanged("FechaPago")
        End Set
    End Property
    Private _FechaPago As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaDevolucionBanco As Nullable(Of Date)
        Get
            Return _FechaDevolucionBanco
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaDevolucionBanco")
            _FechaDevolucionBanco = StructuralObject.SetValidValue(value, "FechaDevolucionBanco")
            ReportPropertyChanged("FechaDevolucionBanco")
        End Set
    End Property
    Private _FechaDevolucionBanco As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaBaja As Nullable(Of Date)
        Get
            Return _FechaBaja
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FechaFacturacion As Nullable(Of Date)
        Get
            Return _FechaFacturacion
        End Get
        Set(value As Nullable(Of Date))
            ReportPropertyChanging("FechaFacturacion")
            _FechaFacturacion = StructuralObject.SetValidValue(value, "FechaFacturacion")
            ReportPropertyChanged("FechaFacturacion")
        End Set
    End Property
    Private _FechaFacturacion As Nullable(Of Date)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TotalRecibo As Nullable(Of Double)
        Get
            Return _TotalRecibo
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("TotalRecibo")
            _TotalRecibo = StructuralObject.SetValidValue(value, "TotalRecibo")
            ReportPropertyChanged("TotalRecibo")
        End Set
    End Property
    Private _TotalRecibo As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ComisionReciboPrimaNeta As Nullable(Of Double)
        Get
            Return _ComisionReciboPrimaNeta
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionReciboPrimaNeta")
            _ComisionReciboPrimaNeta = StructuralObject.SetValidValue(value, "ComisionReciboPrimaNeta")
            ReportPropertyChanged("ComisionReciboPrimaNeta")
        End Set
    End Property
    Private _ComisionReciboPrimaNeta As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TotalComision As Nullable(Of Double)
        Get
            Return _TotalComision
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("TotalComision")
            _TotalComision = StructuralObject.SetValidValue(value, "TotalComision")
            ReportPropertyChanged("TotalComision")
        End Set
    End Property
    Private _TotalComision As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ComisionAgente As Nullable(Of Double)
        Get
            Return _ComisionAgente
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionAgente")
            _ComisionAgente = StructuralObject.SetValidValue(value, "ComisionAgente")
            ReportPropertyChanged("ComisionAgente")
        End Set
    End Property
    Private _ComisionAgente As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ComisionSeltefenPrimaNeta As Nullable(Of Double)
        Get
            Return _ComisionSeltefenPrimaNeta
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionSeltefenPrimaNeta")
            _ComisionSeltefenPrimaNeta = StructuralObject.SetValidValue(value, "ComisionSeltefenPrimaNeta")
            ReportPropertyChanged("ComisionSeltefenPrimaNeta")
        End Set
    End Property
    Private _ComisionSeltefenPrimaNeta As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ComisionPrevista As Nullable(Of Double)
        Get
            Return _ComisionPrevista
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionPrevista")
            _ComisionPrevista = StructuralObject.SetValidValue(value, "ComisionPrevista")
            ReportPropertyChanged("ComisionPrevista")
        End Set
    End Property
    Private _ComisionPrevista As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SeltefenComisionTotal As Nullable(Of Double)
        Get
            Return _SeltefenComisionTotal
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("SeltefenComisionTotal")
            _SeltefenComisionTotal = StructuralObject.SetValidValue(value, "SeltefenComisionTotal")
            ReportPropertyChanged("SeltefenComisionTotal")
        End Set
    End Property
    Private _SeltefenComisionTotal As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TotalReciboAnulado As Nullable(Of Double)
        Get
            Return _TotalReciboAnulado
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("TotalReciboAnulado")
            _TotalReciboAnulado = StructuralObject.SetValidValue(value, "TotalReciboAnulado")
            ReportPropertyChanged("TotalReciboAnulado")
        End Set
    End Property
    Private _TotalReciboAnulado As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ComisionReciboPrimaNetaAnulado As Nullable(Of Double)
        Get
            Return _ComisionReciboPrimaNetaAnulado
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionReciboPrimaNetaAnulado")
            _ComisionReciboPrimaNetaAnulado = StructuralObject.SetValidValue(value, "ComisionReciboPrimaNetaAnulado")
            ReportPropertyChanged("ComisionReciboPrimaNetaAnulado")
        End Set
    End Property
    Private _ComisionReciboPrimaNetaAnulado As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TotalComisionAnulado As Nullable(Of Double)
        Get
            Return _TotalComisionAnulado
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("TotalComisionAnulado")
            _TotalComisionAnulado = StructuralObject.SetValidValue(value, "TotalComisionAnulado")
            ReportPropertyChanged("TotalComisionAnulado")
        End Set
    End Property
    Private _TotalComisionAnulado As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ComisionAgenteAnulado As Nullable(Of Double)
        Get
            Return _ComisionAgenteAnulado
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionAgenteAnulado")
            _ComisionAgenteAnulado = StructuralObject.SetValidValue(value, "ComisionAgenteAnulado")
            ReportPropertyChanged("ComisionAgenteAnulado")
        End Set
    End Property
    Private _ComisionAgenteAnulado As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ComisionSeltefenPrimaNetaAnulado As Nullable(Of Double)
        Get
            Return _ComisionSeltefenPrimaNetaAnulado
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionSeltefenPrimaNetaAnulado")
            _ComisionSeltefenPrimaNetaAnulado = StructuralObject.SetValidValue(value, "ComisionSeltefenPrimaNetaAnulado")
            ReportPropertyChanged("ComisionSeltefenPrimaNetaAnulado")
        End Set
    End Property
    Private _ComisionSeltefenPrimaNetaAnulado As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property ComisionPrevistaAnulado As Nullable(Of Double)
        Get
            Return _ComisionPrevistaAnulado
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("ComisionPrevistaAnulado")
            _ComisionPrevistaAnulado = StructuralObject.SetValidValue(value, "ComisionPrevistaAnulado")
            ReportPropertyChanged("ComisionPrevistaAnulado")
        End Set
    End Property
    Private _ComisionPrevistaAnulado As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SeltefenComisionTotalAnulado As Nullable(Of Double)
        Get
            Return _SeltefenComisionTotalAnulado
        End Get
        Set(value As Nullable(Of Double))
            ReportPropertyChanging("SeltefenComisionTotalAnulado")
            _SeltefenComisionTotalAnulado = StructuralObject.SetValidValue(value, "SeltefenComisionTotalAnulado")
            ReportPropertyChanged("SeltefenComisionTotalAnulado")
        End Set
    End Property
    Private _SeltefenComisionTotalAnulado As Nullable(Of Double)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsRecibo As Integer
        Get
            Return _EsRecibo
        End Get
        Set(value As Integer)
            If _EsRecibo <> value Then
                ReportPropertyChanging("EsRecibo")
                _EsRecibo = StructuralObject.SetValidValue(value, "EsRecibo")
                ReportPropertyChanged("EsRecibo")
            End If
        End Set
    End Property
    Private _EsRecibo As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property EsAnulacion As Integer
        Get
            Return _EsAnulacion
        End Get
        Set(value As Integer)
            If _EsAnulacion <> value Then
                ReportPropertyChanging("EsAnulacion")
                _EsAnulacion = StructuralObject.SetValidValue(value, "EsAnulacion")
                ReportPropertyChanged("EsAnulacion")
            End If
        End Set
    End Property
    Private _EsAnulacion As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Compania As String
        Get
            Return _Compania
        End Get
        Set(value As String)
            ReportPropertyChanging("Compania")
            _Compania = StructuralObject.SetValidValue(value, True, "Compania")
            ReportPropertyChanged("Compania")
        End Set
    End Property
    Private _Compania As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoCia As String
        Get
            Return _CodigoCia
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoCia")
            _CodigoCia = StructuralObject.SetValidValue(value, True, "CodigoCia")
            ReportPropertyChanged("CodigoCia")
        End Set
    End Property
    Private _CodigoCia As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idRamo As Nullable(Of Integer)
        Get
            Return _idRamo
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idRamo")
            _idRamo = StructuralObject.SetValidValue(value, "idRamo")
            ReportPropertyChanged("idRamo")
        End Set
    End Property
    Private _idRamo As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Ramo As String
        Get
            Return _Ramo
        End Get
        Set(value As String)
            ReportPropertyChanging("Ramo")
            _Ramo = StructuralObject.SetValidValue(value, True, "Ramo")
            ReportPropertyChanged("Ramo")
        End Set
    End Property
    Private _Ramo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property FamiliaRamo As String
        Get
            Return _FamiliaRamo
        End Get
        Set(value As String)
            ReportPropertyChanging("FamiliaRamo")
            _FamiliaRamo = StructuralObject.SetValidValue(value, True, "FamiliaRamo")
            ReportPropertyChanged("FamiliaRamo")
        End Set
    End Property
    Private _FamiliaRamo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Tomador As String
        Get
            Return _Tomador
        End Get
        Set(value As String)
            ReportPropertyChanging("Tomador")
            _Tomador = StructuralObject.SetValidValue(value, True, "Tomador")
            ReportPropertyChanged("Tomador")
        End Set
    End Property
    Private _Tomador As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CIFTomador As String
        Get
            Return _CIFTomador
        End Get
        Set(value As String)
            ReportPropertyChanging("CIFTomador")
            _CIFTomador = StructuralObject.SetValidValue(value, True, "CIFTomador")
            ReportPropertyChanged("CIFTomador")
        End Set
    End Property
    Private _CIFTomador As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono1Tomador As String
        Get
            Return _Telefono1Tomador
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono1Tomador")
            _Telefono1Tomador = StructuralObject.SetValidValue(value, True, "Telefono1Tomador")
            ReportPropertyChanged("Telefono1Tomador")
        End Set
    End Property
    Private _Telefono1Tomador As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Telefono2Tomador As String
        Get
            Return _Telefono2Tomador
        End Get
        Set(value As String)
            ReportPropertyChanging("Telefono2Tomador")
            _Telefono2Tomador = StructuralObject.SetValidValue(value, True, "Telefono2Tomador")
            ReportPropertyChanged("Telefono2Tomador")
        End Set
    End Property
    Private _Telefono2Tomador As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property EmailTomador As String
        Get
            Return _EmailTomador
        End Get
        Set(value As String)
            ReportPropertyChanging("EmailTomador")
            _EmailTomador = StructuralObject.SetValidValue(value, True, "EmailTomador")
            ReportPropertyChanged("EmailTomador")
        End Set
    End Property
    Private _EmailTomador As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CausaBaja As String
        Get
            Return _CausaBaja
        End Get
        Set(value As String)
            ReportPropertyChanging("CausaBaja")
            _CausaBaja = StructuralObject.SetValidValue(value, True, "CausaBaja")
            ReportPropertyChanged("CausaBaja")
        End Set
    End Property
    Private _CausaBaja As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CausaBajaOculta As Nullable(Of Boolean)
        Get
            Return _CausaBajaOculta
        End Get
        Set(value As Nullable(Of Boolean))
            ReportPropertyChanging("CausaBajaOculta")
            _CausaBajaOculta = StructuralObject.SetValidValue(value, "CausaBajaOculta")
            ReportPropertyChanged("CausaBajaOculta")
        End Set
    End Property
    Private _CausaBajaOculta As Nullable(Of Boolean)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoRecibo As String
        Get
            Return _TipoRecibo
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoRecibo")
            _TipoRecibo = StructuralObject.SetValidValue(value, True, "TipoRecibo")
            ReportPropertyChanged("TipoRecibo")
        End Set
    End Property
    Private _TipoRecibo As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property TipoProduccion As String
        Get
            Return _TipoProduccion
        End Get
        Set(value As String)
            ReportPropertyChanging("TipoProduccion")
            _TipoProduccion = StructuralObject.SetValidValue(value, True, "TipoProduccion")
            ReportPropertyChanged("TipoProduccion")
        End Set
    End Property
    Private _TipoProduccion As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroPoliza As String
        Get
            Return _NumeroPoliza
        End Get
        Set(value As String)
            ReportPropertyChanging("NumeroPoliza")
            _NumeroPoliza = StructuralObject.SetValidValue(value, True, "NumeroPoliza")
            ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property
    Private _NumeroPoliza As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CiaNumeroPoliza As String
        Get
            Return _CiaNumeroPoliza
        End Get
        Set(value As String)
            ReportPropertyChanging("CiaNumeroPoliza")
            _CiaNumeroPoliza = StructuralObject.SetValidValue(value, True, "CiaNumeroPoliza")
            ReportPropertyChanged("CiaNumeroPoliza")
        End Set
    End Property
    Private _CiaNumeroPoliza As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property NumeroSuplemento As Nullable(Of Integer)
        Get
            Return _NumeroSuplemento
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("NumeroSuplemento")
            _NumeroSuplemento = StructuralObject.SetValidValue(value, "NumeroSuplemento")
            ReportPropertyChanged("NumeroSuplemento")
        End Set
    End Property
    Private _NumeroSuplemento As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoAgente As String
        Get
            Return _CodigoAgente
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoAgente")
            _CodigoAgente = StructuralObject.SetValidValue(value, True, "CodigoAgente")
            ReportPropertyChanged("CodigoAgente")
        End Set
    End Property
    Private _CodigoAgente As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property idAgente As Nullable(Of Integer)
        Get
            Return _idAgente
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idAgente")
            _idAgente = StructuralObject.SetValidValue(value, "idAgente")
            ReportPropertyChanged("idAgente")
        End Set
    End Property
    Private _idAgente As Nullable(Of Integer)

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Agente As String
        Get
            Return _Agente
        End Get
        Set(value As String)
            ReportPropertyChanging("Agente")
            _Agente = StructuralObject.SetValidValue(value, True, "Agente")
            ReportPropertyChanged("Agente")
        End Set
    End Property
    Private _Agente As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SubAgenteSuperior As String
        Get
            Return _SubAgenteSuperior
        End Get
        Set(value As String)
            ReportPropertyChanging("SubAgenteSuperior")
            _SubAgenteSuperior = StructuralObject.SetValidValue(value, True, "SubAgenteSuperior")
            ReportPropertyChanged("SubAgenteSuperior")
        End Set
    End Property
    Private _SubAgenteSuperior As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property Oficina As String
        Get
            Return _Oficina
        End Get
        Set(value As String)
            If _Oficina <> value Then
                ReportPropertyChanging("Oficina")
                _Oficina = StructuralObject.SetValidValue(value, False, "Oficina")
                ReportPropertyChanged("Oficina")
            End If
        End Set
    End Property
    Private _Oficina As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property SubAgente As String
        Get
            Return _SubAgente
        End Get
        Set(value As String)
            ReportPropertyChanging("SubAgente")
            _SubAgente = StructuralObject.SetValidValue(value, True, "SubAgente")
            ReportPropertyChanged("SubAgente")
        End Set
    End Property
    Private _SubAgente As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoSubAgente As String
        Get
            Return _CodigoSubAgente
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoSubAgente")
            _CodigoSubAgente = StructuralObject.SetValidValue(value, True, "CodigoSubAgente")
            ReportPropertyChanged("CodigoSubAgente")
        End Set
    End Property
    Private _CodigoSubAgente As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property CodigoCausaDevolucion As String
        Get
            Return _CodigoCausaDevolucion
        End Get
        Set(value As String)
            ReportPropertyChanging("CodigoCausaDevolucion")
            _CodigoCausaDevolucion = StructuralObject.SetValidValue(value, True, "CodigoCausaDevolucion")
            ReportPropertyChanged("CodigoCausaDevolucion")
        End Set
    End Property
    Private _CodigoCausaDevolucion As String

#End Region

End Class
