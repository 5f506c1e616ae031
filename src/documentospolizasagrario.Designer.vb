Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel

<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="documentospolizasagrario"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class documentospolizasagrario
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''Create a new documentospolizasagrario object.
    '''</summary>
    '''<param name="idDocumento">Initial value of the idDocumento property.</param>
    '''<param name="idPoliza">Initial value of the idPoliza property.</param>
    Public Shared Function Createdocumentospolizasagrario(ByVal idDocumento As Global.System.Int32, ByVal idPoliza As Global.System.Int32) As documentospolizasagrario
        Dim documentospolizasagrario As New documentospolizasagrario
        documentospolizasagrario.idDocumento = idDocumento
        documentospolizasagrario.idPoliza = idPoliza
        Return documentospolizasagrario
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
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idPoliza() As Global.System.Int32
        Get
            Return Me._idPoliza
        End Get
        Set
            Me.ReportPropertyChanging("idPoliza")
            Me._idPoliza = StructuralObject.SetValidValue(Value, "idPoliza")
            Me.ReportPropertyChanged("idPoliza")
        End Set
    End Property
    Private _idPoliza As Global.System.Int32
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property idFichero() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idFichero
        End Get
        Set
            Me.ReportPropertyChanging("idFichero")
            Me._idFichero = StructuralObject.SetValidValue(Value, "idFichero")
            Me.ReportPropertyChanged("idFichero")
        End Set
    End Property
    Private _idFichero As Global.System.Nullable(Of Global.System.Int32)
    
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
    Public Property idUsuarioAdjuntaFichero() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return Me._idUsuarioAdjuntaFichero
        End Get
        Set
            Me.ReportPropertyChanging("idUsuarioAdjuntaFichero")
            Me._idUsuarioAdjuntaFichero = StructuralObject.SetValidValue(Value, "idUsuarioAdjuntaFichero")
            Me.ReportPropertyChanged("idUsuarioAdjuntaFichero")
        End Set
    End Property
    Private _idUsuarioAdjuntaFichero As Global.System.Nullable(Of Global.System.Int32)

    #End Region

    #Region "Navigation Properties"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizasagrario1", "polizasagrario")>  _
    Public Property polizasagrario() As polizasagrario
        Get
            Return CType(CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizasagrario)("gestionseltefenModel.documentospolizasagrario1", "polizasagrario").Value,polizasagrario)
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizasagrario)("gestionseltefenModel.documentospolizasagrario1", "polizasagrario").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property polizasagrarioReference() As EntityReference(Of polizasagrario)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of polizasagrario)("gestionseltefenModel.documentospolizasagrario1", "polizasagrario")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of polizasagrario)("gestionseltefenModel.documentospolizasagrario1", "polizasagrario", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizasagrario_ficheros", "ficheros")>  _
    Public Property ficheros() As ficheros
        Get
            Return CType(CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.documentospolizasagrario_ficheros", "ficheros").Value,ficheros)
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.documentospolizasagrario_ficheros", "ficheros").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ficherosReference() As EntityReference(Of ficheros)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficheros)("gestionseltefenModel.documentospolizasagrario_ficheros", "ficheros")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficheros)("gestionseltefenModel.documentospolizasagrario_ficheros", "ficheros", value)
            End If
        End Set
    End Property
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "documentospolizasagrario_usuarios", "usuarios")>  _
    Public Property usuarios() As usuarios
        Get
            Return CType(CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.documentospolizasagrario_usuarios", "usuarios").Value,usuarios)
        End Get
        Set
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.documentospolizasagrario_usuarios", "usuarios").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property usuariosReference() As EntityReference(Of usuarios)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of usuarios)("gestionseltefenModel.documentospolizasagrario_usuarios", "usuarios")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of usuarios)("gestionseltefenModel.documentospolizasagrario_usuarios", "usuarios", value)
            End If
        End Set
    End Property

    #End Region

End Class
