Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="detallesfacturas"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class detallesfacturas
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new detallesfacturas object.
    '''</summary>
    '''<param name="idDetalle">Initial value of the idDetalle property.</param>
    '''<param name="idFactura">Initial value of the idFactura property.</param>
    '''<param name="idProducto">Initial value of the idProducto property.</param>
    '''<param name="cantidad">Initial value of the Cantidad property.</param>
    '''<param name="precio">Initial value of the Precio property.</param>
    '''<param name="esVenta">Initial value of the EsVenta property.</param>
    '''<param name="idTipoIVA">Initial value of the idTipoIVA property.</param>
    Public Shared Function Createdetallesfacturas(ByVal idDetalle As Global.System.Int32, ByVal idFactura As Global.System.Int32, ByVal idProducto As Global.System.Int32, ByVal cantidad As Global.System.Double, ByVal precio As Global.System.Double, ByVal esVenta As Global.System.Boolean, ByVal idTipoIVA As Global.System.Int32) As detallesfacturas
        Dim detallesfacturas As New detallesfacturas
        detallesfacturas.idDetalle = idDetalle
        detallesfacturas.idFactura = idFactura
        detallesfacturas.idProducto = idProducto
        detallesfacturas.Cantidad = cantidad
        detallesfacturas.Precio = precio
        detallesfacturas.EsVenta = esVenta
        detallesfacturas.idTipoIVA = idTipoIVA
        Return detallesfacturas
    End Function

    #End Region

    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idDetalle() As Global.System.Int32
        Get
            Return Me._idDetalle
        End Get
        Set
            If (Me._idDetalle <> Value) Then
                Me.ReportPropertyChanging("idDetalle")
                Me._idDetalle = StructuralObject.SetValidValue(Value, "idDetalle")
                Me.ReportPropertyChanged("idDetalle")
            End If
        End Set
    End Property
    Private _idDetalle As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idFactura() As Global.System.Int32
        Get
            Return Me._idFactura
        End Get
        Set
            Me.ReportPropertyChanging("idFactura")
            Me._idFactura = StructuralObject.SetValidValue(Value, "idFactura")
            Me.ReportPropertyChanged("idFactura")
        End Set
    End Property
    Private _idFactura As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idProducto() As Global.System.Int32
        Get
            Return Me._idProducto
        End Get
        Set
            Me.ReportPropertyChanging("idProducto")
            Me._idProducto = StructuralObject.SetValidValue(Value, "idProducto")
            Me.ReportPropertyChanged("idProducto")
        End Set
    End Property
    Private _idProducto As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Cantidad() As Global.System.Double
        Get
            Return Me._Cantidad
        End Get
        Set
            Me.ReportPropertyChanging("Cantidad")
            Me._Cantidad = StructuralObject.SetValidValue(Value, "Cantidad")
            Me.ReportPropertyChanged("Cantidad")
        End Set
    End Property
    Private _Cantidad As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Precio() As Global.System.Double
        Get
            Return Me._Precio
        End Get
        Set
            Me.ReportPropertyChanging("Precio")
            Me._Precio = StructuralObject.SetValidValue(Value, "Precio")
            Me.ReportPropertyChanged("Precio")
        End Set
    End Property
    Private _Precio As Global.System.Double
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property EsVenta() As Global.System.Boolean
        Get
            Return Me._EsVenta
        End Get
        Set
            Me.ReportPropertyChanging("EsVenta")
            Me._EsVenta = StructuralObject.SetValidValue(Value, "EsVenta")
            Me.ReportPropertyChanged("EsVenta")
        End Set
    End Property
    Private _EsVenta As Global.System.Boolean
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Observaciones() As Global.System.String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            Me._Observaciones = StructuralObject.SetValidValue(Value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idTipoIVA() As Global.System.Int32
        Get
            Return Me._idTipoIVA
        End Get
        Set
            Me.ReportPropertyChanging("idTipoIVA")
            Me._idTipoIVA = StructuralObject.SetValidValue(Value, "idTipoIVA")
            Me.ReportPropertyChanged("idTipoIVA")
        End Set
    End Property
    Private _idTipoIVA As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PorcentajeIVA() As Global.System.Nullable(Of Global.System.Double)
        Get
            Return Me._PorcentajeIVA
        End Get
        Set
            Me.ReportPropertyChanging("PorcentajeIVA")
            Me._PorcentajeIVA = StructuralObject.SetValidValue(Value, "PorcentajeIVA")
            Me.ReportPropertyChanged("PorcentajeIVA")
        End Set
    End Property
    Private _PorcentajeIVA As Global.System.Nullable(Of Global.System.Double)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idDetalleRTF() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idDetalleRTF
        End Get
        Set
            Me.ReportPropertyChanging("idDetalleRTF")
            Me._idDetalleRTF = StructuralObject.SetValidValue(Value, "idDetalleRTF")
            Me.ReportPropertyChanged("idDetalleRTF")
        End Set
    End Property
    Private _idDetalleRTF As Global.System.Nullable(Of Global.System.Int32)

    #End Region

    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "detallesfacturas_facturas", "facturas")>  _
    Public Property facturas() As facturas
        Get
            Return CType(CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("gestionseltefenModel.detallesfacturas_facturas", "facturas").Value,facturas)
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("gestionseltefenModel.detallesfacturas_facturas", "facturas").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property facturasReference() As EntityReference(Of facturas)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of facturas)("gestionseltefenModel.detallesfacturas_facturas", "facturas")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of facturas)("gestionseltefenModel.detallesfacturas_facturas", "facturas", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "detallesfacturas_ficheros", "ficheros")>  _
    Public Property ficheros() As ficheros
        Get
            Return CType(CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.detallesfacturas_ficheros", "ficheros").Value,ficheros)
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.detallesfacturas_ficheros", "ficheros").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.detallesfacturas_ficheros", "ficheros")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.detallesfacturas_ficheros", "ficheros", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "detallesfacturas_productos", "productos")>  _
    Public Property productos() As productos
        Get
            Return CType(CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of productos)("gestionseltefenModel.detallesfacturas_productos", "productos").Value,productos)
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of productos)("gestionseltefenModel.detallesfacturas_productos", "productos").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property productosReference() As EntityReference(Of productos)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of productos)("gestionseltefenModel.detallesfacturas_productos", "productos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of productos)("gestionseltefenModel.detallesfacturas_productos", "productos", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "detallesfacturas_tiposiva", "enumeraciones")>  _
    Public Property enumeraciones() As enumeraciones
        Get
            Return CType(CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.detallesfacturas_tiposiva", "enumeraciones").Value,enumeraciones)
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.detallesfacturas_tiposiva", "enumeraciones").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference() As EntityReference(Of enumeraciones)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.detallesfacturas_tiposiva", "enumeraciones")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.detallesfacturas_tiposiva", "enumeraciones", value)
            End If
        End Set
    End Property

    #End Region

End Class
