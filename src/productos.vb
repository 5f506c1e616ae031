' Defines the productos entity for an Entity Framework ObjectContext model, mapped to the
' productos type in the gestionseltefenModel namespace. Each scalar property keeps its value in a
' private backing field. Each write goes through StructuralObject.SetValidValue and sits between
' ReportPropertyChanging and ReportPropertyChanged, so the change tracking inherited from
' EntityObject records the edit. Navigation properties keep no fields of their own; they reach
' related entities through the RelationshipManager, looked up by relationship name and role name.
' Createproductos builds an instance with every non-nullable column filled.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Serialization

<System.Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="productos"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Partial Public Class productos
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new productos object.
    '''</summary>
    '''<param name="idProducto">Initial value of the idProducto property.</param>
    '''<param name="descripcion">Initial value of the Descripcion property.</param>
    '''<param name="precioVenta">Initial value of the PrecioVenta property.</param>
    '''<param name="precioCosto">Initial value of the PrecioCosto property.</param>
    '''<param name="tipo">Initial value of the Tipo property.</param>
    Public Shared Function Createproductos(ByVal idProducto As Integer, ByVal descripcion As String, ByVal precioVenta As Double, ByVal precioCosto As Double, ByVal tipo As Integer) As productos
        ' The values go through the public setters, so each assignment raises the same
        ' notifications as a normal edit. FechaBaja, idUsuarioCreador, idUsuarioModificador,
        ' Observaciones, FacturarComoVentaPorDefecto and Codigo stay Nothing. The new object is
        ' not attached to any context here.
        Dim productos As New productos()
        ' A new object starts with _idProducto at 0. So passing idProducto = 0 skips the key
        ' setter's notifications entirely, while passing 7 reports a single change from 0 to 7.
        productos.idProducto = idProducto
        productos.Descripcion = descripcion
        productos.PrecioVenta = precioVenta
        productos.PrecioCosto = precioCosto
        productos.Tipo = tipo
        Return productos
    End Function
    #End Region
    
    #Region "Primitive Properties"
    
    ''' <summary>
    ''' EntityKeyProperty true makes this the entity key, and IsNullable false means it always holds
    ''' a value. DataMember includes it in DataContract serialization, together with the other
    ''' scalar properties.
    ''' </summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idProducto() As Integer
        Get
            Return Me._idProducto
        End Get
        Set
            ' Only the key setter compares before writing. Assigning the value it already holds
            ' raises no events, whereas every other setter reports even an identical assignment.
            If (Me._idProducto <> value) Then
                Me.ReportPropertyChanging("idProducto")
                Me._idProducto = StructuralObject.SetValidValue(value, "idProducto")
                Me.ReportPropertyChanged("idProducto")
            End If
        End Set
    End Property
    Private _idProducto As Integer
    
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set
            ' Changing is reported before the field is overwritten and Changed after it. Keeping
            ' that order lets the tracker see the old value first and then the new one.
            Me.ReportPropertyChanging("Descripcion")
            ' The false argument marks the column as non-nullable, so SetValidValue does not
            ' accept Nothing for Descripcion. Observaciones and Codigo pass true and accept
            ' Nothing.
            Me._Descripcion = StructuralObject.SetValidValue(value, false, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    
    ''' <summary>
    ''' A nullable date: Nothing leaves the column empty, and any Date value is stored as given.
    ''' </summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaBaja() As System.Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set
            Me.ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As System.Nullable(Of Date)
    
    ''' <summary>
    ''' A non-nullable Double with no range or sign check in this setter, so zero or negative prices
    ''' are stored unchanged.
    ''' </summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PrecioVenta() As Double
        Get
            Return Me._PrecioVenta
        End Get
        Set
            Me.ReportPropertyChanging("PrecioVenta")
            Me._PrecioVenta = StructuralObject.SetValidValue(value, "PrecioVenta")
            Me.ReportPropertyChanged("PrecioVenta")
        End Set
    End Property
    Private _PrecioVenta As Double
    
    ''' <summary>
    ''' Stored independently of PrecioVenta; nothing in this class relates the two prices or keeps
    ''' one above the other.
    ''' </summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PrecioCosto() As Double
        Get
            Return Me._PrecioCosto
        End Get
        Set
            Me.ReportPropertyChanging("PrecioCosto")
            Me._PrecioCosto = StructuralObject.SetValidValue(value, "PrecioCosto")
            Me.ReportPropertyChanged("PrecioCosto")
        End Set
    End Property
    Private _PrecioCosto As Double
    
    ''' <summary>
    ''' A plain nullable integer column on this entity, set and read like any other scalar. Nothing
    ''' in this setter ties it to a navigation property.
    ''' </summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idUsuarioCreador() As System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioCreador
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioCreador")
            Me._idUsuarioCreador = StructuralObject.SetValidValue(value, "idUsuarioCreador")
            Me.ReportPropertyChanged("idUsuarioCreador")
        End Set
    End Property
    Private _idUsuarioCreador As System.Nullable(Of Integer)
    
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idUsuarioModificador() As System.Nullable(Of Integer)
        Get
            Return Me._idUsuarioModificador
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioModificador")
            Me._idUsuarioModificador = StructuralObject.SetValidValue(value, "idUsuarioModificador")
            Me.ReportPropertyChanged("idUsuarioModificador")
        End Set
    End Property
    Private _idUsuarioModificador As System.Nullable(Of Integer)
    
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set
            Me.ReportPropertyChanging("Observaciones")
            ' The true flag lets Observaciones hold Nothing, unlike Descripcion.
            Me._Observaciones = StructuralObject.SetValidValue(value, true, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    
    ''' <summary>
    ''' Holds three states (Nothing, True or False), so callers reading it must handle the Nothing
    ''' case before testing the value.
    ''' </summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FacturarComoVentaPorDefecto() As System.Nullable(Of Boolean)
        Get
            Return Me._FacturarComoVentaPorDefecto
        End Get
        Set
            Me.ReportPropertyChanging("FacturarComoVentaPorDefecto")
            Me._FacturarComoVentaPorDefecto = StructuralObject.SetValidValue(value, "FacturarComoVentaPorDefecto")
            Me.ReportPropertyChanged("FacturarComoVentaPorDefecto")
        End Set
    End Property
    Private _FacturarComoVentaPorDefecto As System.Nullable(Of Boolean)
    
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set
            Me.ReportPropertyChanging("Codigo")
            ' As with Observaciones, Nothing is accepted. No format or uniqueness check is made on
            ' Codigo here.
            Me._Codigo = StructuralObject.SetValidValue(value, true, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String
    
    ''' <summary>
    ''' A non-nullable integer; the setter accepts any Integer without checking it against a set of
    ''' allowed values.
    ''' </summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Tipo() As Integer
        Get
            Return Me._Tipo
        End Get
        Set
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As Integer
    
    #End Region
    
    #Region "Navigation Properties"
    
    ''' <summary>
    ''' The one-to-many side toward detallesfacturas. XmlIgnore and SoapIgnore keep it out of XML
    ''' and SOAP serialization, while DataMember keeps it in DataContract serialization. IsReference
    ''' on the class lets shared references and cycles be serialized as references.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
     System.Xml.Serialization.SoapIgnoreAttribute(),  _
     System.Runtime.Serialization.DataMemberAttribute(),  _
     System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "detallesfacturas_productos", "detallesfacturas")>  _
    Public Property detallesfacturas() As System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of detallesfacturas)
        Get
            ' The collection is obtained from the RelationshipManager with the fully qualified
            ' relationship name and the target role name. Both strings must match the model
            ' exactly, or the lookup fails.
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of detallesfacturas)("gestionseltefenModel.detallesfacturas_productos", "detallesfacturas")
        End Get
        Set
            ' Assigning Nothing is silently ignored, so the collection cannot be detached by
            ' setting it to Nothing. A non-null collection is passed to
            ' InitializeRelatedCollection under the same relationship and role.
            If (Not (value) Is Nothing) Then
                CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of detallesfacturas)("gestionseltefenModel.detallesfacturas_productos", "detallesfacturas", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Two separate relationships lead to usuarios: this property uses productos_01_usuarios and
    ''' usuarios1 uses productos_02_usuarios. Swapping the relationship strings would cross the two
    ''' links.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
     System.Xml.Serialization.SoapIgnoreAttribute(),  _
     System.Runtime.Serialization.DataMemberAttribute(),  _
     System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "productos_01_usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            ' Returns the Value of the EntityReference for this relationship, which is the single
            ' related usuarios entity or Nothing.
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.productos_01_usuarios", "usuarios").Value
        End Get
        Set
            ' Writes through the same EntityReference, so assigning Nothing clears the link and
            ' the relationship change is tracked by the context.
            CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.productos_01_usuarios", "usuarios").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Exposes the EntityReference itself so callers can use members such as Load or EntityKey.
    ''' BrowsableAttribute(false) hides it from property grids and designers.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property usuariosReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.productos_01_usuarios", "usuarios")
        End Get
        Set
            ' As with the collection, a Nothing assignment is ignored. A non-null reference is
            ' handed to InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.productos_01_usuarios", "usuarios", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is the second usuarios link, productos_02_usuarios, and it is independent of usuarios:
    ''' setting one never changes the other.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
     System.Xml.Serialization.SoapIgnoreAttribute(),  _
     System.Runtime.Serialization.DataMemberAttribute(),  _
     System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "productos_02_usuarios", "usuarios")>  _
    Public Property usuarios1() As usuarios
        Get
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.productos_02_usuarios", "usuarios").Value
        End Get
        Set
            CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.productos_02_usuarios", "usuarios").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' Reference counterpart of usuarios1, using the productos_02_usuarios relationship name. It
    ''' must stay consistent with the string in usuarios1.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property usuarios1Reference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of usuarios)
        Get
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.productos_02_usuarios", "usuarios")
        End Get
        Set
            ' A Nothing assignment is skipped here as well, so the existing reference object stays
            ' in place.
            If (Not (value) Is Nothing) Then
                CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.productos_02_usuarios", "usuarios", value)
            End If
        End Set
    End Property
    
    #End Region

End Class
