' Maps the conceptual entity type facturas of gestionseltefenModel onto an Entity Framework
' EntityObject, so an ObjectContext can materialise, track and save it. Every scalar property
' keeps its value in a private backing field and wraps each write between ReportPropertyChanging
' and ReportPropertyChanged. Those two calls are how the context's change tracker and any bound
' listener learn of edits. Navigation properties hold no state of their own: they read and write
' through the RelationshipManager, keyed by relationship and role names that must match the model
' exactly. Createfacturas supplies only the key, and everything else starts as Nothing until the
' caller or the context fills it.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' IsReference:=true makes DataContractSerializer write object identities instead of repeated
''' copies, so related objects that refer to each other can be serialised without looping.
''' Serializable covers the binary formatters. The EdmEntityType namespace and name must match the
''' conceptual model, or the context cannot map query results onto this class.
''' </summary>
<Serializable(),  _
 DataContractAttribute(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", [Name]:="facturas")>  _
Public Class facturas
    Inherits EntityObject
    #Region "Factories"
    
    '''<summary>
    '''Create a new facturas object.
    '''</summary>
    '''<param name="idFactura">Initial value of the idFactura property.</param>
    Public Shared Function Createfacturas(idFactura As Integer) As facturas
        ' Only the key is set here; every other scalar and every relationship stays empty. Because
        ' _idFactura starts at 0, Createfacturas(0) skips the setter's change report entirely.
        ' Createfacturas(7) reports one change from 0 to 7, but a brand-new object has no context
        ' or listener attached yet to receive it.
        Dim facturas As New facturas()
        facturas.idFactura = idFactura
        Return facturas
    End Function

    #End Region
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' EntityKeyProperty:=true tells the context to build the EntityKey from this property, and
    ''' IsNullable:=false matches the non-nullable Integer behind it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idFactura() As Integer
        Get
            Return Me._idFactura
        End Get
        Set
            ' Only this setter compares before reporting, so assigning the current value reports
            ' nothing. That matters for a key: the tracker rejects a reported change to a key
            ' member of an object it already holds as unchanged or modified, so an equal
            ' assignment would otherwise throw.
            If (Me._idFactura <> value) Then
                Me.ReportPropertyChanging("idFactura")
                ' For an Integer there is nothing for SetValidValue to check, so it returns value
                ' as given; the property name is what the validating overloads put in their error
                ' messages.
                Me._idFactura = StructuralObject.SetValidValue(value, "idFactura")
                Me.ReportPropertyChanged("idFactura")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing store for the key; it holds 0 until Createfacturas, the setter or materialisation by
    ''' the context assigns it.
    ''' </summary>
    Private _idFactura As Integer
    
    ''' <summary>
    ''' Optional text column. Every String setter in this class passes true as the second argument,
    ''' so each of them accepts Nothing and stores it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NumeroFactura() As String
        Get
            Return Me._NumeroFactura
        End Get
        Set
            ' Unlike the key setter, this and every later scalar setter reports a change on each
            ' assignment, even when the new value equals the old one. As a result, rewriting an
            ' unchanged value on a tracked object can still mark it modified.
            Me.ReportPropertyChanging("NumeroFactura")
            ' The true argument is isNullable: with it, SetValidValue lets Nothing through, while
            ' false would raise a constraint exception for Nothing. Empty strings are stored as
            ' given, with no trimming or length check here.
            Me._NumeroFactura = StructuralObject.SetValidValue(value, true, "NumeroFactura")
            Me.ReportPropertyChanged("NumeroFactura")
        End Set
    End Property
    Private _NumeroFactura As String
    
    ''' <summary>
    ''' Nothing stands for no date and is written to the store as null. FechaFactura, FechaEmision,
    ''' FechaPago and FechaEnvioAsesoria are independent; no code here orders or compares them.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaFactura() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaFactura
        End Get
        Set
            Me.ReportPropertyChanging("FechaFactura")
            ' For a Nullable(Of Date), SetValidValue passes the value through unchanged, Nothing
            ' included, so no range or kind check happens at this point.
            Me._FechaFactura = StructuralObject.SetValidValue(value, "FechaFactura")
            Me.ReportPropertyChanged("FechaFactura")
        End Set
    End Property
    Private _FechaFactura As Global.System.Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaEmision() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaEmision
        End Get
        Set
            Me.ReportPropertyChanging("FechaEmision")
            Me._FechaEmision = StructuralObject.SetValidValue(value, "FechaEmision")
            Me.ReportPropertyChanged("FechaEmision")
        End Set
    End Property
    Private _FechaEmision As Global.System.Nullable(Of Date)
    
    ''' <summary>
    ''' idCliente holds an id as a plain nullable number. It is a separate member from the entidades
    ''' navigation property, and no code in this class copies one into the other.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idCliente() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idCliente
        End Get
        Set
            Me.ReportPropertyChanging("idCliente")
            Me._idCliente = StructuralObject.SetValidValue(value, "idCliente")
            Me.ReportPropertyChanged("idCliente")
        End Set
    End Property
    Private _idCliente As Global.System.Nullable(Of Integer)
    
    ''' <summary>
    ''' BaseImponibleExenta and the three numbered BaseImponible values are stored separately, and
    ''' no member here sums them into TotalBaseImponible.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property BaseImponibleExenta() As Global.System.Nullable(Of Double)
        Get
            Return Me._BaseImponibleExenta
        End Get
        Set
            Me.ReportPropertyChanging("BaseImponibleExenta")
            Me._BaseImponibleExenta = StructuralObject.SetValidValue(value, "BaseImponibleExenta")
            Me.ReportPropertyChanged("BaseImponibleExenta")
        End Set
    End Property
    Private _BaseImponibleExenta As Global.System.Nullable(Of Double)
    
    ''' <summary>
    ''' No setter in this class reads any other property, so the numbered groups are never linked
    ''' here. For example, setting BaseImponible1 to 100 and PorcentajeIVA1 to 21 leaves CuotaIVA1
    ''' at whatever it held before, Nothing on a new object.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property BaseImponible1() As Global.System.Nullable(Of Double)
        Get
            Return Me._BaseImponible1
        End Get
        Set
            Me.ReportPropertyChanging("BaseImponible1")
            Me._BaseImponible1 = StructuralObject.SetValidValue(value, "BaseImponible1")
            Me.ReportPropertyChanged("BaseImponible1")
        End Set
    End Property
    Private _BaseImponible1 As Global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property BaseImponible2() As Global.System.Nullable(Of Double)
        Get
            Return Me._BaseImponible2
        End Get
        Set
            Me.ReportPropertyChanging("BaseImponible2")
            Me._BaseImponible2 = StructuralObject.SetValidValue(value, "BaseImponible2")
            Me.ReportPropertyChanged("BaseImponible2")
        End Set
    End Property
    Private _BaseImponible2 As Global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property BaseImponible3() As Global.System.Nullable(Of Double)
        Get
            Return Me._BaseImponible3
        End Get
        Set
            Me.ReportPropertyChanging("BaseImponible3")
            Me._BaseImponible3 = StructuralObject.SetValidValue(value, "BaseImponible3")
            Me.ReportPropertyChanged("BaseImponible3")
        End Set
    End Property
    Private _BaseImponible3 As Global.System.Nullable(Of Double)
    
    ''' <summary>
    ''' Percentages are plain nullable Double values. SetValidValue applies no range check, so
    ''' negatives or values above 100 are stored as given.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PorcentajeIVA1() As Global.System.Nullable(Of Double)
        Get
            Return Me._PorcentajeIVA1
        End Get
        Set
            Me.ReportPropertyChanging("PorcentajeIVA1")
            Me._PorcentajeIVA1 = StructuralObject.SetValidValue(value, "PorcentajeIVA1")
            Me.ReportPropertyChanged("PorcentajeIVA1")
        End Set
    End Property
    Private _PorcentajeIVA1 As Global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PorcentajeIVA2() As Global.System.Nullable(Of Double)
        Get
            Return Me._PorcentajeIVA2
        End Get
        Set
            Me.ReportPropertyChanging("PorcentajeIVA2")
            Me._PorcentajeIVA2 = StructuralObject.SetValidValue(value, "PorcentajeIVA2")
            Me.ReportPropertyChanged("PorcentajeIVA2")
        End Set
    End Property
    Private _PorcentajeIVA2 As Global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PorcentajeIVA3() As Global.System.Nullable(Of Double)
        Get
            Return Me._PorcentajeIVA3
        End Get
        Set
            Me.ReportPropertyChanging("PorcentajeIVA3")
            Me._PorcentajeIVA3 = StructuralObject.SetValidValue(value, "PorcentajeIVA3")
            Me.ReportPropertyChanged("PorcentajeIVA3")
        End Set
    End Property
    Private _PorcentajeIVA3 As Global.System.Nullable(Of Double)
    
    ''' <summary>
    ''' Each setter writes only its own field, so a value written here is not reconciled with
    ''' TotalIVA or TotalFactura.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CuotaIVA1() As Global.System.Nullable(Of Double)
        Get
            Return Me._CuotaIVA1
        End Get
        Set
            Me.ReportPropertyChanging("CuotaIVA1")
            Me._CuotaIVA1 = StructuralObject.SetValidValue(value, "CuotaIVA1")
            Me.ReportPropertyChanged("CuotaIVA1")
        End Set
    End Property
    Private _CuotaIVA1 As Global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CuotaIVA2() As Global.System.Nullable(Of Double)
        Get
            Return Me._CuotaIVA2
        End Get
        Set
            Me.ReportPropertyChanging("CuotaIVA2")
            Me._CuotaIVA2 = StructuralObject.SetValidValue(value, "CuotaIVA2")
            Me.ReportPropertyChanged("CuotaIVA2")
        End Set
    End Property
    Private _CuotaIVA2 As Global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CuotaIVA3() As Global.System.Nullable(Of Double)
        Get
            Return Me._CuotaIVA3
        End Get
        Set
            Me.ReportPropertyChanging("CuotaIVA3")
            Me._CuotaIVA3 = StructuralObject.SetValidValue(value, "CuotaIVA3")
            Me.ReportPropertyChanged("CuotaIVA3")
        End Set
    End Property
    Private _CuotaIVA3 As Global.System.Nullable(Of Double)
    
    ''' <summary>
    ''' TotalBaseImponible, TotalIVA and TotalFactura are ordinary stored columns, not computed
    ''' properties. Reading one returns the last assigned or loaded value, or Nothing if neither has
    ''' happened.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TotalBaseImponible() As Global.System.Nullable(Of Double)
        Get
            Return Me._TotalBaseImponible
        End Get
        Set
            Me.ReportPropertyChanging("TotalBaseImponible")
            Me._TotalBaseImponible = StructuralObject.SetValidValue(value, "TotalBaseImponible")
            Me.ReportPropertyChanged("TotalBaseImponible")
        End Set
    End Property
    Private _TotalBaseImponible As Global.System.Nullable(Of Double)
    
    ''' <summary>
    ''' PorcentajeIRPF and IRPF follow the same pattern as the numbered groups: both are stored, and
    ''' neither is derived from the other here.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PorcentajeIRPF() As Global.System.Nullable(Of Double)
        Get
            Return Me._PorcentajeIRPF
        End Get
        Set
            Me.ReportPropertyChanging("PorcentajeIRPF")
            Me._PorcentajeIRPF = StructuralObject.SetValidValue(value, "PorcentajeIRPF")
            Me.ReportPropertyChanged("PorcentajeIRPF")
        End Set
    End Property
    Private _PorcentajeIRPF As Global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property IRPF() As Global.System.Nullable(Of Double)
        Get
            Return Me._IRPF
        End Get
        Set
            Me.ReportPropertyChanging("IRPF")
            Me._IRPF = StructuralObject.SetValidValue(value, "IRPF")
            Me.ReportPropertyChanged("IRPF")
        End Set
    End Property
    Private _IRPF As Global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TotalIVA() As Global.System.Nullable(Of Double)
        Get
            Return Me._TotalIVA
        End Get
        Set
            Me.ReportPropertyChanging("TotalIVA")
            Me._TotalIVA = StructuralObject.SetValidValue(value, "TotalIVA")
            Me.ReportPropertyChanged("TotalIVA")
        End Set
    End Property
    Private _TotalIVA As Global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TotalFactura() As Global.System.Nullable(Of Double)
        Get
            Return Me._TotalFactura
        End Get
        Set
            Me.ReportPropertyChanging("TotalFactura")
            Me._TotalFactura = StructuralObject.SetValidValue(value, "TotalFactura")
            Me.ReportPropertyChanged("TotalFactura")
        End Set
    End Property
    Private _TotalFactura As Global.System.Nullable(Of Double)
    
    ''' <summary>
    ''' idUsuario, idSerieFactura, idPais and idDatosClienteOriginal are scalar ids kept alongside
    ''' the navigation references further down. Reading one of them does not load any related
    ''' object, and assigning one does not change a reference.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idUsuario() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idUsuario
        End Get
        Set
            Me.ReportPropertyChanging("idUsuario")
            Me._idUsuario = StructuralObject.SetValidValue(value, "idUsuario")
            Me.ReportPropertyChanged("idUsuario")
        End Set
    End Property
    Private _idUsuario As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idDatosClienteOriginal() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idDatosClienteOriginal
        End Get
        Set
            Me.ReportPropertyChanging("idDatosClienteOriginal")
            Me._idDatosClienteOriginal = StructuralObject.SetValidValue(value, "idDatosClienteOriginal")
            Me.ReportPropertyChanged("idDatosClienteOriginal")
        End Set
    End Property
    Private _idDatosClienteOriginal As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idSerieFactura() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idSerieFactura
        End Get
        Set
            Me.ReportPropertyChanging("idSerieFactura")
            Me._idSerieFactura = StructuralObject.SetValidValue(value, "idSerieFactura")
            Me.ReportPropertyChanged("idSerieFactura")
        End Set
    End Property
    Private _idSerieFactura As Global.System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Observaciones and ObservacionesAImprimir are two separate free-text fields, both nullable
    ''' and both stored as given.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ObservacionesAImprimir() As String
        Get
            Return Me._ObservacionesAImprimir
        End Get
        Set
            Me.ReportPropertyChanging("ObservacionesAImprimir")
            Me._ObservacionesAImprimir = StructuralObject.SetValidValue(value, true, "ObservacionesAImprimir")
            Me.ReportPropertyChanged("ObservacionesAImprimir")
        End Set
    End Property
    Private _ObservacionesAImprimir As String
    
    ''' <summary>
    ''' ImportePagado and FechaPago are independent nullable values, so an amount can be set with no
    ''' date, and the reverse.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property ImportePagado() As Global.System.Nullable(Of Double)
        Get
            Return Me._ImportePagado
        End Get
        Set
            Me.ReportPropertyChanging("ImportePagado")
            Me._ImportePagado = StructuralObject.SetValidValue(value, "ImportePagado")
            Me.ReportPropertyChanged("ImportePagado")
        End Set
    End Property
    Private _ImportePagado As Global.System.Nullable(Of Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaPago() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaPago
        End Get
        Set
            Me.ReportPropertyChanging("FechaPago")
            Me._FechaPago = StructuralObject.SetValidValue(value, "FechaPago")
            Me.ReportPropertyChanged("FechaPago")
        End Set
    End Property
    Private _FechaPago As Global.System.Nullable(Of Date)
    
    ''' <summary>
    ''' These text and code fields are stored on this entity itself, separate from whatever the
    ''' entidades and municipios references point at, so changing one side does not update the
    ''' other.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property DocumentoIdentidad() As String
        Get
            Return Me._DocumentoIdentidad
        End Get
        Set
            Me.ReportPropertyChanging("DocumentoIdentidad")
            Me._DocumentoIdentidad = StructuralObject.SetValidValue(value, true, "DocumentoIdentidad")
            Me.ReportPropertyChanged("DocumentoIdentidad")
        End Set
    End Property
    Private _DocumentoIdentidad As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property RazonSocial() As String
        Get
            Return Me._RazonSocial
        End Get
        Set
            Me.ReportPropertyChanging("RazonSocial")
            Me._RazonSocial = StructuralObject.SetValidValue(value, true, "RazonSocial")
            Me.ReportPropertyChanged("RazonSocial")
        End Set
    End Property
    Private _RazonSocial As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Direccion() As String
        Get
            Return Me._Direccion
        End Get
        Set
            Me.ReportPropertyChanging("Direccion")
            Me._Direccion = StructuralObject.SetValidValue(value, true, "Direccion")
            Me.ReportPropertyChanged("Direccion")
        End Set
    End Property
    Private _Direccion As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoPostal() As String
        Get
            Return Me._CodigoPostal
        End Get
        Set
            Me.ReportPropertyChanging("CodigoPostal")
            Me._CodigoPostal = StructuralObject.SetValidValue(value, true, "CodigoPostal")
            Me.ReportPropertyChanged("CodigoPostal")
        End Set
    End Property
    Private _CodigoPostal As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CodigoMunicipio() As String
        Get
            Return Me._CodigoMunicipio
        End Get
        Set
            Me.ReportPropertyChanging("CodigoMunicipio")
            Me._CodigoMunicipio = StructuralObject.SetValidValue(value, true, "CodigoMunicipio")
            Me.ReportPropertyChanged("CodigoMunicipio")
        End Set
    End Property
    Private _CodigoMunicipio As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaEnvioAsesoria() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaEnvioAsesoria
        End Get
        Set
            Me.ReportPropertyChanging("FechaEnvioAsesoria")
            Me._FechaEnvioAsesoria = StructuralObject.SetValidValue(value, "FechaEnvioAsesoria")
            Me.ReportPropertyChanged("FechaEnvioAsesoria")
        End Set
    End Property
    Private _FechaEnvioAsesoria As Global.System.Nullable(Of Date)
    
    ''' <summary>
    ''' Holds the id of another facturas row as a plain number; no navigation property in this class
    ''' follows it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idFacturaRectificativa() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idFacturaRectificativa
        End Get
        Set
            Me.ReportPropertyChanging("idFacturaRectificativa")
            Me._idFacturaRectificativa = StructuralObject.SetValidValue(value, "idFacturaRectificativa")
            Me.ReportPropertyChanged("idFacturaRectificativa")
        End Set
    End Property
    Private _idFacturaRectificativa As Global.System.Nullable(Of Integer)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idPais() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idPais
        End Get
        Set
            Me.ReportPropertyChanging("idPais")
            Me._idPais = StructuralObject.SetValidValue(value, "idPais")
            Me.ReportPropertyChanged("idPais")
        End Set
    End Property
    Private _idPais As Global.System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Stored as a nullable Integer code, with no check here on which numbers are allowed.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property TipoDocumentoIdentidad() As Global.System.Nullable(Of Integer)
        Get
            Return Me._TipoDocumentoIdentidad
        End Get
        Set
            Me.ReportPropertyChanging("TipoDocumentoIdentidad")
            Me._TipoDocumentoIdentidad = StructuralObject.SetValidValue(value, "TipoDocumentoIdentidad")
            Me.ReportPropertyChanged("TipoDocumentoIdentidad")
        End Set
    End Property
    Private _TipoDocumentoIdentidad As Global.System.Nullable(Of Integer)

    #End Region
    #Region "Navigation Properties"
    
    ''' <summary>
    ''' This is the one-to-many side: the getter returns the EntityCollection held by the
    ''' RelationshipManager, so adding or removing items changes the relationship the context will
    ''' save. XmlIgnore and SoapIgnore keep it out of XML and SOAP serialisation, while DataMember
    ''' keeps it in data-contract serialisation.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "detallesfacturas_facturas", "detallesfacturas")>  _
    Public Property detallesfacturas() As EntityCollection(Of detallesfacturas)
        Get
            ' The relationship name must be namespace-qualified, and the role name must match the
            ' end in the model. A mismatch surfaces only at run time, when the RelationshipManager
            ' cannot find that end.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesfacturas)("gestionseltefenModel.detallesfacturas_facturas", "detallesfacturas")
        End Get
        Set
            ' Nothing is ignored, so assigning Nothing does not clear the collection; removing
            ' items goes through the collection's own Remove or Clear.
            If (Not (value) Is Nothing) Then
                ' InitializeRelatedCollection attaches a collection built elsewhere, such as one
                ' filled by deserialisation, to this object as the owner of that relationship end.
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesfacturas)("gestionseltefenModel.detallesfacturas_facturas", "detallesfacturas", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is a single-valued side: reading returns the Value of the EntityReference, which is
    ''' Nothing until the related entidades is loaded, attached or assigned. Assigning Nothing
    ''' removes the relationship, and assigning an object replaces the previous one.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "facturas_clientes", "entidades")>  _
    Public Property entidades() As entidades
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.facturas_clientes", "entidades").Value
        End Get
        Set
            ' Writes go through the same EntityReference the getter reads, so entidades and
            ' entidadesReference always show the same related object.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.facturas_clientes", "entidades").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Exposes the EntityReference itself, so callers can call Load or check IsLoaded.
    ''' Browsable(false) hides it from designer property grids, and DataMember keeps it in
    ''' data-contract serialisation.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property entidadesReference() As EntityReference(Of entidades)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of entidades)("gestionseltefenModel.facturas_clientes", "entidades")
        End Get
        Set
            ' As with the collection, Nothing is ignored. A non-empty reference is attached
            ' through InitializeRelatedReference, which is how a deserialised reference reconnects
            ' to this object.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of entidades)("gestionseltefenModel.facturas_clientes", "entidades", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern as entidades, over the facturas_paises relationship with role enumeraciones.
    ''' The name pair must stay identical in the getter, the setter and enumeracionesReference.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "facturas_paises", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.facturas_paises", "enumeraciones").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.facturas_paises", "enumeraciones").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.facturas_paises", "enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.facturas_paises", "enumeraciones", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same single-reference pattern, over facturas_DatosOriginales with role ficheros; its Value
    ''' stays Nothing until loaded or assigned.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "facturas_DatosOriginales", "ficheros")>  _
    Public Property ficheros() As ficheros
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.facturas_DatosOriginales", "ficheros").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.facturas_DatosOriginales", "ficheros").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.facturas_DatosOriginales", "ficheros")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.facturas_DatosOriginales", "ficheros", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern, with role municipios. It stands beside the CodigoMunicipio text field without
    ''' being derived from it.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "facturas_municipios", "municipios")>  _
    Public Property municipios() As municipios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("gestionseltefenModel.facturas_municipios", "municipios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("gestionseltefenModel.facturas_municipios", "municipios").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property municipiosReference() As EntityReference(Of municipios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of municipios)("gestionseltefenModel.facturas_municipios", "municipios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of municipios)("gestionseltefenModel.facturas_municipios", "municipios", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern, over facturas_seriesfacturas; idSerieFactura is neither read nor written by
    ''' these accessors.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "facturas_seriesfacturas", "seriesfacturas")>  _
    Public Property seriesfacturas() As seriesfacturas
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("gestionseltefenModel.facturas_seriesfacturas", "seriesfacturas").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("gestionseltefenModel.facturas_seriesfacturas", "seriesfacturas").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property seriesfacturasReference() As EntityReference(Of seriesfacturas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of seriesfacturas)("gestionseltefenModel.facturas_seriesfacturas", "seriesfacturas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of seriesfacturas)("gestionseltefenModel.facturas_seriesfacturas", "seriesfacturas", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Last single reference, over facturas_usuarios with role usuarios. Like the others, reading
    ''' it before a load or assignment yields Nothing.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "facturas_usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.facturas_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.facturas_usuarios", "usuarios").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like the other Reference properties, this gives access to Load and IsLoaded for usuarios,
    ''' and it is what data-contract serialisation reads and writes for this relationship.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.facturas_usuarios", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.facturas_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    #End Region

End Class
