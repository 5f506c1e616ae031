' Models one record of the expedientesrecibos entity set in gestionseltefenModel as an Entity
' Framework EntityObject. It holds an integer key, a nullable timestamp and type id, two nullable
' string values, two nullable Double values and a nullable idRecibo, plus single-valued links to
' enumeraciones and recibos. The shared factory sets only the key on a detached instance, since
' the key is the only non-nullable scalar. Scalar setters report each change to the change tracker
' before and after writing the field, with an equality guard on the key alone. Each link is read
' and written through one EntityReference per relationship, shared by the plain property and its
' Reference twin.
Option Strict Off

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' Binding by namespace and name lets the model materialize rows as this class. IsReference:=true
''' keeps DataContract serialization from duplicating linked entities or recursing endlessly through
''' them.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="expedientesrecibos"),  _
 DataContract(IsReference:=true)>  _
Public Class expedientesrecibos
    Inherits EntityObject
    
    #Region "Factory Method"
    
    ''' <summary>
    ''' Crear un nuevo objeto expedientesrecibos.
    ''' </summary>
    ''' <param name="idExpedienteRecibo">Valor inicial de la propiedad idExpedienteRecibo.</param>
    Public Shared Function Createexpedientesrecibos(ByVal idExpedienteRecibo As Integer) As expedientesrecibos
        Dim expedientesrecibos As New expedientesrecibos()
        ' With only the key to set, Createexpedientesrecibos(8) stores 8 and raises both
        ' notifications, while Createexpedientesrecibos(0) matches the default and raises none.
        expedientesrecibos.idExpedienteRecibo = idExpedienteRecibo
        Return expedientesrecibos
    End Function

    #End Region

    #Region "Propiedades primitivas"
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idExpedienteRecibo As Integer
        Get
            Return Me._idExpedienteRecibo
        End Get
        Set
            ' The guard keeps a reassignment of the current key from reaching
            ' ReportPropertyChanging, where Entity Framework refuses key changes on attached
            ' entities.
            If (Me._idExpedienteRecibo <> value) Then
                Me.ReportPropertyChanging("idExpedienteRecibo")
                ' For an Integer, SetValidValue returns the value as is.
                Me._idExpedienteRecibo = StructuralObject.SetValidValue(value, "idExpedienteRecibo")
                Me.ReportPropertyChanged("idExpedienteRecibo")
            End If
        End Set
    End Property
    Private _idExpedienteRecibo As Integer
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaHora As System.Nullable(Of Date)
        Get
            Return Me._FechaHora
        End Get
        Set
            ' Every assignment is reported, even one that repeats the current timestamp, because
            ' no equality test comes before the notifications.
            Me.ReportPropertyChanging("FechaHora")
            Me._FechaHora = StructuralObject.SetValidValue(value, "FechaHora")
            Me.ReportPropertyChanged("FechaHora")
        End Set
    End Property
    Private _FechaHora As System.Nullable(Of Date)
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idTipo As System.Nullable(Of Integer)
        Get
            Return Me._idTipo
        End Get
        Set
            ' Nothing is accepted, and the id is stored without any check against other data.
            Me.ReportPropertyChanging("idTipo")
            Me._idTipo = StructuralObject.SetValidValue(value, "idTipo")
            Me.ReportPropertyChanged("idTipo")
        End Set
    End Property
    Private _idTipo As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Valor1Alfabetico As String
        Get
            Return Me._Valor1Alfabetico
        End Get
        Set
            Me.ReportPropertyChanging("Valor1Alfabetico")
            ' Passing True matches IsNullable:=true, so Nothing is allowed. SetValidValue only
            ' tests for Nothing, so any string content is stored as given.
            Me._Valor1Alfabetico = StructuralObject.SetValidValue(value, true, "Valor1Alfabetico")
            Me.ReportPropertyChanged("Valor1Alfabetico")
        End Set
    End Property
    Private _Valor1Alfabetico As String
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Valor2Alfabetico As String
        Get
            Return Me._Valor2Alfabetico
        End Get
        Set
            ' This follows the same nullable-string rule as Valor1Alfabetico, and the two values
            ' are set independently.
            Me.ReportPropertyChanging("Valor2Alfabetico")
            Me._Valor2Alfabetico = StructuralObject.SetValidValue(value, true, "Valor2Alfabetico")
            Me.ReportPropertyChanged("Valor2Alfabetico")
        End Set
    End Property
    Private _Valor2Alfabetico As String
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Valor1Numerico As System.Nullable(Of Double)
        Get
            Return Me._Valor1Numerico
        End Get
        Set
            Me.ReportPropertyChanging("Valor1Numerico")
            ' Any Double, or Nothing, passes through unchanged.
            Me._Valor1Numerico = StructuralObject.SetValidValue(value, "Valor1Numerico")
            Me.ReportPropertyChanged("Valor1Numerico")
        End Set
    End Property
    Private _Valor1Numerico As System.Nullable(Of Double)
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Valor2Numerico As System.Nullable(Of Double)
        Get
            Return Me._Valor2Numerico
        End Get
        Set
            Me.ReportPropertyChanging("Valor2Numerico")
            Me._Valor2Numerico = StructuralObject.SetValidValue(value, "Valor2Numerico")
            Me.ReportPropertyChanged("Valor2Numerico")
        End Set
    End Property
    Private _Valor2Numerico As System.Nullable(Of Double)
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idRecibo As System.Nullable(Of Integer)
        Get
            Return Me._idRecibo
        End Get
        Set
            ' Nothing is accepted and stored, and as elsewhere the value is reported both before
            ' and after the write.
            Me.ReportPropertyChanging("idRecibo")
            Me._idRecibo = StructuralObject.SetValidValue(value, "idRecibo")
            Me.ReportPropertyChanged("idRecibo")
        End Set
    End Property
    Private _idRecibo As System.Nullable(Of Integer)

    #End Region

    #Region "Propiedades de navegación"
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "expedientesrecibos_enumeraciones", "enumeraciones")>  _
    Public Property enumeraciones As enumeraciones
        Get
            ' The lookup string is gestionseltefenModel, a dot and
            ' expedientesrecibos_enumeraciones, matching the namespace and relationship name in
            ' the attribute above, with enumeraciones as the target role. Value is Nothing when
            ' the reference holds no entity.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.expedientesrecibos_enumeraciones", "enumeraciones").Value
        End Get
        Set
            ' Setting Value links or relinks the entity on both ends, and assigning Nothing
            ' removes the link.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.expedientesrecibos_enumeraciones", "enumeraciones").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property enumeracionesReference As EntityReference(Of enumeraciones)
        Get
            ' Hands out the EntityReference object for working with the link itself, for example
            ' through Load, IsLoaded or EntityKey.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of enumeraciones)("gestionseltefenModel.expedientesrecibos_enumeraciones", "enumeraciones")
        End Get
        Set
            ' Nothing is ignored so the existing reference is kept. A non-null reference, such as
            ' one produced while deserializing, is adopted with InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of enumeraciones)("gestionseltefenModel.expedientesrecibos_enumeraciones", "enumeraciones", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "expedientesrecibos_recibos", "recibos")>  _
    Public Property recibos As recibos
        Get
            ' This uses the same pattern for gestionseltefenModel.expedientesrecibos_recibos and
            ' the role recibos. XmlIgnore and SoapIgnore omit the related entity from XML and SOAP
            ' serialization, while DataMember keeps it for DataContract serialization.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("gestionseltefenModel.expedientesrecibos_recibos", "recibos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("gestionseltefenModel.expedientesrecibos_recibos", "recibos").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property recibosReference As EntityReference(Of recibos)
        Get
            ' Browsable(false) hides this reference from property grids and designers, leaving the
            ' plain recibos property as the visible link.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of recibos)("gestionseltefenModel.expedientesrecibos_recibos", "recibos")
        End Get
        Set
            ' Nothing leaves the recibos reference untouched.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of recibos)("gestionseltefenModel.expedientesrecibos_recibos", "recibos", value)
            End If
        End Set
    End Property

    #End Region

End Class
