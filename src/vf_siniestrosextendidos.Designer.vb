<Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vf_siniestrosextendidos"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class vf_siniestrosextendidos
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    Private _idSiniestro As Integer
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idSiniestro() As Integer
        Get
            Return Me._idSiniestro
        End Get
        Set(ByVal value As Integer)
            If (Me._idSiniestro <> value) Then
                Me.ReportPropertyChanging("idSiniestro")
                Me._idSiniestro = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSiniestro")
                Me.ReportPropertyChanged("idSiniestro")
            End If
        End Set
    End Property
    
    Private _idPoliza As Integer
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idPoliza() As Integer
        Get
            Return Me._idPoliza
        End Get
        Set(ByVal value As Integer)
            If (Me._idPoliza <> value) Then
                Me.ReportPropertyChanging("idPoliza")
                Me._idPoliza = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idPoliza")
                Me.ReportPropertyChanged("idPoliza")
            End If
        End Set
    End Property
    
    Private _ReferenciaCompania As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ReferenciaCompania() As String
        Get
            Return Me._ReferenciaCompania
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ReferenciaCompania")
            Me._ReferenciaCompania = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "ReferenciaCompania")
            Me.ReportPropertyChanged("ReferenciaCompania")
        End Set
    End Property
    
    Private _idCulpa As Nullable(Of Integer)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idCulpa() As Nullable(Of Integer)
        Get
            Return Me._idCulpa
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idCulpa")
            Me._idCulpa = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCulpa")
            Me.ReportPropertyChanged("idCulpa")
        End Set
    End Property
    
    Private _FechaAccidente As Nullable(Of Date)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaAccidente() As Nullable(Of Date)
        Get
            Return Me._FechaAccidente
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaAccidente")
            Me._FechaAccidente = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAccidente")
            Me.ReportPropertyChanged("FechaAccidente")
        End Set
    End Property
    
    Private _idTramitacion As Nullable(Of Integer)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idTramitacion() As Nullable(Of Integer)
        Get
            Return Me._idTramitacion
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idTramitacion")
            Me._idTramitacion = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTramitacion")
            Me.ReportPropertyChanged("idTramitacion")
        End Set
    End Property
    
    Private _FechaCierre As Nullable(Of Date)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaCierre() As Nullable(Of Date)
        Get
            Return Me._FechaCierre
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaCierre")
            Me._FechaCierre = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaCierre")
            Me.ReportPropertyChanged("FechaCierre")
        End Set
    End Property
    
    Private _PendienteDeCobro As Boolean
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PendienteDeCobro() As Boolean
        Get
            Return Me._PendienteDeCobro
        End Get
        Set(ByVal value As Boolean)
            If (Me._PendienteDeCobro <> value) Then
                Me.ReportPropertyChanging("PendienteDeCobro")
                Me._PendienteDeCobro = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "PendienteDeCobro")
                Me.ReportPropertyChanged("PendienteDeCobro")
            End If
        End Set
    End Property
    
    Private _CantidadPagarSeltefen As Nullable(Of Double)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CantidadPagarSeltefen() As Nullable(Of Double)
        Get
            Return Me._CantidadPagarSeltefen
        End Get
        Set(ByVal value As Nullable(Of Double))
            Me.ReportPropertyChanging("CantidadPagarSeltefen")
            Me._CantidadPagarSeltefen = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "CantidadPagarSeltefen")
            Me.ReportPropertyChanged("CantidadPagarSeltefen")
        End Set
    End Property
    
    Private _idEntidadContrario As Nullable(Of Integer)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idEntidadContrario() As Nullable(Of Integer)
        Get
            Return Me._idEntidadContrario
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idEntidadContrario")
            Me._idEntidadContrario = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idEntidadContrario")
            Me.ReportPropertyChanged("idEntidadContrario")
        End Set
    End Property
    
    Private _DanosCliente As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DanosCliente() As String
        Get
            Return Me._DanosCliente
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("DanosCliente")
            Me._DanosCliente = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "DanosCliente")
            Me.ReportPropertyChanged("DanosCliente")
        End Set
    End Property
    
    Private _DanosContrario As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DanosContrario() As String
        Get
            Return Me._DanosContrario
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("DanosContrario")
            Me._DanosContrario = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "DanosContrario")
            Me.ReportPropertyChanged("DanosContrario")
        End Set
    End Property
    
    Private _idEntidadTaller As Nullable(Of Integer)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idEntidadTaller() As Nullable(Of Integer)
        Get
            Return Me._idEntidadTaller
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idEntidadTaller")
            Me._idEntidadTaller = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idEntidadTaller")
            Me.ReportPropertyChanged("idEntidadTaller")
        End Set
    End Property
    
    Private _Observaciones As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    
    Private _idUsuarioModificador As Nullable(Of Integer)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idUsuarioModificador() As Nullable(Of Integer)
        Get
            Return Me._idUsuarioModificador
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idUsuarioModificador")
            Me._idUsuarioModificador = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuarioModificador")
            Me.ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property
    
    Private _idUsuarioCreador As Nullable(Of Integer)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idUsuarioCreador() As Nullable(Of Integer)
        Get
            Return Me._idUsuarioCreador
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idUsuarioCreador")
            Me._idUsuarioCreador = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idUsuarioCreador")
            Me.ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property
    
    Private _FechaModificacion As Nullable(Of Date)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaModificacion() As Nullable(Of Date)
        Get
            Return Me._FechaModificacion
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaModificacion")
            Me._FechaModificacion = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaModificacion")
            Me.ReportPropertyChanged("FechaModificacion")
        End Set
    End Property
    
    Private _MatriculaContrario As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property MatriculaContrario() As String
        Get
            Return Me._MatriculaContrario
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("MatriculaContrario")
            Me._MatriculaContrario = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "MatriculaContrario")
            Me.ReportPropertyChanged("MatriculaContrario")
        End Set
    End Property
    
    Private _ReferenciaSeltefenHP As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ReferenciaSeltefenHP() As String
        Get
            Return Me._ReferenciaSeltefenHP
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ReferenciaSeltefenHP")
            Me._ReferenciaSeltefenHP = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "ReferenciaSeltefenHP")
            Me.ReportPropertyChanged("ReferenciaSeltefenHP")
        End Set
    End Property
    
    Private _DescripcionSiniestro As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DescripcionSiniestro() As String
        Get
            Return Me._DescripcionSiniestro
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("DescripcionSiniestro")
            Me._DescripcionSiniestro = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "DescripcionSiniestro")
            Me.ReportPropertyChanged("DescripcionSiniestro")
        End Set
    End Property
    
    Private _NumeroPolizaContrario As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NumeroPolizaContrario() As String
        Get
            Return Me._NumeroPolizaContrario
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("NumeroPolizaContrario")
            Me._NumeroPolizaContrario = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "NumeroPolizaContrario")
            Me.ReportPropertyChanged("NumeroPolizaContrario")
        End Set
    End Property
    
    Private _CiaContrario As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CiaContrario() As String
        Get
            Return Me._CiaContrario
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CiaContrario")
            Me._CiaContrario = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CiaContrario")
            Me.ReportPropertyChanged("CiaContrario")
        End Set
    End Property
    
    Private _BienContrario As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property BienContrario() As String
        Get
            Return Me._BienContrario
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("BienContrario")
            Me._BienContrario = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "BienContrario")
            Me.ReportPropertyChanged("BienContrario")
        End Set
    End Property
    
    Private _FechaAlta As Nullable(Of Date)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaAlta() As Nullable(Of Date)
        Get
            Return Me._FechaAlta
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaAlta")
            Me._FechaAlta = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAlta")
            Me.ReportPropertyChanged("FechaAlta")
        End Set
    End Property
    
    Private _BienesAsegurados As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property BienesAsegurados() As String
        Get
            Return Me._BienesAsegurados
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("BienesAsegurados")
            Me._BienesAsegurados = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "BienesAsegurados")
            Me.ReportPropertyChanged("BienesAsegurados")
        End Set
    End Property
    
    Private _FechaProximoRecordatorio As Nullable(Of Date)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaProximoRecordatorio() As Nullable(Of Date)
        Get
            Return Me._FechaProximoRecordatorio
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaProximoRecordatorio")
            Me._FechaProximoRecordatorio = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaProximoRecordatorio")
            Me.ReportPropertyChanged("FechaProximoRecordatorio")
        End Set
    End Property
    
    Private _Compania As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Compania() As String
        Get
            Return Me._Compania
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Compania")
            Me._Compania = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Compania")
            Me.ReportPropertyChanged("Compania")
        End Set
    End Property
    
    Private _Ramo As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Ramo() As String
        Get
            Return Me._Ramo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Ramo")
            Me._Ramo = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Ramo")
            Me.ReportPropertyChanged("Ramo")
        End Set
    End Property
    
    Private _Tomador As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Tomador() As String
        Get
            Return Me._Tomador
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Tomador")
            Me._Tomador = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Tomador")
            Me.ReportPropertyChanged("Tomador")
        End Set
    End Property
    
    Private _CIFTomador As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CIFTomador() As String
        Get
            Return Me._CIFTomador
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CIFTomador")
            Me._CIFTomador = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CIFTomador")
            Me.ReportPropertyChanged("CIFTomador")
        End Set
    End Property
    
    Private _Telefono1Tomador As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Telefono1Tomador() As String
        Get
            Return Me._Telefono1Tomador
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Telefono1Tomador")
            Me._Telefono1Tomador = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Telefono1Tomador")
            Me.ReportPropertyChanged("Telefono1Tomador")
        End Set
    End Property
    
    Private _Telefono2Tomador As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Telefono2Tomador() As String
        Get
            Return Me._Telefono2Tomador
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Telefono2Tomador")
            Me._Telefono2Tomador = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Telefono2Tomador")
            Me.ReportPropertyChanged("Telefono2Tomador")
        End Set
    End Property
    
    Private _EmailTomador As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EmailTomador() As String
        Get
            Return Me._EmailTomador
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("EmailTomador")
            Me._EmailTomador = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "EmailTomador")
            Me.ReportPropertyChanged("EmailTomador")
        End Set
    End Property
    
    Private _CausaBaja As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CausaBaja() As String
        Get
            Return Me._CausaBaja
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CausaBaja")
            Me._CausaBaja = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CausaBaja")
            Me.ReportPropertyChanged("CausaBaja")
        End Set
    End Property
    
    Private _NumeroPoliza As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NumeroPoliza() As String
        Get
            Return Me._NumeroPoliza
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("NumeroPoliza")
            Me._NumeroPoliza = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "NumeroPoliza")
            Me.ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property
    
    Private _NumeroSuplemento As Nullable(Of Integer)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NumeroSuplemento() As Nullable(Of Integer)
        Get
            Return Me._NumeroSuplemento
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("NumeroSuplemento")
            Me._NumeroSuplemento = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "NumeroSuplemento")
            Me.ReportPropertyChanged("NumeroSuplemento")
        End Set
    End Property
    
    Private _BienesAseguradosPoliza As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property BienesAseguradosPoliza() As String
        Get
            Return Me._BienesAseguradosPoliza
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("BienesAseguradosPoliza")
            Me._BienesAseguradosPoliza = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "BienesAseguradosPoliza")
            Me.ReportPropertyChanged("BienesAseguradosPoliza")
        End Set
    End Property
    
    Private _Matricula As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Matricula() As String
        Get
            Return Me._Matricula
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Matricula")
            Me._Matricula = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Matricula")
            Me.ReportPropertyChanged("Matricula")
        End Set
    End Property
    
    Private _Agente As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Agente() As String
        Get
            Return Me._Agente
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Agente")
            Me._Agente = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Agente")
            Me.ReportPropertyChanged("Agente")
        End Set
    End Property
    
    Private _SubAgente As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SubAgente() As String
        Get
            Return Me._SubAgente
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("SubAgente")
            Me._SubAgente = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "SubAgente")
            Me.ReportPropertyChanged("SubAgente")
        End Set
    End Property
    
    Private _idAgente As Nullable(Of Integer)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idAgente() As Nullable(Of Integer)
        Get
            Return Me._idAgente
        End Get
        Set(ByVal value As Nullable(Of Integer))
            Me.ReportPropertyChanging("idAgente")
            Me._idAgente = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idAgente")
            Me.ReportPropertyChanged("idAgente")
        End Set
    End Property
    
    Private _CodigoSubAgente As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CodigoSubAgente() As String
        Get
            Return Me._CodigoSubAgente
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CodigoSubAgente")
            Me._CodigoSubAgente = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CodigoSubAgente")
            Me.ReportPropertyChanged("CodigoSubAgente")
        End Set
    End Property
    
    Private _FechaAltaPoliza As Nullable(Of Date)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaAltaPoliza() As Nullable(Of Date)
        Get
            Return Me._FechaAltaPoliza
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.ReportPropertyChanging("FechaAltaPoliza")
            Me._FechaAltaPoliza = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAltaPoliza")
            Me.ReportPropertyChanged("FechaAltaPoliza")
        End Set
    End Property
    
    Private _NombreUsuario As String
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NombreUsuario() As String
        Get
            Return Me._NombreUsuario
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("NombreUsuario")
            Me._NombreUsuario = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "NombreUsuario")
            Me.ReportPropertyChanged("NombreUsuario")
        End Set
    End Property
    
    Private _NumeroGestiones As Nullable(Of Long)
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NumeroGestiones() As Nullable(Of Long)
        Get
            Return Me._NumeroGestiones
        End Get
        Set(ByVal value As Nullable(Of Long))
            Me.ReportPropertyChanging("NumeroGestiones")
            Me._NumeroGestiones = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "NumeroGestiones")
            Me.ReportPropertyChanged("NumeroGestiones")
        End Set
    End Property
    
    
    Public Shared Function Createvf_siniestrosextendidos(ByVal idSiniestro As Integer, ByVal idPoliza As Integer, ByVal pendienteDeCobro As Boolean) As vf_siniestrosextendidos
        Dim vf_siniestrosextendidos As New vf_siniestrosextendidos
        vf_siniestrosextendidos.idSiniestro = idSiniestro
        vf_siniestrosextendidos.idPoliza = idPoliza
        vf_siniestrosextendidos.PendienteDeCobro = pendienteDeCobro
        Return vf_siniestrosextendidos
    End Function
    
    Public ReadOnly Property NumeroGestionesNN As Long
        Get
            Return (If(NumeroGestiones.HasValue, NumeroGestiones, New Nullable(Of Long)(1L))).Value
        End Get
    End Property
    Public ReadOnly Property Abierto As Boolean
        Get
            Return Not FechaCierre.HasValue
        End Get
    End Property
    Public ReadOnly Property AñoMes As String
        Get
            If FechaAccidente.HasValue Then
                Return FechaAccidente.Value.Year.ToString & "-" & FechaAccidente.Value.Month.ToString.PadLeft(2, "0"c)
            Else
                Return ""
            End If
        End Get
    End Property
    
End Class
