Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="documentossiniestros"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class documentossiniestros
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new documentossiniestros object.
    '''</summary>
    '''<param name="idDocumento">Initial value of the idDocumento property.</param>
    Public Shared Function Createdocumentossiniestros(ByVal idDocumento As Global.System.Int32) As documentossiniestros
        Dim documentossiniestros As New documentossiniestros
        documentossiniestros.idDocumento = idDocumento
        Return documentossiniestros
    End Function

    #End Region

    #Region "Primitive Properties"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idDocumento() As Global.System.Int32
        Get
            Return Me._idDocumento
        End Get
        Set
            If (Me._idDocumento <> Value) Then
                Me.ReportPropertyChanging("idDocumento")
                Me._idDocumento = StructuralObject.SetValidValue(Value, "idDocumento")
                Me.ReportPropertyChanged("idDocumento")
            End If
        End Set
    End Property
    Private _idDocumento As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As Global.System.String
        Get
            Return Me._Descripcion
        End Get
        Set
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(Value, true, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As Global.System.String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Fecha() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._Fecha
        End Get
        Set
            Me.ReportPropertyChanging("Fecha")
            Me._Fecha = StructuralObject.SetValidValue(Value, "Fecha")
            Me.ReportPropertyChanged("Fecha")
        End Set
    End Property
    Private _Fecha As Global.System.Nullable(Of Global.System.DateTime)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Fichero() As Global.System.Byte()
        Get
            Return StructuralObject.GetValidValue(Me._Fichero)
        End Get
        Set
            Me.ReportPropertyChanging("Fichero")
            Me._Fichero = StructuralObject.SetValidValue(Value, true, "Fichero")
            Me.ReportPropertyChanged("Fichero")
        End Set
    End Property
    Private _Fichero As Global.System.Byte()
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idSiniestro() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idSiniestro
        End Get
        Set
            Me.ReportPropertyChanging("idSiniestro")
            Me._idSiniestro = StructuralObject.SetValidValue(Value, "idSiniestro")
            Me.ReportPropertyChanged("idSiniestro")
        End Set
    End Property
    Private _idSiniestro As Global.System.Nullable(Of Global.System.Int32)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property NombreFichero() As Global.System.String
        Get
            Return Me._NombreFichero
        End Get
        Set
            Me.ReportPropertyChanging("NombreFichero")
            Me._NombreFichero = StructuralObject.SetValidValue(Value, true, "NombreFichero")
            Me.ReportPropertyChanged("NombreFichero")
        End Set
    End Property
    Private _NombreFichero As Global.System.String

    #End Region

    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentossiniestros_siniestros", "siniestros")>  _
    Public Property siniestros() As siniestros
        Get
            Return CType(CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros)("gestionseltefenModel.documentossiniestros_siniestros", "siniestros").Value,siniestros)
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros)("gestionseltefenModel.documentossiniestros_siniestros", "siniestros").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property siniestrosReference() As EntityReference(Of siniestros)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of siniestros)("gestionseltefenModel.documentossiniestros_siniestros", "siniestros")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of siniestros)("gestionseltefenModel.documentossiniestros_siniestros", "siniestros", value)
            End If
        End Set
    End Property

    #End Region

End Class
