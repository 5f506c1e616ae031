' Maps the empresascontables entity: an integer key, a required RazonSocial string and a nullable
' FechaBaja, plus a collection navigation to ejercicioscontables served by the
' RelationshipManager. Setters notify the change tracker around each write, and
' Createempresascontables fills the two required columns.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="gestionseltefenModel", Name:="empresascontables"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class empresascontables
    Inherits EntityObject
    
    ''' <summary>
    ''' Passing Nothing for razonSocial fails inside the RazonSocial setter with a
    ''' ConstraintException, so no instance is returned with that column left as Nothing.
    ''' </summary>
    Public Shared Function Createempresascontables(ByVal idEmpresaContable As Integer, ByVal razonSocial As String) As empresascontables
        Dim empresascontables As New empresascontables()
        empresascontables.idEmpresaContable = idEmpresaContable
        empresascontables.RazonSocial = razonSocial
        Return empresascontables
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idEmpresaContable() As Integer
        Get
            Return Me._idEmpresaContable
        End Get
        Set
            ' Key guard: the field starts at 0, so Createempresascontables(0, ...) raises no
            ' notification for the key, while any other id is reported once.
            If (Me._idEmpresaContable <> value) Then
                Me.ReportPropertyChanging("idEmpresaContable")
                Me._idEmpresaContable = StructuralObject.SetValidValue(value, "idEmpresaContable")
                Me.ReportPropertyChanged("idEmpresaContable")
            End If
        End Set
    End Property
    Private _idEmpresaContable As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property RazonSocial() As String
        Get
            Return Me._RazonSocial
        End Get
        Set
            Me.ReportPropertyChanging("RazonSocial")
            ' False declares the column non-nullable. Nothing raises ConstraintException after
            ' ReportPropertyChanging has fired but before the field is written.
            Me._RazonSocial = StructuralObject.SetValidValue(value, false, "RazonSocial")
            Me.ReportPropertyChanged("RazonSocial")
        End Set
    End Property
    Private _RazonSocial As String
    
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
    
    ''' <summary>
    ''' Collection navigation: the getter hands back the manager's EntityCollection for the
    ''' association, and adding or removing ejercicioscontables there is how links to this company
    ''' change. The setter only initializes the collection, as deserialization does, and ignores
    ''' Nothing; it does not replace the members.
    ''' </summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("gestionseltefenModel", "ejercicioscontables_empresascontables", "ejercicioscontables")>  _
    Public Property ejercicioscontables() As EntityCollection(Of ejercicioscontables)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ejercicioscontables)("gestionseltefenModel.ejercicioscontables_empresascontables", "ejercicioscontables")
        End Get
        Set
            If (value Is Nothing)=false Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ejercicioscontables)("gestionseltefenModel.ejercicioscontables_empresascontables", "ejercicioscontables", value)
            End If
        End Set
    End Property
    
End Class
