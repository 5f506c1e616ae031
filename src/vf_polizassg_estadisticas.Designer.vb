Option Strict On
Option Explicit On

Imports System
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


<EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="vf_polizassg_estadisticas"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Partial Public Class vf_polizassg_estadisticas
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new vf_polizassg_estadisticas object.
    ''' </summary>
    ''' <param name="idPoliza">Initial value of the idPoliza property.</param>
    ''' <param name="numeroSuplemento">Initial value of the NumeroSuplemento property.</param>
    ''' <param name="fechaEfecto">Initial value of the FechaEfecto property.</param>
    ''' <param name="idRamo">Initial value of the idRamo property.</param>
    ''' <param name="oficina">Initial value of the Oficina property.</param>
    Public Shared Function Createvf_polizassg_estadisticas(idPoliza As Integer, numeroSuplemento As Integer, fechaEfecto As Date, idRamo As Integer, oficina As String) As vf_polizassg_estadisticas
        Dim vf_polizassg_estadisticas As New vf_polizassg_estadisticas()
        vf_polizassg_estadisticas.idPoliza = idPoliza
        vf_polizassg_estadisticas.NumeroSuplemento = numeroSuplemento
        vf_polizassg_estadisticas.FechaEfecto = fechaEfecto
        vf_polizassg_estadisticas.idRamo = idRamo
        vf_polizassg_estadisticas.Oficina = oficina
        Return vf_polizassg_estadisticas
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idPoliza() As Integer
        Get
            Return Me._idPoliza
        End Get
        Set
            If (Me._idPoliza <> value) Then
                Me.ReportPropertyChanging("idPoliza")
                Me._idPoliza = StructuralObject.SetValidValue(value, "idPoliza")
                Me.ReportPropertyChanged("idPoliza")
            End If
        End Set
    End Property
    Private _idPoliza As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroPoliza() As String
        Get
            Return Me._NumeroPoliza
        End Get
        Set
            Me.ReportPropertyChanging("NumeroPoliza")
            Me._NumeroPoliza = StructuralObject.SetValidValue(value, true, "NumeroPoliza")
            Me.ReportPropertyChanged("NumeroPoliza")
        End Set
    End Property
    Private _NumeroPoliza As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NumeroSuplemento() As Integer
        Get
            Return Me._NumeroSuplemento
        End Get
        Set
            If (Me._NumeroSuplemento <> value) Then
                Me.ReportPropertyChanging("NumeroSuplemento")
                Me._NumeroSuplemento = StructuralObject.SetValidValue(value, "NumeroSuplemento")
                Me.ReportPropertyChanged("NumeroSuplemento")
            End If
        End Set
    End Property
    Private _NumeroSuplemento As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FechaEfecto() As Date
        Get
            Return Me._FechaEfecto
        End Get
        Set
            If (Me._FechaEfecto <> value) Then
                Me.ReportPropertyChanging("FechaEfecto")
                Me._FechaEfecto = StructuralObject.SetValidValue(value, "FechaEfecto")
                Me.ReportPropertyChanged("FechaEfecto")
            End If
        End Set
    End Property
    Private _FechaEfecto As Date
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaBaja() As Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set
            Me.ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Compania() As String
        Get
            Return Me._Compania
        End Get
        Set
            Me.ReportPropertyChanging("Compania")
            Me._Compania = StructuralObject.SetValidValue(value, true, "Compania")
            Me.ReportPropertyChanged("Compania")
        End Set
    End Property
    Private _Compania As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoCia() As String
        Get
            Return Me._CodigoCia
        End Get
        Set
            Me.ReportPropertyChanging("CodigoCia")
            Me._CodigoCia = StructuralObject.SetValidValue(value, true, "CodigoCia")
            Me.ReportPropertyChanged("CodigoCia")
        End Set
    End Property
    Private _CodigoCia As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idRamo() As Integer
        Get
            Return Me._idRamo
        End Get
        Set
            If (Me._idRamo <> value) Then
                Me.ReportPropertyChanging("idRamo")
                Me._idRamo = StructuralObject.SetValidValue(value, "idRamo")
                Me.ReportPropertyChanged("idRamo")
            End If
        End Set
    End Property
    Private _idRamo As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Ramo() As String
        Get
            Return Me._Ramo
        End Get
        Set
            Me.ReportPropertyChanging("Ramo")
            Me._Ramo = StructuralObject.SetValidValue(value, true, "Ramo")
            Me.ReportPropertyChanged("Ramo")
        End Set
    End Property
    Private _Ramo As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FamiliaRamo() As String
        Get
            Return Me._FamiliaRamo
        End Get
        Set
            Me.ReportPropertyChanging("FamiliaRamo")
            Me._FamiliaRamo = StructuralObject.SetValidValue(value, true, "FamiliaRamo")
            Me.ReportPropertyChanged("FamiliaRamo")
        End Set
    End Property
    Private _FamiliaRamo As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Tomador() As String
        Get
            Return Me._Tomador
        End Get
        Set
            Me.ReportPropertyChanging("Tomador")
            Me._Tomador = StructuralObject.SetValidValue(value, true, "Tomador")
            Me.ReportPropertyChanged("Tomador")
        End Set
    End Property
    Private _Tomador As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CIFTomador() As String
        Get
            Return Me._CIFTomador
        End Get
        Set
            Me.ReportPropertyChanging("CIFTomador")
            Me._CIFTomador = StructuralObject.SetValidValue(value, true, "CIFTomador")
            Me.ReportPropertyChanged("CIFTomador")
        End Set
    End Property
    Private _CIFTomador As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Telefono1Tomador() As String
        Get
            Return Me._Telefono1Tomador
        End Get
        Set
            Me.ReportPropertyChanging("Telefono1Tomador")
            Me._Telefono1Tomador = StructuralObject.SetValidValue(value, true, "Telefono1Tomador")
            Me.ReportPropertyChanged("Telefono1Tomador")
        End Set
    End Property
    Private _Telefono1Tomador As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Telefono2Tomador() As String
        Get
            Return Me._Telefono2Tomador
        End Get
        Set
            Me.ReportPropertyChanging("Telefono2Tomador")
            Me._Telefono2Tomador = StructuralObject.SetValidValue(value, true, "Telefono2Tomador")
            Me.ReportPropertyChanged("Telefono2Tomador")
        End Set
    End Property
    Private _Telefono2Tomador As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property EmailTomador() As String
        Get
            Return Me._EmailTomador
        End Get
        Set
            Me.ReportPropertyChanging("EmailTomador")
            Me._EmailTomador = StructuralObject.SetValidValue(value, true, "EmailTomador")
            Me.ReportPropertyChanged("EmailTomador")
        End Set
    End Property
    Private _EmailTomador As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CausaBaja() As String
        Get
            Return Me._CausaBaja
        End Get
        Set
            Me.ReportPropertyChanging("CausaBaja")
            Me._CausaBaja = StructuralObject.SetValidValue(value, true, "CausaBaja")
            Me.ReportPropertyChanged("CausaBaja")
        End Set
    End Property
    Private _CausaBaja As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CausaBajaOculta() As Nullable(Of Boolean)
        Get
            Return Me._CausaBajaOculta
        End Get
        Set
            Me.ReportPropertyChanging("CausaBajaOculta")
            Me._CausaBajaOculta = StructuralObject.SetValidValue(value, "CausaBajaOculta")
            Me.ReportPropertyChanged("CausaBajaOculta")
        End Set
    End Property
    Private _CausaBajaOculta As Nullable(Of Boolean)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TipoPago() As String
        Get
            Return Me._TipoPago
        End Get
        Set
            Me.ReportPropertyChanging("TipoPago")
            Me._TipoPago = StructuralObject.SetValidValue(value, true, "TipoPago")
            Me.ReportPropertyChanged("TipoPago")
        End Set
    End Property
    Private _TipoPago As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoAgente() As String
        Get
            Return Me._CodigoAgente
        End Get
        Set
            Me.ReportPropertyChanging("CodigoAgente")
            Me._CodigoAgente = StructuralObject.SetValidValue(value, true, "CodigoAgente")
            Me.ReportPropertyChanged("CodigoAgente")
        End Set
    End Property
    Private _CodigoAgente As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Agente() As String
        Get
            Return Me._Agente
        End Get
        Set
            Me.ReportPropertyChanging("Agente")
            Me._Agente = StructuralObject.SetValidValue(value, true, "Agente")
            Me.ReportPropertyChanged("Agente")
        End Set
    End Property
    Private _Agente As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Oficina() As String
        Get
            Return Me._Oficina
        End Get
        Set
            If (Me._Oficina <> value) Then
                Me.ReportPropertyChanging("Oficina")
                Me._Oficina = StructuralObject.SetValidValue(value, false, "Oficina")
                Me.ReportPropertyChanged("Oficina")
            End If
        End Set
    End Property
    Private _Oficina As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property SubAgente() As String
        Get
            Return Me._SubAgente
        End Get
        Set
            Me.ReportPropertyChanging("SubAgente")
            Me._SubAgente = StructuralObject.SetValidValue(value, true, "SubAgente")
            Me.ReportPropertyChanged("SubAgente")
        End Set
    End Property
    Private _SubAgente As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoSubAgente() As String
        Get
            Return Me._CodigoSubAgente
        End Get
        Set
            Me.ReportPropertyChanging("CodigoSubAgente")
            Me._CodigoSubAgente = StructuralObject.SetValidValue(value, true, "CodigoSubAgente")
            Me.ReportPropertyChanged("CodigoSubAgente")
        End Set
    End Property
    Private _CodigoSubAgente As String
    
    #End Region

End Class
