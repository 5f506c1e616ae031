Option Strict Off

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


''' <summary>
''' Entity for excepcionesciasramos, a per-insurer, per-line override of the number of days allowed
''' for payment remittances. The key is idExcepcion alone, so nothing in this class prevents two
''' rows for the same idCompania and idRamo.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="excepcionesciasramos"),  _
 DataContract(IsReference:=true)>  _
Public Class excepcionesciasramos
    Inherits EntityObject
    
    #Region "Factory Method"
    
    ''' <summary>
    ''' Crear un nuevo objeto excepcionesciasramos.
    ''' </summary>
    ''' <param name="idExcepcion">Valor inicial de la propiedad idExcepcion.</param>
    ''' <param name="idCompania">Valor inicial de la propiedad idCompania.</param>
    ''' <param name="idRamo">Valor inicial de la propiedad idRamo.</param>
    ''' <param name="numeroDiasRemesaPago">Valor inicial de la propiedad NumeroDiasRemesaPago.</param>
    Public Shared Function Createexcepcionesciasramos(ByVal idExcepcion As Integer, ByVal idCompania As Integer, ByVal idRamo As Integer, ByVal numeroDiasRemesaPago As Integer) As excepcionesciasramos
        ' All four values are non-nullable, so the factory takes them all. An instance made with
        ' New instead starts with every one of them at 0.
        Dim excepcionesciasramos As New excepcionesciasramos()
        excepcionesciasramos.idExcepcion = idExcepcion
        excepcionesciasramos.idCompania = idCompania
        excepcionesciasramos.idRamo = idRamo
        excepcionesciasramos.NumeroDiasRemesaPago = numeroDiasRemesaPago
        Return excepcionesciasramos
    End Function

    #End Region

    #Region "Propiedades primitivas"
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idExcepcion As Integer
        Get
            Return Me._idExcepcion
        End Get
        Set
            ' The equality check makes reassigning the same key harmless. On an attached entity a
            ' real key change is refused by the change tracker.
            If (Me._idExcepcion <> value) Then
                Me.ReportPropertyChanging("idExcepcion")
                Me._idExcepcion = StructuralObject.SetValidValue(value, "idExcepcion")
                Me.ReportPropertyChanged("idExcepcion")
            End If
        End Set
    End Property
    Private _idExcepcion As Integer
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idCompania As Integer
        Get
            Return Me._idCompania
        End Get
        Set
            ' Integer cannot be Nothing, so this overload has nothing to reject and always returns
            ' the value.
            Me.ReportPropertyChanging("idCompania")
            Me._idCompania = StructuralObject.SetValidValue(value, "idCompania")
            Me.ReportPropertyChanged("idCompania")
        End Set
    End Property
    Private _idCompania As Integer
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idRamo As Integer
        Get
            Return Me._idRamo
        End Get
        Set
            Me.ReportPropertyChanging("idRamo")
            Me._idRamo = StructuralObject.SetValidValue(value, "idRamo")
            Me.ReportPropertyChanged("idRamo")
        End Set
    End Property
    Private _idRamo As Integer
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property NumeroDiasRemesaPago As Integer
        Get
            Return Me._NumeroDiasRemesaPago
        End Get
        Set
            ' Any Integer is accepted, including zero and negative numbers; no range is enforced
            ' here.
            Me.ReportPropertyChanging("NumeroDiasRemesaPago")
            Me._NumeroDiasRemesaPago = StructuralObject.SetValidValue(value, "NumeroDiasRemesaPago")
            Me.ReportPropertyChanged("NumeroDiasRemesaPago")
        End Set
    End Property
    Private _NumeroDiasRemesaPago As Integer

    #End Region

    #Region "Propiedades de navegación"
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "excepcionesciasramos_companias", "companias")>  _
    Public Property companias As companias
        Get
            ' The association and role strings must match the model exactly; a mismatch fails only
            ' at run time.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.excepcionesciasramos_companias", "companias").Value
        End Get
        Set
            ' Assigning Nothing drops the link to the company but leaves idCompania as set.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.excepcionesciasramos_companias", "companias").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property companiasReference As EntityReference(Of companias)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of companias)("gestionseltefenModel.excepcionesciasramos_companias", "companias")
        End Get
        Set
            ' Nothing is skipped, so the reference cannot be cleared through this setter. Data
            ' contract deserialization sets it, because the property carries DataMember.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of companias)("gestionseltefenModel.excepcionesciasramos_companias", "companias", value)
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <XmlIgnore(),  _
     SoapIgnore(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "excepcionesciasramos_ramos", "ramos")>  _
    Public Property ramos As ramos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ramos)("gestionseltefenModel.excepcionesciasramos_ramos", "ramos").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ramos)("gestionseltefenModel.excepcionesciasramos_ramos", "ramos").Value = value
        End Set
    End Property
    
    ''' <summary>
    ''' No se ha documentado ninguna propiedad instance en este momento.
    ''' </summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ramosReference As EntityReference(Of ramos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ramos)("gestionseltefenModel.excepcionesciasramos_ramos", "ramos")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ramos)("gestionseltefenModel.excepcionesciasramos_ramos", "ramos", value)
            End If
        End Set
    End Property

    #End Region

End Class
